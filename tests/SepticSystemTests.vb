''' <summary>
''' SepticSystem's tasks on worked input. The Week, Standard, no-dwelling path is worked in
''' ResultsWindowTests; these take the Year, Pressure Dosing and dwelling-unit branches. With
''' flow Q (gallons per day) and days per year d (Week: days * 52 + 1; Year: days):
''' Af = FdArea * Q * 0.00000929 * 4, Lf = N * 3.785E-6 * Q * d / Af * remaining,
''' Df = Q * d * 3785 / Af * 1E-8 + 50.8, At = (Af + (10 * Lf / No3N - Df) * Af / 50.8) * 2.471,
''' a dwelling unit adding 262.5 gallons a day on every day of the year.
''' </summary>
Public Class SepticSystemTests

    Private Function NewSystem(ByVal name As String, ByVal fdArea As Single, ByVal people As Single, ByVal gallonsPerPerson As Single, ByVal gallonsPerSqFt As Single, ByVal units As Single, ByVal gallonsPerUnit As Single, ByVal dwellings As Single, ByVal reduction As Single, ByVal vegUptake As Single, ByVal days As Single, ByVal dayType As String) As SepticSystem
        Return New SepticSystem(name, fdArea, people, gallonsPerPerson, gallonsPerSqFt, units, gallonsPerUnit, dwellings, reduction, vegUptake, 39.45, days, dayType)
    End Function

    <Fact>
    Public Sub RequiredAcresOverYearWithDwellingUnit()
        ' Q = 10 * 50 = 500, plus one dwelling; remaining = 0.3549 * 0.91 = 0.32296
        ' Af = 0.8 * 762.5 * 0.00000929 * 4 = 0.0226676
        ' Lf = 39.45 * 3.785E-6 * (500 * 200 + 262.5 * 365) / Af * 0.32296 = 416.58
        ' Df = (500 * 200 + 262.5 * 365) * 3785 / Af * 1E-8 + 50.8 = 377.76
        ' At = (Af + (10 * 416.58 / 2 - 377.76) * Af / 50.8) * 2.471 = 1.9324, rounded up to 1.94
        Dim system As SepticSystem = NewSystem("BioClere", 0.8, 10, 50, 0, 0, 0, 1, 64.51, 9.0, 200, "Year")
        system.DetermReqAcres(0, 2)
        Assert.Equal(0.0226676, CDbl(system.Af), 0.000001)
        Assert.Equal(416.58, CDbl(system.Lf), 0.01)
        Assert.Equal(377.76, CDbl(system.Df), 0.01)
        Assert.Equal(1.94, CDbl(system.At), 0.0001)
    End Sub

    <Fact>
    Public Sub PressureDosingSubtractsBothPercentagesAtOnce()
        ' Q = 2000 * 0.1 = 200 over 5 * 52 + 1 = 261 days; remaining = (100 - 25 - 9) / 100 = 0.66
        ' (other systems: 0.75 * 0.91 = 0.6825, giving 0.84)
        ' Af = 0.64 * 200 * 0.00000929 * 4 = 0.00475648, Lf = 1081.54, Df = 466.18
        ' No3N = 10 * Lf / ((3 / 2.471 - Af) * 50.8 / Af + Df) = 0.8045, rounded up to 0.81
        Dim system As SepticSystem = NewSystem("Pressure Dosing", 0.64, 0, 0, 0.1, 0, 0, 0, 25, 9.0, 5, "Week")
        system.DetermNitrate(2000, 3)
        Assert.Equal(0.66, CDbl(system.NitrogenRemaining), 0.0001)
        Assert.Equal(1081.54, CDbl(system.Lf), 0.01)
        Assert.Equal(0.81, CDbl(system.No3N), 0.0001)
    End Sub

    <Fact>
    Public Sub MaxFloorAreaLeavesTheDwellingsTheirAcres()
        ' Per gallon a day: Af = 0.8 * 0.00000929 * 4, remaining 0.91, At = 0.0113902 acres
        ' Two dwellings (Q = 525, 7 days a week) need 5.98 acres of the 10.
        ' MaxFlow = (10 - 5.98) / 0.0113902 = 352.94; floor area = 352.94 / 0.1 = 3529.35
        Dim system As SepticSystem = NewSystem("Standard", 0.8, 0, 0, 0.1, 0, 0, 2, 0, 9.0, 7, "Week")
        system.DetermMaxFloorArea(10, 2)
        Assert.Equal(0.0113902, CDbl(system.At), 0.000001)
        Assert.Equal(4.02, CDbl(system.TotalAcresAvailable), 0.0001)
        Assert.Equal(3529.35, CDbl(system.MaxFloorArea), 0.01)
    End Sub

    <Fact>
    Public Sub MaxNumPeopleDropsAPartialPerson()
        ' MaxFlow = 10 / 0.0113902 = 877.95, less 1000 * 0.1 for floor area and 3 * 100 for
        ' units leaves 477.95, which is 7.97 people at 60 gallons: 7
        Dim system As SepticSystem = NewSystem("Standard", 0.8, 0, 60, 0.1, 3, 100, 0, 0, 9.0, 7, "Week")
        system.DetermMaxNumPeople(1000, 10, 2)
        Assert.Equal(877.95, CDbl(system.MaxFlow), 0.01)
        Assert.Equal(7, CInt(system.MaxNumPeople))
    End Sub

    <Fact>
    Public Sub MaxFlowOverYear()
        ' Per gallon a day over 250 days: Af = 0.64 * 0.00000929 * 4 = 0.0000237824,
        ' Lf = 39.45 * 3.785E-6 * 250 / Af * 0.955 = 1499.00, Df = 250 * 3785 / Af * 1E-8 + 50.8 = 448.68
        ' At = (Af + (10 * 1499.00 / 2 - 448.68) * Af / 50.8) * 2.471 = 0.00821005; MaxFlow = 5 / At = 609.01
        Dim system As SepticSystem = NewSystem("Standard", 0.64, 0, 0, 0, 0, 0, 0, 0, 4.5, 250, "Year")
        system.DetermMaxFlow(5, 2)
        Assert.Equal(1499.0, CDbl(system.Lf), 0.01)
        Assert.Equal(448.68, CDbl(system.Df), 0.01)
        Assert.Equal(609.01, CDbl(system.MaxFlow), 0.01)
    End Sub

End Class
