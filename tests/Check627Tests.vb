''' <summary>The (6.27) bending and shear window, opened from the report as its toolbar does.</summary>
Public Class Check627Tests
    Inherits Srodowisko

    ''' <summary>
    ''' Opens the report of the analysed beam and from it the (6.27) window; returns the window's
    ''' figure at each node, and the report's text in Tekst.
    ''' </summary>
    Private Shared Function Przez_raport(ByRef Tekst As String) As List(Of Single)
        Dim Wyniki As New List(Of Single), Tresc As String = ""
        Dim W = MILAVAN.My.MyProject.Forms.MILAVAN_Wyniki2
        Okna(Sub() W.ShowDialog(),
             Sub(o)
                 If o Is W Then
                     Tresc = Raport()
                     W.tb627.PerformClick()
                 ElseIf TypeOf o Is MILAVAN_Pytanie3 Then
                     CType(o, MILAVAN_Pytanie3).btnTak.PerformClick()
                 ElseIf TypeOf o Is MILAVAN_F627 Then
                     For n As Integer = 1 To NP : Wyniki.Add(CType(o, MILAVAN_F627).Interakcja(n)) : Next
                 End If
             End Sub)
        Tekst = Tresc
        Return Wyniki
    End Function

    <Fact>
    Public Sub MiddleSupportValueOneReportLinePerNodeAndTheReportsResistancesAtALapJoint()
        Dim Tekst As String = ""
        Dwa_przesla(10) : Licz()
        Dim F = Przez_raport(Tekst)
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
        Dwa_przesla(2) : TypPodp(2) = 5 : DoW2Z(2) = 0.5 : Licz()
        F = Przez_raport(Tekst)
        Assert.Contains(" / 18.36 = " & Format(100 * F(2), "#0.0") & " %", Tekst)
    End Sub

End Class
