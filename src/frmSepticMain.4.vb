' Collects the inputs for a septic system nitrate calculation, keeps each control enabled or
' disabled to suit the chosen task, and checks values as the user leaves each field. The task
' handlers set the shared desiredTask field and the soil handlers set fdArea. cmdCalculate_Click
' reads both, builds a SepticSystem, runs the Determ method for the checked task and opens a
' result form. InitProgram must run first, because txtAppNumber_KeyUp builds file names from
' m_strDocPath. Almost every handler ends by calling okToCalc, so that routine re-runs after each
' input change.
Partial Public Class frmSepticMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Reads one key from an INI file through GetPrivateProfileString. If the section or key is
    ''' missing, the API copies sDefault instead. The returned length counts the characters copied,
    ''' without the terminating null, so values longer than the 254 characters that fit in the
    ''' buffer are cut short.
    ''' </summary>
    Public Function sGetINI(ByVal sINIFile As String, ByVal sSection As String, ByVal sKey As String, ByVal sDefault As String) As String
        ' pass in the .ini file, Section name ([SECTION]), Key name, and
        ' default setting.  The value function will return to you will be returned
        Dim iLength As Integer
        Dim sTemp As String

        ' The API writes into this pre-sized buffer, so its size must match the 255 passed as the
        ' size argument.
        sTemp = Space(255)
        iLength = GetPrivateProfileString(sSection, sKey, sDefault, sTemp, 255, sINIFile)
        ' Keeps only the copied characters and drops the space padding; for example, a 9-character
        ' path gives iLength 9 and a 9-character result.
        sGetINI = sTemp.Substring(0, iLength)
    End Function
    Public Sub InitProgram()
        ' The INI file is expected in the same folder as the executable.
        m_strINIFile = Application.StartupPath & "\sdm.ini" ' get ini file name
        ' "?" works as a marker for a missing key. The path is later joined directly to a file
        ' name, so the stored value needs its own trailing separator.
        m_strDocPath = sGetINI(m_strINIFile, "Settings", "DOCLocation", "?")
        ' On failure the user only sees a message, and m_strDocPath stays "?", so later file
        ' lookups find nothing.
        If m_strDocPath = "?" Then  ' test to see if the ini file was correct
            MsgBox("Documents path not found.", MsgBoxStyle.Critical, "Error")
        Else
        End If
    End Sub
    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click
        ' Val returns 0 for blank or non-numeric text and stops at the first invalid character, so
        ' "12abc" becomes 12. Disabled or cleared fields therefore reach the constructor as 0.
        Dim thisSepticSystem As New SepticSystem(cmbSystemType.Text, fdArea, Val(txtNumberOfPeople.Text), Val(txtGallonsPerPerson.Text), Val(txtGallonsPerSqFt.Text), Val(txtTotalUnits.Text), Val(txtGallonsPerUnit.Text), Val(txtNumberofDwellingUnits.Text), Val(txtAcceptedPctNitrateReduction.Text), Val(txtVegUptakePct.Text), Val(txtAssumedTotalNitrogenConcentration.Text), Val(txtAvgNumberDaysUse.Text), cmbAvgNumDaysUse.Text)
        ' Each task button that is checked calls its own Determ method on the same object. Each
        ' method takes only the fields its task leaves enabled.
        If btnRequiredAcreage.Checked = True Then thisSepticSystem.DetermReqAcres(Val(txtTotalSqFt.Text), Val(txtAvgNitrateStandardToBeMet.Text))

        If btnMaximumFloorArea.Checked = True Then
            thisSepticSystem.DetermMaxFloorArea(Val(txtTotAcreageForDilution.Text), Val(txtAvgNitrateStandardToBeMet.Text))

        End If
        If btnMaximumNumberOfPeople.Checked = True Then
            thisSepticSystem.DetermMaxNumPeople(Val(txtTotalSqFt.Text), Val(txtTotAcreageForDilution.Text), Val(txtAvgNitrateStandardToBeMet.Text))

        End If
        If btnMaximumFlow.Checked = True Then
            thisSepticSystem.DetermMaxFlow(Val(txtTotAcreageForDilution.Text), Val(txtAvgNitrateStandardToBeMet.Text))
        End If
        If btnNitrateNitrogenConcentration.Checked = True Then
            thisSepticSystem.DetermNitrate(Val(txtTotalSqFt.Text), Val(txtTotAcreageForDilution.Text))

        End If

        ' desiredTask holds whatever text the task handler that ran last assigned.
        Dim theResultForm As New frmSepticCalculationResult(desiredTask, thisSepticSystem, txtUnitType.Text, txtAppNumber.Text, txtAppName.Text, txtTown.Text, txtBlock.Text, txtLot.Text, txtNotes.Text)
        theResultForm.Show()

    End Sub
    Private Sub btnResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResults.Click
        ' The button is enabled only after txtAppNumber_KeyUp has found a saved file for this
        ' application number.
        Dim theLoadResultsForm As New frmSepticLoadResults(txtAppNumber.Text)
        theLoadResultsForm.Show()
    End Sub
    Private Sub btnNewCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCalc.Click
        txtTotalSqFt.Text = ""
        txtGallonsPerSqFt.Text = ""
        txtNumberOfPeople.Text = ""
        txtGallonsPerPerson.Text = ""
        txtUnitType.Text = ""
        txtTotalUnits.Text = ""
        txtGallonsPerUnit.Text = ""
        txtNumberofDwellingUnits.Text = ""
        txtAvgNumberDaysUse.Text = ""
        ' The nitrate standard goes back to its default of 2 rather than blank.
        txtAvgNitrateStandardToBeMet.Text = "2" 'default
        txtTotAcreageForDilution.Text = ""
        txtAcceptedPctNitrateReduction.Text = ""
        ' Setting Checked raises the task's CheckedChanged handler, which resets desiredTask and
        ' the enabled controls. This happens only if the button was not already checked.
        btnRequiredAcreage.Checked = True 'default and changes display
        btnResidentialFlowNo.Checked = True 'default and changes display
        btnSoilsA.Checked = False
        btnSoilsB.Checked = False
        btnResults.Enabled = False
        cmbSystemType.SelectedIndex = -1
        ' Clearing this selection raises SelectedIndexChanged, which makes the days-of-use box
        ' read-only again.
        cmbAvgNumDaysUse.SelectedIndex = -1
        txtAppNumber.Text = ""
        txtAppName.Text = ""
        txtTown.Text = ""
        txtBlock.Text = ""
        txtLot.Text = ""
        txtNotes.Text = ""

    End Sub
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the help file configured on HelpProvider1.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim theAboutForm As New frmSepticAbout

        theAboutForm.Show()
    End Sub
    Private Sub btnRequiredAcreage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequiredAcreage.CheckedChanged
        ' CheckedChanged fires both when this button gains its check and when it loses it. The
        ' handler does not test Checked, so it also runs as the button is being unchecked.
        desiredTask = "Required Acreage"
        ' disable items that arenot needed for calculation
        txtTotAcreageForDilution.Text = ""
        ' DetermReqAcres does not take the acreage, so the field is cleared and locked.
        txtTotAcreageForDilution.Enabled = False
        lblTotAcreageForDilution.Enabled = False
        txtAvgNitrateStandardToBeMet.Enabled = True
        lblAvgNitStdToBeMet.Enabled = True
        EnableFlows()

        okToCalc()
    End Sub
    Private Sub btnNitrateNitrogenConcentration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNitrateNitrogenConcentration.CheckedChanged
        desiredTask = "Nitrate-Nitrogen Concentration"
        ' DetermNitrate takes square footage and acreage but not the standard, so the standard is
        ' locked.
        txtAvgNitrateStandardToBeMet.Enabled = False
        lblAvgNitStdToBeMet.Enabled = False
        txtTotAcreageForDilution.Enabled = True
        lblTotAcreageForDilution.Enabled = True
        lblTotalSqFt.Enabled = True
        txtTotalSqFt.Enabled = True
        EnableFlows()

        okToCalc()
    End Sub
    Private Sub btnMaximumFloorArea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaximumFloorArea.CheckedChanged
        desiredTask = "Maximum Floor Area"
        EnableFlows()
        ' DetermMaxFloorArea uses only acreage and the standard, so square footage is not entered
        ' here.
        DisableSqFt()
        okToCalc()
    End Sub
    Private Sub btnMaximumNumberOfPeople_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaximumNumberOfPeople.CheckedChanged
        desiredTask = "Maximum Number of People"
        EnableFlows()
        DisablePeople()
        okToCalc()
    End Sub
    Private Sub btnMaximumFlow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaximumFlow.CheckedChanged
        desiredTask = "Maximum Flow"
        ' DetermMaxFlow takes acreage and the standard. The residential-flow group is enabled
        ' after DisableFlows, so it ends up enabled whatever DisableFlows set.
        DisableFlows()
        DisableSqFt()
        grpboxResidentialFlow.Enabled = True
        okToCalc()
    End Sub
    Private Sub btnResidentialFlowYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResidentialFlowYes.CheckedChanged
        lblNumberofDwellingUnits.Enabled = True
        txtNumberofDwellingUnits.Enabled = True
        ' Starts the dwelling-unit count empty each time Yes is chosen.
        txtNumberofDwellingUnits.Text = ""
        txtNumberofDwellingUnits.Focus()
        okToCalc()
    End Sub
    Private Sub btnResidentialFlowNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResidentialFlowNo.CheckedChanged
        lblNumberofDwellingUnits.Enabled = False
        txtNumberofDwellingUnits.Enabled = False
        ' A cleared count reaches the constructor as 0 through Val.
        txtNumberofDwellingUnits.Text = ""
        okToCalc()
    End Sub
    Private Sub btnSoilsA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoilsA.CheckedChanged
        ' fdArea is passed to the SepticSystem constructor in cmdCalculate_Click. Soil A pairs
        ' with a vegetation uptake of 4.5, and soil B with 9.0.
        fdArea = 0.64
        If btnVegUptakeYes.Checked = True Then
            txtVegUptakePct.Text = "4.5"
        Else
            txtVegUptakePct.Text = ""
        End If
        okToCalc()
    End Sub
    Private Sub btnSoilsB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoilsB.CheckedChanged
        fdArea = 0.8
        If btnVegUptakeYes.Checked = True Then
            txtVegUptakePct.Text = "9.0"
        Else
            txtVegUptakePct.Text = ""
        End If
        okToCalc()
    End Sub
    Private Sub btnVegUptakeYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVegUptakeYes.CheckedChanged
        ' If neither soil button is checked, the uptake text is left unchanged.
        If btnSoilsA.Checked = True Then
            txtVegUptakePct.Text = "4.5"
        End If
        If btnSoilsB.Checked = True Then
            txtVegUptakePct.Text = "9.0"
        End If

        okToCalc()
    End Sub
    Private Sub btnVegUptakeNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVegUptakeNo.CheckedChanged
        txtVegUptakePct.Text = ""
        okToCalc()
    End Sub
    Private Sub txtAvgNumberDaysUse_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAvgNumberDaysUse.Leave
        ' Index 0 limits the value to 1–7, and index 1 limits it to 1–365. A blank value counts as
        ' 0 and fails, so leaving the box empty also shows the message. For example, with index 1,
        ' "400" is rejected, cleared and refocused.
        If cmbAvgNumDaysUse.SelectedIndex = 0 Then
            If Not (Val(txtAvgNumberDaysUse.Text) > 0 And Val(txtAvgNumberDaysUse.Text) <= 7) Then 'If not between 1 and 7
                MessageBox.Show("Please enter a number between 1 and 7", "Invalid Value", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAvgNumberDaysUse.Text = ""
                txtAvgNumberDaysUse.Focus()
            End If

        ElseIf cmbAvgNumDaysUse.SelectedIndex = 1 Then
            If Not (Val(txtAvgNumberDaysUse.Text) > 0 And Val(txtAvgNumberDaysUse.Text) <= 365) Then 'If not between 1 and 365
                MessageBox.Show("Please enter a number between 1 and 365", "Invalid Value", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAvgNumberDaysUse.Text = ""
                txtAvgNumberDaysUse.Focus()
            End If
        End If
        ' Runs even after an invalid value has been cleared.
        okToCalc()  'call all objects in one routine
    End Sub
    Private Sub txtAvgNumberDaysUse_KeyPress(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAvgNumberDaysUse.KeyPress
        ' Index 0 allows only the keys 1–7 plus backspace. Two-digit entries such as "77" can
        ' still be typed, and the Leave check catches them.
        If cmbAvgNumDaysUse.SelectedIndex = 0 Then
            If Not (e.KeyChar >= "1"c And e.KeyChar <= "7"c) Then 'if not within days of week range and not backspace
                If Not e.KeyChar = ControlChars.Back Then
                    e.Handled = True 'ignore all other characters.
                End If
            End If
        ElseIf cmbAvgNumDaysUse.SelectedIndex = 1 Then
            If Not (e.KeyChar >= "0"c And e.KeyChar <= "9"c) Then 'if not 0 - 9 and not backspace
                If Not e.KeyChar = ControlChars.Back Then
                    e.Handled = True 'ignore all other characters.
                End If
            End If
        End If
        ' Enter is swallowed so that it inserts nothing, and the readiness check runs without
        ' leaving the box. When the selection is -1 the box is read-only, so no filter is needed.
        If Not cmbAvgNumDaysUse.SelectedIndex = -1 Then
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                okToCalc()  'call all objects in one routine
            End If
        End If
    End Sub
    Private Sub cmbAvgNumDaysUse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAvgNumDaysUse.SelectedIndexChanged
        ' The day count cannot be typed until a period is chosen. This is why the KeyPress and
        ' Leave checks only cover indexes 0 and 1.
        If Not cmbAvgNumDaysUse.SelectedIndex = -1 Then txtAvgNumberDaysUse.ReadOnly = False Else txtAvgNumberDaysUse.ReadOnly = True
    End Sub
    Private Sub cmbSystemType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSystemType.SelectedIndexChanged
        ' Each known system type fills in its preset reduction percentage. The number is converted
        ' implicitly to text. Only one test can match. A type not listed here leaves the previous
        ' percentage in place.
        If cmbSystemType.Text = "Amphidrome" Then
            txtAcceptedPctNitrateReduction.Text = 64.51
        End If
        If cmbSystemType.Text = "AshcoRFSIII" Then
            txtAcceptedPctNitrateReduction.Text = 51.84
        End If
        If cmbSystemType.Text = "BioClere" Then
            txtAcceptedPctNitrateReduction.Text = 64.51
        End If
        If cmbSystemType.Text = "FAST" Then
            txtAcceptedPctNitrateReduction.Text = 51.84
        End If
        If cmbSystemType.Text = "On-Site Package Treatment Plant" Then
            ' This type clears the percentage so that the user enters it.
            txtAcceptedPctNitrateReduction.Text = ""
        End If

        If cmbSystemType.Text = "Pressure Dosing" Then
            txtAcceptedPctNitrateReduction.Text = 0
        End If
        If cmbSystemType.Text = "Standard" Then
            txtAcceptedPctNitrateReduction.Text = 0
        End If
        If cmbSystemType.Text = "BioBarrier" Then
            txtAcceptedPctNitrateReduction.Text = 64.51
        End If
        If cmbSystemType.Text = "Busse GT" Then
            txtAcceptedPctNitrateReduction.Text = 64.51
        End If
        If cmbSystemType.Text = "HOOT ANR" Then
            txtAcceptedPctNitrateReduction.Text = 64.51
        End If
        If cmbSystemType.Text = "SeptiTech" Then
            txtAcceptedPctNitrateReduction.Text = 64.51
        End If
        okToCalc()    'call all objects in one routine
    End Sub
    ''' <summary>
    ''' A shared Leave handler for fields that need no check of their own beyond the readiness test.
    ''' </summary>
    Private Sub TextBoxLeaveEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotAcreageForDilution.Leave, _
                txtGallonsPerSqFt.Leave, txtGallonsPerPerson.Leave, cmbSystemType.Leave, txtTotalSqFt.Leave, _
                txtGallonsPerUnit.Leave, txtUnitType.Leave, txtNumberofDwellingUnits.Leave, txtNumberOfPeople.Leave
        okToCalc()    'call all objects in one routine
    End Sub
    Private Sub txtAssumedTotalNitrogenConcentration_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAssumedTotalNitrogenConcentration.Leave
        ' Any value other than 39.45, including a blank (Val gives 0), asks for confirmation. Yes
        ' keeps the new value. No restores 39.45. Cancel restores it and returns focus to the box.
        If Not (Val(txtAssumedTotalNitrogenConcentration.Text) = 39.45) Then
            Dim response As DialogResult
            response = MessageBox.Show("Assumed total Nitrogen in the wastewater is usually 39.45 PPM." & ControlChars.CrLf & _
            "Are you sure you wish to change this value to " & txtAssumedTotalNitrogenConcentration.Text & " PPM?", "Please check your value", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If response = DialogResult.No Then
                txtAssumedTotalNitrogenConcentration.Text = "39.45"
            ElseIf response = DialogResult.Cancel Then
                txtAssumedTotalNitrogenConcentration.Text = "39.45"
                txtAssumedTotalNitrogenConcentration.Focus()
            End If
        End If
        okToCalc()    'call all objects in one routine
    End Sub
    Private Sub txtAvgNitrateStandardToBeMet_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAvgNitrateStandardToBeMet.Leave
        ' Standards above 20 are rejected and reset to 2, for example "25" becomes "2". The
        ' Nitrate-Nitrogen Concentration task is exempt because that task locks this field.
        If Val(txtAvgNitrateStandardToBeMet.Text) > 20 And Not desiredTask = "Nitrate-Nitrogen Concentration" Then
            MessageBox.Show("Nitrate Standard to be met is Invalid. " & ControlChars.CrLf & _
                    "Please check your value.", "Invalid Value", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAvgNitrateStandardToBeMet.Text = "2" 'default
            txtAvgNitrateStandardToBeMet.Focus()
        End If
        okToCalc()
    End Sub
    Private Sub txtAcceptedPctNitrateReduction_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAcceptedPctNitrateReduction.Leave
        ' Accepts 0 to 100, and a blank counts as 0 and passes. Unlike the other Leave handlers,
        ' this one does not call okToCalc.
        If Not (Val(txtAcceptedPctNitrateReduction.Text) >= 0 And Val(txtAcceptedPctNitrateReduction.Text) <= 100) Then
            MessageBox.Show("Please enter a number between 0 and 100", "Invalid Percentage Value", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAcceptedPctNitrateReduction.Text = ""
            txtAcceptedPctNitrateReduction.Focus()
        End If
    End Sub
    Private Sub txtAppNumber_KeyUp(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAppNumber.KeyUp
        ' Only a 12-character number is looked up. The file name uses characters 1–8 and 10–12 and
        ' skips the 9th, so "ABCDEFGH-XYZ" looks for "ABCDEFGHXYZ.txt" in the documents folder.
        ' Dir$ returns an empty string when no file matches.
        If Len(txtAppNumber.Text) = 12 Then 'Check to see if the user entered enough chars
            Dim DataFile As String
            DataFile = Dir$(m_strDocPath & Mid(txtAppNumber.Text, 1, 8) & Mid(txtAppNumber.Text, 10) & ".txt") 'Default appnum is passed to file name if it exists
            If DataFile = "" Then
                btnResults.Enabled = False
            Else
                btnResults.Enabled = True
            End If
        Else
            btnResults.Enabled = False
        End If
    End Sub
End Class
