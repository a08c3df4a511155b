''' <summary>The beam analysis as the geometry forms call it, against hand formulas (within 0.5 %).</summary>
Public Class AnalysisTests
    Inherits Srodowisko

    Private Const J As Single = 300                          ' cm4/m, EI = 630 kNm2 per m

    ''' <summary>
    ''' Sets the shared beam input for a test: spans in mm from Przesla, every support type 1, every
    ''' span type 1 with stiffness J and no overlap, and one uniform load q from 0 to the total
    ''' length; clearing all eight slots keeps values from an earlier test out.
    ''' </summary>
    Private Shared Sub Belka(ByVal Przesla() As Integer, ByVal q As Single)
        Ile_L = Przesla.Length : Uw_cwl = 0 : Perfo = 0
        For i As Integer = 1 To 8
            TypPodp(i + 1) = 1 : TypPrzes(i) = 1 : Jy(i) = J : DoW2Z(i) = 0
        Next
        TypPodp(1) = 1
        TotalL1 = 0
        For i As Integer = 1 To Ile_L
            L(i) = Przesla(i - 1) : TotalL1 += L(i)
        Next
        Ile_qc = 1 : q1c(1) = q : q2c(1) = q : x1q(1) = 0 : x2q(1) = TotalL1 : Wspqc(1) = 1
    End Sub

    ''' <summary>
    ''' The tolerance is 0.5 % of |expected|, so an expected 0 passes only on an exact 0.
    ''' </summary>
    Private Shared Sub Blisko(ByVal Oczekiwane As Double, ByVal Wynik As Double)
        Assert.InRange(Wynik, Oczekiwane - 0.005 * Math.Abs(Oczekiwane), Oczekiwane + 0.005 * Math.Abs(Oczekiwane))
    End Sub

    <Fact>
    Public Sub SingleSpanUniformLoad()
        Belka({6000}, 2)
        Licz()
        Assert.Equal(2, NP) : Assert.Equal(2, NR)
        Blisko(6, MG_RE(1, 2)) : Blisko(6, MG_RE(2, 2))
        Blisko(9, MG_MP(1))
        ' 5 q L^4 / (384 EI) with q = 2, L = 6 m and EI = 630 kNm2 gives 0.0536 m, so about 53.6
        ' mm.
        Blisko(1000 * 5 * 2 * 6 ^ 4 / (384 * 210000000.0 * J * 0.00000001), MG_UG(1, 1))
        Blisko(6, MG_SW(1, 3))
    End Sub

    <Fact>
    Public Sub TwoEqualSpans()
        Belka({5000, 5000}, 2)
        Licz()
        Blisko(1.25 * 2 * 5, MG_RE(2, 2))
        Blisko(-2 * 25 / 8, MG_RE(2, 3))
        Blisko(-2 * 25 / 8, MG_SW(2, 5))
        Blisko(0.375 * 2 * 5, MG_RE(1, 2))
    End Sub

    <Fact>
    Public Sub CantileverEndAndFixedEnd()
        Belka({1500, 5000}, 2)
        ' Type 3 at support 1 leaves a free 1.5 m end, so only two reactions remain; the far
        ' reaction is 2 (5^2 - 1.5^2) / 2 / 5 = 4.55, and node 1 takes the rest of the 13 kN load,
        ' 8.45.
        TypPodp(1) = 3
        Licz()
        Assert.Equal(2, NR)
        Blisko(-2 * 1.5 ^ 2 / 2, MG_SW(2, 5))
        Blisko(2 * (25 - 2.25) / 10, MG_RE(2, 2))
        Blisko(2 * 6.5 - 4.55, MG_RE(1, 2))
        Blisko(-2.25, MG_MP(1))

        Belka({5000}, 2)
        TypPodp(1) = 2
        Licz()
        Blisko(-2 * 25 / 8, MG_RE(1, 3))
        Blisko(5 * 2 * 5 / 8, MG_RE(1, 2))
        Blisko(3 * 2 * 5 / 8, MG_RE(2, 2))
    End Sub

    <Fact>
    Public Sub PartialAndTriangularLoads()
        Belka({6000}, 3)
        x2q(1) = 2000
        Licz()
        ' The 6 kN resultant acts at 1 m, giving reactions 5 and 1; shear vanishes at 5/3 m, where
        ' M = 25/6.
        Blisko(5, MG_RE(1, 2)) : Blisko(1, MG_RE(2, 2))
        Blisko(25 / 6, MG_MP(1))

        Belka({6000}, 0)
        q2c(1) = 3
        Licz()
        Blisko(3, MG_RE(1, 2)) : Blisko(6, MG_RE(2, 2))
        Blisko(3 * 36 / (9 * Math.Sqrt(3)), MG_MP(1))
    End Sub

    <Fact>
    Public Sub LapJointAddsTwoNodesWithDoubledStiffness()
        Belka({5000, 5000}, 2)
        TypPodp(2) = 5 : DoW2Z(2) = 0.5
        Licz()
        Assert.Equal(5, NP) : Assert.Equal(4, NL) : Assert.Equal(3, NR)
        Assert.Equal({1, -1, 5, -2, 1}, {TypW(1), TypW(2), TypW(3), TypW(4), TypW(5)})
        Assert.Equal({0.0F, 4.5F, 5.0F, 5.5F, 10.0F}, {Wspol_W(0), Wspol_W(1), Wspol_W(2), Wspol_W(3), Wspol_W(4)})
        Assert.Equal({J, 2 * J, 2 * J, J}, {Jstat(1), Jstat(2), Jstat(3), Jstat(4)})
        Blisko(20, MG_RE(1, 2) + MG_RE(2, 2) + MG_RE(3, 2))
        Blisko(MG_RE(1, 2), MG_RE(3, 2))
        Blisko(MG_RE(1, 2) * 4.5 - 2 * 4.5 ^ 2 / 2, MG_SW(2, 5))
        Assert.True(MG_RE(2, 3) < -2 * 25 / 8, "the stiffer overlap draws more moment to the support")
    End Sub

    <Fact>
    Public Sub CharacteristicRunLeavesForcesAndDesignRunDeflections()
        Belka({6000}, 2)
        Wspqc(1) = 1.5
        Belka_Intrf()
        ' The -99 sentinels show which arrays each run writes: run 0 leaves the forces and gives
        ' the deflection, and run 1 leaves the deflections and gives forces factored by 1.5, so 9
        ' = 1.5 * 6, while the run-0 deflection matches the unfactored q = 2.
        MG_RE(1, 2) = -99 : MG_MP(1) = -99 : MG_UG(1, 1) = -99
        BelkaR(0, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        Assert.Equal(-99.0F, MG_RE(1, 2)) : Assert.Equal(-99.0F, MG_MP(1))
        Dim Ugiecie As Single = MG_UG(1, 1)
        MG_UG(1, 1) = -99
        BelkaR(1, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        Assert.Equal(-99.0F, MG_UG(1, 1))
        Blisko(1.5 * 6, MG_RE(1, 2))
        Blisko(1000 * 5 * 2 * 6 ^ 4 / (384 * 210000000.0 * J * 0.00000001), Ugiecie)
    End Sub

End Class
