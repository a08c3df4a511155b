''' <summary>The (6.27) bending and shear window, opened from the report as its toolbar does.</summary>
Public Class Check627Tests
    Inherits Srodowisko

    ''' <summary>
    ''' Analyses two spans of 5000 mm of the sheet T135 1.00 under q kN/m2, opens the report and from
    ''' it the (6.27) window; returns the window's figure at each node and the report's text.
    ''' </summary>
    Private Shared Function Przez_raport(ByVal q As Single, ByRef Raport As String) As List(Of Single)
        Blacha36()
        Jezyk = 1 : JezykL = 1 : Uw_cwl = 0 : Ile_L = 2 : TotalL1 = 10000 : L(1) = 5000 : L(2) = 5000
        Ile_qc = 1 : q1c(1) = q : q2c(1) = q : x1q(1) = 0 : x2q(1) = TotalL1 : Wspqc(1) = 1
        For i As Integer = 1 To 8 : TypPrzes(i) = 1 : Jy(i) = Jk(3) : Next
        Belka_Intrf()
        BelkaR(0, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        BelkaR(1, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        Dim Wyniki As New List(Of Single), Tekst As String = ""
        Dim W = MILAVAN.My.MyProject.Forms.MILAVAN_Wyniki2
        Okna(Sub() W.ShowDialog(),
             Sub(o)
                 If o Is W Then
                     Tekst = File.ReadAllText(Path.Combine(Application.StartupPath, "BP.wyd"))
                     W.tb627.PerformClick()
                 ElseIf TypeOf o Is MILAVAN_Pytanie3 Then
                     CType(o, MILAVAN_Pytanie3).btnTak.PerformClick()
                 ElseIf TypeOf o Is MILAVAN_F627 Then
                     For n As Integer = 1 To NP : Wyniki.Add(CType(o, MILAVAN_F627).Interakcja(n)) : Next
                 End If
             End Sub)
        Raport = Tekst
        Return Wyniki
    End Function

    <Fact>
    Public Sub MiddleSupportValueOneReportLinePerNodeAndTheReportsResistancesAtALapJoint()
        Dim Raport As String = ""
        For p As Integer = 1 To 8 : TypPodp(p) = 1 : DoW2Z(p) = 0 : Next
        TypPodp(9) = 1
        Dim F = Przez_raport(10, Raport)
        Dim W = MILAVAN.My.MyProject.Forms.MILAVAN_Wyniki2
        ' Middle support: M_Ed = -q L^2 / 8 = -31.25 against Mp_Rd = 9.18, and |V_Ed| = 5 q L / 8 =
        ' 31.25 above 0.5 VRd = 20.25, so the shear term counts.
        Dim Oczekiwane As Double = 31.25 / W.Mp_Rd + (2 * 31.25 / W.VRd(3) - 1) ^ 2
        Assert.InRange(F(1), 0.995 * Oczekiwane, 1.005 * Oczekiwane)
        ' End support: no moment, 3/8 q L = 18.75 below 0.5 VRd, so nothing.
        Assert.InRange(F(0), 0, 0.001)
        ' Each node row, and no other line, ends with its value in %.
        Assert.Equal(NP, File.ReadAllLines(Path.Combine(Application.StartupPath, "BP.wyd")).Count(Function(s) s.EndsWith("%")))

        ' A lap joint of 2 * 500 mm at the middle support, node 3: the report checks its moment
        ' against both sheets' 2 Mp_Rd = 18.36, and V stays below 0.5 VRd, so the figures agree.
        TypPodp(2) = 5 : DoW2Z(2) = 0.5
        F = Przez_raport(2, Raport)
        Assert.Contains(" / 18.36 = " & Format(100 * F(2), "#0.0") & " %", Raport)
    End Sub

End Class
