Imports System.Text.RegularExpressions

''' <summary>
''' Each task run from the main window, with the inputs that FormTest.Calculate shares. Worked by
''' hand from SepticSystem's formulas, per gallon a day on 7 days a week (365 days): remaining
''' = 1 - 0.045 = 0.955; Af = 0.64 * 0.00000929 * 4 = 0.0000237824 per gallon; Lf = 39.45 *
''' 3.785E-6 * 365 / 0.0000237824 * 0.955 = 2188.53; Df = 365 * 3785 / 0.0000237824 * 1E-8 + 50.8
''' = 631.70; At = (Af + (10 * Lf / 2 - Df) * Af / 50.8) * 2.471 = 0.0119867 acres per gallon.
''' </summary>
Public Class ResultsWindowTests
    Inherits FormTest

    ''' <summary>
    ''' Pulls the first number out of a label's text, so worked values can be compared with a
    ''' tolerance whatever words surround them or how many decimals are printed.
    ''' </summary>
    Private Function ValueIn(ByVal text As String) As Double
        ' The pattern takes an optional minus, a digit, then digits and dots, and an optional
        ' exponent, so "Af = 7.13472E-03" gives 0.00713472. A digit inside a label's prefix would
        ' be read first, which is why lblNo3N is compared as whole text.
        Return Val(Regex.Match(text, "-?\d[\d.]*(E-?\d+)?").Value)
    End Function

    <Fact>
    Public Sub RequiredAcreageShowsInputsFactorsAndAnswer()
        ' 4 people at 75 gallons: Af = 300 * 0.0000237824 = 0.00713472; At = 300 * 0.0119867 =
        ' 3.596, rounded up to 3.60 acres
        Dim main As frmSepticMain = NewMainWindow()
        TypeInto(main.txtNumberOfPeople, "4")
        TypeInto(main.txtGallonsPerPerson, "75")
        Dim results As frmSepticCalculationResult = Calculate(main)

        Assert.Equal("Date: " & Format(Today, "MM/dd/yyyy"), results.lblDate.Text)
        Assert.Equal({"Septic system type: Standard", "Accepted percent total nitrogen reduction: 0%",
                      "Vegetal uptake percent: 4.5%", "Assumed total nitrogen concentration: 39.45 PPM",
                      "Average days of use per week: 7", "FdArea: 0.64", "Total nitrogen standard to be met: 2 PPM",
                      "Number of people: 4", "Gallons per person: 75", "", "", "", "", ""},
                     {results.lblAssumptionsLine1.Text, results.lblAssumptionsLine2.Text, results.lblAssumptionsLine3.Text,
                      results.lblAssumptionsLine4.Text, results.lblAssumptionsLine5.Text, results.lblAssumptionsLine6.Text,
                      results.lblAssumptionsLine7.Text, results.lblAssumptionsLine8.Text, results.lblAssumptionsLine9.Text,
                      results.lblAssumptionsLine10.Text, results.lblAssumptionsLine11.Text, results.lblAssumptionsLine12.Text,
                      results.lblAssumptionsLine13.Text, results.lblAssumptionsLine14.Text})
        ' Af, Lf and Df are checked as numbers within a tolerance. At and the final answer are
        ' compared as text because they are rounded up to two places, so 3.596 shows as 3.6.
        Assert.Equal(0.00713472, ValueIn(results.lblAf.Text), 0.0000001)
        Assert.Equal(2188.53, ValueIn(results.lblLf.Text), 0.01)
        Assert.Equal("No3N = 2 PPM", results.lblNo3N.Text)
        Assert.Equal(631.7, ValueIn(results.lblDf.Text), 0.01)
        Assert.Equal("At = 3.6", results.lblAt.Text)
        Assert.Equal("The required acreage for dilution is 3.6 acres.", results.lblFinalResult.Text)
    End Sub

    <Fact>
    Public Sub NitrateConcentrationOnFiveAcres()
        ' 4 people at 75 gallons on 5 acres: 10 * 2188.53 / ((5 / 2.471 - 0.00713472) * 50.8 /
        ' 0.00713472 + 631.70) = 1.4541, rounded up to 1.46 PPM
        Dim main As frmSepticMain = NewMainWindow()
        main.btnNitrateNitrogenConcentration.Checked = True
        TypeInto(main.txtNumberOfPeople, "4")
        TypeInto(main.txtGallonsPerPerson, "75")
        Dim results As frmSepticCalculationResult = Calculate(main)
        ' On the concentration task the acreage is an input rather than the answer, so the At
        ' label stays empty.
        Assert.Equal("", results.lblAt.Text)
        Assert.Equal("The total nitrogen concentration is 1.46 PPM.", results.lblFinalResult.Text)
    End Sub

    <Fact>
    Public Sub MaximumFloorAreaOnFiveAcres()
        ' 5 / 0.0119867 = 417.13 gallons a day, at 0.125 gallons a square foot: 3337.04
        Dim main As frmSepticMain = NewMainWindow()
        main.btnMaximumFloorArea.Checked = True
        TypeInto(main.txtGallonsPerSqFt, "0.125")
        Dim results As frmSepticCalculationResult = Calculate(main)
        Assert.StartsWith("The maximum floor area is ", results.lblFinalResult.Text)
        ' Only the fixed prefix is matched as text; the area is read as a number, so the test does
        ' not pin its decimal formatting.
        Assert.Equal(3337.04, ValueIn(results.lblFinalResult.Text), 0.01)
    End Sub

    <Fact>
    Public Sub MaximumNumberOfPeopleOnFiveAcres()
        ' 417.13 gallons a day at 75 gallons a person: 5.56, so 5 people
        Dim main As frmSepticMain = NewMainWindow()
        main.btnMaximumNumberOfPeople.Checked = True
        TypeInto(main.txtGallonsPerPerson, "75")
        Dim results As frmSepticCalculationResult = Calculate(main)
        Assert.Equal("The maximum number of people is 5 people.", results.lblFinalResult.Text)
    End Sub

    <Fact>
    Public Sub MaximumFlowOnFiveAcres()
        ' 5 / 0.0119867 = 417.13 gallons per day
        Dim main As frmSepticMain = NewMainWindow()
        main.btnMaximumFlow.Checked = True
        Dim results As frmSepticCalculationResult = Calculate(main)
        ' For Maximum Flow the At label carries acres per gallon a day; the answer is the 5 acres
        ' divided by it: 5 / 0.0119867 = 417.13.
        Assert.Equal(0.0119867, ValueIn(results.lblAt.Text), 0.0000001)
        Assert.EndsWith(" gallons per day.", results.lblFinalResult.Text)
        Assert.Equal(417.13, ValueIn(results.lblFinalResult.Text), 0.01)
    End Sub

End Class
