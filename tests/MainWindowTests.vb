''' <summary>
''' Drives the main window the way a user would, through FormTest's helpers, and checks how its
''' inputs affect each other. The tests cover when Calculate becomes enabled, what the system type
''' and soil group fill in, and what Begin New Calculation puts back. Each test builds its own
''' window with NewMainWindow. FormTest's dialog timer records every modal message into Messages,
''' and its Dispose closes whatever is left open.
''' </summary>
Public Class MainWindowTests
    Inherits FormTest

    <Fact>
    Public Sub StartsAndReadsSettingsWithoutMessage()
        Dim main As frmSepticMain = NewMainWindow()
        Assert.True(main.Visible)
        ' An empty Messages list means no modal dialog appeared while the window loaded its
        ' settings, since FormTest's timer records the text of each one.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AboutOpensAndOkClosesIt()
        NewMainWindow().btnAbout.PerformClick()
        ' OpenForm pumps pending events first, so the About window shown by the click is already
        ' in Application.OpenForms when it is looked up.
        Dim about As frmSepticAbout = OpenForm(Of frmSepticAbout)()
        Assert.Equal("About Zalrevo Septic Dilution Model", about.Text)
        about.btnOK.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub CalculateWaitsForCompleteInputs()
        Dim main As frmSepticMain = NewMainWindow()
        TypeInto(main.txtNumberOfPeople, "4")
        TypeInto(main.txtGallonsPerPerson, "75")
        main.cmbSystemType.SelectedItem = "Standard"
        main.cmbAvgNumDaysUse.SelectedItem = "Week"
        TypeInto(main.txtAvgNumberDaysUse, "7")
        ' Flow, system type and days are all set but no soil group is chosen yet, so Calculate
        ' must still be off; choosing group A is the last missing input.
        Assert.False(main.cmdCalculate.Enabled)
        main.btnSoilsA.Checked = True
        Assert.True(main.cmdCalculate.Enabled)
        ' Floor area without its gallons per square foot is a half-filled pair.
        TypeInto(main.txtTotalSqFt, "1000")
        Assert.False(main.cmdCalculate.Enabled)
        TypeInto(main.txtGallonsPerSqFt, "0.1")
        Assert.True(main.cmdCalculate.Enabled)
        ' Nitrate-Nitrogen Concentration needs the acreage too.
        main.btnNitrateNitrogenConcentration.Checked = True
        Assert.False(main.cmdCalculate.Enabled)
        TypeInto(main.txtTotAcreageForDilution, "5")
        Assert.True(main.cmdCalculate.Enabled)
    End Sub

    <Fact>
    Public Sub SystemTypeFillsAcceptedReduction()
        Dim main As frmSepticMain = NewMainWindow()
        main.cmbSystemType.SelectedItem = "Amphidrome"
        ' Val compares the percentages as numbers whatever decimals the box shows, while Pressure
        ' Dosing and the package plant are compared as text, to tell a written 0 from an empty
        ' box.
        Assert.Equal(64.51, Val(main.txtAcceptedPctNitrateReduction.Text))
        main.cmbSystemType.SelectedItem = "AshcoRFSIII"
        Assert.Equal(51.84, Val(main.txtAcceptedPctNitrateReduction.Text))
        main.cmbSystemType.SelectedItem = "Pressure Dosing"
        Assert.Equal("0", main.txtAcceptedPctNitrateReduction.Text)
        main.cmbSystemType.SelectedItem = "On-Site Package Treatment Plant"
        Assert.Equal("", main.txtAcceptedPctNitrateReduction.Text)
    End Sub

    <Fact>
    Public Sub SoilGroupSetsVegetalUptake()
        Dim main As frmSepticMain = NewMainWindow()
        main.btnSoilsA.Checked = True
        ' Group A gives 4.5 and group B 9.0; switching uptake off empties the box, and switching
        ' it back on restores the current group's value (B's 9.0), not A's.
        Assert.Equal("4.5", main.txtVegUptakePct.Text)
        main.btnSoilsB.Checked = True
        Assert.Equal("9.0", main.txtVegUptakePct.Text)
        main.btnVegUptakeNo.Checked = True
        Assert.Equal("", main.txtVegUptakePct.Text)
        main.btnVegUptakeYes.Checked = True
        Assert.Equal("9.0", main.txtVegUptakePct.Text)
    End Sub

    <Fact>
    Public Sub BeginNewCalculationResetsTheForm()
        ' Each input is first moved away from its default, so every assertion after Begin New
        ' Calculation shows a value the reset itself put back, including the cleared application
        ' number and re-enabled people group.
        Dim main As frmSepticMain = NewMainWindow("20260001.123")
        main.btnMaximumFlow.Checked = True
        main.cmbSystemType.SelectedItem = "FAST"
        TypeInto(main.txtAvgNitrateStandardToBeMet, "5")
        TypeInto(main.txtTotAcreageForDilution, "5")
        main.btnSoilsB.Checked = True
        main.btnNewCalc.PerformClick()
        Assert.True(main.btnRequiredAcreage.Checked)
        Assert.False(main.txtTotAcreageForDilution.Enabled)
        Assert.Equal("", main.txtTotAcreageForDilution.Text)
        Assert.Equal("2", main.txtAvgNitrateStandardToBeMet.Text)
        Assert.Equal(-1, main.cmbSystemType.SelectedIndex)
        Assert.Equal("", main.txtAcceptedPctNitrateReduction.Text)
        Assert.False(main.btnSoilsB.Checked)
        Assert.Equal("", main.txtAppNumber.Text)
        Assert.True(main.grpboxFlowByNumberOfPeople.Enabled)
    End Sub

End Class
