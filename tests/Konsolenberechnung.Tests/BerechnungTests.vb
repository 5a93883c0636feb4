Imports Berechnung

''' <summary>The computation, through clsBerechnungen as the main window creates it.</summary>
Public Class BerechnungTests
    Inherits UiTest

    ''' <summary>
    ''' xUnit creates a new test class instance for each test, so a Rabatt set in one test does not
    ''' carry over into another.
    ''' </summary>
    Private ReadOnly berechnung As New clsBerechnungen()

    Private Function Compute(ByVal model As String, ByVal ausfall As Integer, ByVal breite As Integer, ByVal untergrund As Integer, _
                             Optional ByVal befestigungsart As Integer = 0, Optional ByVal distanzplatte As Integer = 0, _
                             Optional ByVal armanzahl As Integer = 0) As clsBerechnungen.struct_Markisenparameter
        ' Wind class 2 matches the main window. Armanzahl 0 lets compute_Konsolen choose the arm
        ' count, and its ByRef results come back in p.
        Dim p As New clsBerechnungen.struct_Markisenparameter With {.Breite = breite, .Untergrund = untergrund, .Windklasse = 2, _
            .Befestigungsart = befestigungsart, .Distanzplatte = distanzplatte, .Armanzahl = armanzahl}
        p.Markisennr = Record(model, ausfall)
        Assert.True(berechnung.compute_Konsolen(p))
        Return p
    End Function

    Private Function Record(ByVal model As String, ByVal ausfall As Integer) As Integer
        ' Slot 0 and unused slots of Markisenarten have no Bezeichnung, hence the Nothing check.
        ' The index found is the Markisennr.
        Return Array.FindIndex(berechnung.Markisenarten, Function(m) m.Bezeichnung IsNot Nothing AndAlso m.Bezeichnung.Trim = model AndAlso m.Amin = ausfall)
    End Function

    <Fact>
    Public Sub WorkedExampleGivesTwoBracketsB()
        Dim p = Compute("VIVA", 3000, 5000, 1)

        ' dV = (70 + 50) N/qm · 3 m · 5 m = 1800 N, and MGes = 1800 · 3 / 2 = 2700 Nm.
        Assert.Equal(2700.0, p.MGes, 6)
        ' 4A at 192 means 48 per A bracket, so 2A at 96 would lead the list if it fitted. Only the
        ' three cheapest fitting options follow the standard "2A". The decimal commas come from
        ' the de-DE culture.
        Assert.Equal(New String() {"2A", "2B (144,00)", "4A (192,00)", "2A+2B (240,00)"}, p.Varianten)
        Assert.Equal("2B", p.Ergebnis)
        ' For B: dM = (2700 + 1800 · 110 / 1000) / 2 = 1449 Nm, and dF = 1449 / 0.26 m / 2 / 1000
        ' ≈ 2.79 kN, within the 5.0 kN allowed on ground 1.
        Assert.Equal(2.79, Math.Round(p.Auszugskraft, 2))
        Assert.Equal({1, 2, 110, 60, 200, 0, 70, 50, 2}, {p.KonsolenProArm, p.BefKon, p.TM, p.UB, p.OB, p.AB, p.Staudruck, p.Gewicht, p.Armanzahl})
        Assert.False(p.Montageplatte)
    End Sub

    <Fact>
    Public Sub WeakGroundNeedsMountingPlate()
        Dim p = Compute("VIVA", 3000, 5000, 2)

        Assert.Equal("2B", p.Ergebnis)
        Assert.True(p.Montageplatte)
        Assert.Equal(4, p.BefKon)
        ' Ground 2 allows 1.5 kN, less than 2.79, so four fasteners are used: 1449 / 0.26 / 4 /
        ' 1000 ≈ 1.39 kN.
        Assert.Equal(1.39, Math.Round(p.Auszugskraft, 2))
    End Sub

    <Fact>
    Public Sub DiscountLowersThePrices()
        ' The string converts to 10 under de-DE, and 144 · (100 − 10) / 100 = 129.60.
        berechnung.Rabatt = "10"
        Assert.Equal("2B (129,60)", Compute("VIVA", 3000, 5000, 1).Varianten(1))
    End Sub

    <Fact>
    Public Sub NothingFitsOnPorenbeton()
        ' Built without Compute, because that helper asserts a fit.
        Dim p As New clsBerechnungen.struct_Markisenparameter With {.Markisennr = Record("VIVA", 3000), .Breite = 5000, .Untergrund = 7, .Windklasse = 2}

        Assert.False(berechnung.compute_Konsolen(p))
    End Sub

    <Fact>
    Public Sub DefaultArmCountFollowsTheWidth()
        Assert.Equal(2, Compute("TERRA", 2000, 6000, 1).Armanzahl)
        Assert.Equal(3, Compute("TERRA", 2000, 6001, 1).Armanzahl)
        Assert.Equal(4, Compute("TERRA", 2000, 12001, 1).Armanzahl)
        Assert.Equal("4A (192,00)", Compute("TERRA", 2000, 5000, 1, armanzahl:=4).Varianten(1))
    End Sub

    <Fact>
    Public Sub SpacerPlateCountsOnlyForItsMountType()
        Dim withPlate = Compute("VIVA", 2000, 4000, 1, befestigungsart:=2, distanzplatte:=40)
        Dim withoutPlate = Compute("VIVA", 2000, 4000, 1, befestigungsart:=2)

        Assert.Equal(40, withPlate.AB)
        Assert.Equal("2D", withPlate.Varianten(0))
        Assert.True(withPlate.Auszugskraft > withoutPlate.Auszugskraft)
        Assert.Equal(0, Compute("VIVA", 2000, 4000, 1, befestigungsart:=0, distanzplatte:=40).AB)
    End Sub

End Class
