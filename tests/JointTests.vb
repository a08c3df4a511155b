''' <summary>The lap-joint and continuity-joint dialogs of the results toolbar, against hand formulas.</summary>
Public Class JointTests
    Inherits Srodowisko

    ''' <summary>Two spans of 5000 mm, q = 2 kN/m2, Jy = 300 cm4/m, support 2 of type Typ (Z = 0.5 m), analysed.</summary>
    Private Shared Sub Belka(ByVal Typ As Integer)
        Ile_L = 2 : Uw_cwl = 0 : Perfo = 0 : L(1) = 5000 : L(2) = 5000
        TypPodp(1) = 1 : TypPodp(2) = Typ : TypPodp(3) = 1 : DoW2Z(2) = 0.5
        TypPrzes(1) = 1 : TypPrzes(2) = 1 : Jy(1) = 300 : Jy(2) = 300
        ' The load spans the whole 10000 mm with factor 1, so the factored run uses the same load.
        Ile_qc = 1 : q1c(1) = 2 : q2c(1) = 2 : x1q(1) = 0 : x2q(1) = 10000 : Wspqc(1) = 1
        Licz()
        ' Jezyk 1 selects English, and the non-blank lines of BP7gb.txt fill Msgtxt, so captions
        ' and messages compare as English text.
        Jezyk = 1 : UwagaS = "ATTENTION" : Ident = "T135 S320" : IdentGr = "1.00" : tt(3) = 1.0 : Wybr_t_nr = 3
        Dim Teksty = File.ReadAllLines(Path.Combine(Application.StartupPath, "Dict", "BP7gb.txt")).Where(Function(s) s.Trim() <> "").ToArray()
        Array.Copy(Teksty, Msgtxt, Teksty.Length)
    End Sub

    <Fact>
    Public Sub LapJointForcesFromTheSupportMoment()
        Belka(5)
        Ile_Z = 1 : ListaPZ(1) = 2
        Using f As New MILAVAN_Zaklad2
            f.Show()
            ' The comma here and the point at 646 must both read as 2.5 for the ceiling checks to
            ' hold.
            f.txbNazwa.Text = "screw 6.3" : f.txbNosnosc.Text = "2,5"
            Assert.Equal({"Results - Lap joint"}, Okna(Sub() f.btnDalej.PerformClick()))
        End Using
        Dim Ms As Single = Math.Abs(MG_SW(3, 5))                ' node 3 lies at support 2
        Assert.Equal(Ms / (2 * 0.5F), Nuc(1)) : Assert.Equal(Ms / 0.5F, Nuc(2))
        Assert.Equal(CInt(Math.Ceiling(Ms / 2.5)), Ile_wkr) : Assert.Equal(CInt(Math.Ceiling(2 * Ms / 2.5)), Ile_wkr2)
        ' Zlok = A_ram = 1000 * 0.5 = 500 mm; case 1 is two-sided with Perfo 0; LKK is the longer
        ' of the two 5000 mm spans.
        Assert.Equal({500, 500, 1, 2, 5000}, {Zlok, A_ram, PrzypadZakl, Nr_podp_Uc, LKK})
        Assert.Contains("Zak1.bmp", Raport())
    End Sub

    <Fact>
    Public Sub ContinuityJointOneSided()
        Belka(1)
        Ile_St = 1 : ListaPSt(1) = 2
        Using f As New MILAVAN_Uciag2
            f.Show()
            f.txbNazwa.Text = "screw 6.3" : f.txbNosnosc.Text = "2.5" : f.rbtJednostronny.Checked = True
            Assert.Equal({"Results - continuity joint"}, Okna(Sub() f.btnDalej.PerformClick()))
        End Using
        Assert.InRange(Muc, 6.25 * 0.995, 6.25 * 1.005)          ' q L2 / 8 over the middle support
        Assert.InRange(Quc, 6.25 * 0.995, 6.25 * 1.005)          ' 5/8 q L
        ' The 135 mm lever arm gives ceiling(6.25 / 0.135 / 2.5) = ceiling(18.5) = 19 fasteners
        ' for the hand moment.
        Assert.Equal(CInt(Math.Ceiling(Muc / 0.135 / 2.5)), Ile_wkr)
        ' One-sided without perforation gives case 2 + 0 = 2.
        Assert.Equal({135, 500, 2, 2}, {A_ram, Zlok, PrzypadUciag, Nr_podp_Uc})
        Assert.Contains("Uci2.bmp", Raport())
    End Sub

    <Fact>
    Public Sub MissingResistanceKeepsTheDialogOpen()
        Belka(5)
        Ile_Z = 1 : ListaPZ(1) = 2
        Using f As New MILAVAN_Zaklad2
            f.Show()
            f.txbNosnosc.Text = ""
            ' An empty resistance shows only the warning and returns before any results window
            ' opens, so the form stays visible.
            Assert.Equal({"ATTENTION: Type the resistance of the fastener!"}, Okna(Sub() f.btnDalej.PerformClick()))
            Assert.True(f.Visible)
        End Using
    End Sub

End Class
