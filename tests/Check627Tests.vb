''' <summary>The (6.27) bending and shear window against the hand formula.</summary>
Public Class Check627Tests
    Inherits Srodowisko

    <Fact>
    Public Sub MiddleSupportValueAndOneReportLinePerNode()
        ' Two spans of 5000 mm, q = 10 kN/m2, Jy = 300 cm4/m, laid as AnalysisTests lays them.
        Ile_L = 2 : Uw_cwl = 0 : Perfo = 0 : TotalL1 = 10000 : L(1) = 5000 : L(2) = 5000 : TypPodp(1) = 1
        For i As Integer = 1 To 8
            TypPodp(i + 1) = 1 : TypPrzes(i) = 1 : Jy(i) = 300 : DoW2Z(i) = 0
        Next
        Ile_qc = 1 : q1c(1) = 10 : q2c(1) = 10 : x1q(1) = 0 : x2q(1) = TotalL1 : Wspqc(1) = 1
        Belka_Intrf()
        BelkaR(1, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        ' Sheet 36, t = 1.00 mm: M_Rd = 10.8, Mp_Rd = 9.18 kNm/m, VRd(3) = 40.5 kN/m.
        Nr_plikuS = "36" : Nr_plikuV = "36" : Wybr_t_nr = 3 : Ile_t = 6 : Pozytyw = True : b = 100
        tt(1) = 0.75 : tt(2) = 0.88 : tt(3) = 1.0 : tt(4) = 1.13 : tt(5) = 1.25 : tt(6) = 1.5
        Using f As New MILAVAN_F627
            f.Show()
            Dim W = MILAVAN.My.MyProject.Forms.MILAVAN_Wyniki2
            ' Middle support: M_Ed = -q L^2 / 8 = -31.25 against Mp_Rd, and |V_Ed| = 5 q L / 8 = 31.25
            ' above 0.5 VRd, so the shear term counts: 31.25 / 9.18 + (2 * 31.25 / 40.5 - 1)^2.
            Dim Oczekiwane As Double = 31.25 / W.Mp_Rd + (2 * 31.25 / W.VRd(3) - 1) ^ 2
            Assert.InRange(f.Interakcja(2), 0.995 * Oczekiwane, 1.005 * Oczekiwane)
            ' End support: no moment, 3/8 q L = 18.75 below 0.5 VRd, so nothing.
            Assert.InRange(f.Interakcja(1), 0, 0.001)
        End Using
        ' Each node row, and no other line, ends with its value in %.
        Assert.Equal(NP, File.ReadAllLines(Path.Combine(Application.StartupPath, "BP.wyd")).Count(Function(s) s.EndsWith("%")))
    End Sub

End Class
