Public Class MILAVAN_F627

    Private Sub MILAVAN_F627_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Wezel As String = ""
        Select Case Jezyk
            Case 0 : Me.Text = "Interakcja zginania i ścinania (6.27)" : btnWroc.Text = "Wróć" : Wezel = "Węzeł"
            Case 1 : Me.Text = "Interaction of bending and shear (6.27)" : btnWroc.Text = "Back" : Wezel = "Node"
            Case 2 : Me.Text = "Взаимодействие изгиба и сдвига (6.27)" : btnWroc.Text = "Назад" : Wezel = "Узел"
            Case 3 : Me.Text = "Hajlítás és nyírás kölcsönhatása (6.27)" : btnWroc.Text = "Vissza" : Wezel = "Csomópont"
            Case 4 : Me.Text = "Interakce ohybu a smyku (6.27)" : btnWroc.Text = "Zpět" : Wezel = "Uzel"
        End Select
        MILAVAN_Wyniki2.WartosciRd()

        Glowka()
        Akty = 24
        If Jezyk = 2 Then kan.WriteLine("8,1")
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.8,3.6,1.,0.,0,0,0,700,5")
        kan.WriteLine(Me.Text)
        Akty = Akty + 6
        Wiersz({Wezel, "x [m]", "M_Ed [kNm/m]", "V_Ed [kN/m]", "(6.27) [%]"})
        For n As Integer = 1 To NP
            Wiersz({CStr(n), NaszFor(Wspol_W(n - 1), "0.000"), NaszFor(MG_SW(n, 5), "0.00"), NaszFor(MG_SW(n, 3), "0.00"), NaszFor(100 * Interakcja(n), "0.0") & " %"})
        Next
        Nozka()
        kan.Close()

        ' As in MILAVAN_Wyniki_Zak: mode -20 makes W98_prt.exe draw BP.wyd into $a2.emf.
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "-20,0.85,0.4, 0.9")
        PrintLine(1, Application.StartupPath + "\BP.wyd")
        FileClose(1)
        IO.File.Delete(Application.StartupPath + "\$a2.emf")
        If Shell("""" & Application.StartupPath + "\W98_prt.exe"" " & " """ & Application.StartupPath + "\W_KK.txt""", AppWinStyle.Hide, True, 10000) = 0 And IO.File.Exists(Application.StartupPath + "\$a2.emf") Then
            Dim fs As New System.IO.FileStream(Application.StartupPath + "\$a2.emf", System.IO.FileMode.Open, System.IO.FileAccess.Read)
            PictureBox1.Image = Image.FromStream(fs)
            fs.Close()
        End If
    End Sub

    ''' <summary>Writes one report row at Akty: five columns 30 mm apart from x = 10 mm.</summary>
    Private Sub Wiersz(ByVal Kol() As String)
        For k As Integer = 0 To 4
            kan.WriteLine("3," & 10 + 30 * k & ".," & NaszFor(Akty, "##0.0") & ",1,1.7,3.5,1.,0.,0,0,0,400,5")
            kan.WriteLine(Kol(k))
        Next
        Akty = Akty + 4.5
    End Sub

    ' (6.27) at node n: |M_Ed| / M_R + (2 |V_Ed| / V_R - 1)^2 where |V_Ed| > 0.5 V_R, else |M_Ed| / M_R;
    ' M_R and V_R are those the report's checks used at node n; where it used none, M_R = Mp_Rd
    ' for a hogging (negative) M_Ed, else M_Rd, and V_R = VRd(Wybr_t_nr).
    Friend Function Interakcja(ByVal n As Integer) As Single
        With MILAVAN_Wyniki2
            Dim MR As Single = If(MG_SW(n, 5) < 0, .Mp_Rd, .M_Rd), VR As Single = .VRd(Wybr_t_nr)
            If .M1_W(n) > 0 Then MR = If(MG_SW(n, 5) < 0, .M1_W(n), .M2_W(n))
            If .V1_W(n) > 0 Then VR = .V1_W(n)
            Interakcja = Math.Abs(MG_SW(n, 5)) / MR
            If Math.Abs(MG_SW(n, 3)) > 0.5 * VR Then Interakcja += (2 * Math.Abs(MG_SW(n, 3)) / VR - 1) ^ 2
        End With
    End Function

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Me.Close()
    End Sub
End Class
