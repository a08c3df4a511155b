Public Class MILAVAN_Wykres

    ''' <summary>
    ''' Charts of the analysed beam: the moments under design loads (MG_MPP) and the deflections
    ''' under characteristic loads (MG_UGP), 940 px wide like the beam sketch (x at 20 + x * 910 /
    ''' length), saved as Wykres.bmp; Wezly.bmp holds the node numbers at their x.
    ''' </summary>
    Private Sub MILAVAN_Wykres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim T() As String
        Select Case Jezyk
            Case 0 : T = {"Wykresy momentów i ugięć", "M [kNm/m]", "w [mm]", "Dalej"}
            Case 2 : T = {"Эпюры моментов и прогибов", "M [кНм/м]", "w [мм]", "Далее"}
            Case 3 : T = {"Nyomatéki és lehajlási ábrák", "M [kNm/m]", "w [mm]", "Tovább"}
            Case 4 : T = {"Průběhy momentů a průhybů", "M [kNm/m]", "w [mm]", "Dále"}
            Case Else : T = {"Moment and deflection diagrams", "M [kNm/m]", "w [mm]", "Next"}
        End Select
        Text = T(0) : btnDalej.Text = T(3)
        Dim Dl As Single = Wspol_W(NP - 1)
        Dim Wykres As New Bitmap(940, 427), Wezly As New Bitmap(940, 27)
        Dim Pismo As New Font("Arial", 8)
        Dim G As Graphics = Graphics.FromImage(Wykres)
        G.Clear(Color.White)
        Linia(G, MG_MPP, 110, T(1), Dl, Pismo)
        Linia(G, MG_UGP, 310, T(2), Dl, Pismo)
        G.Dispose()
        G = Graphics.FromImage(Wezly)
        G.Clear(Color.White)
        For n As Integer = 1 To NP
            G.DrawString(Format(n, ""), Pismo, Brushes.Black, 16 + Wspol_W(n - 1) * 910 / Dl, 6)
        Next
        G.Dispose()
        Wykres.Save(Application.StartupPath & "/Wykres.bmp", Imaging.ImageFormat.Bmp)
        Wezly.Save(Application.StartupPath & "/Wezly.bmp", Imaging.ImageFormat.Bmp)
        pctWykres.Image = Wykres
    End Sub

    ''' <summary>
    ''' The line of the values V(e, k, 2) at x = V(e, k, 1) over every element, about the axis at y0,
    ''' positive downward, the largest value 95 px from the axis; each element's extreme is written.
    ''' </summary>
    Private Sub Linia(ByVal G As Graphics, ByVal V(,,) As Single, ByVal y0 As Single, ByVal Opis As String, ByVal Dl As Single, ByVal Pismo As Font)
        Dim Vmax As Single = 0.000001
        For e As Integer = 1 To NL
            For k As Integer = 0 To Ile_odc
                Vmax = Math.Max(Vmax, Math.Abs(V(e, k, 2)))
            Next
        Next
        G.DrawLine(Pens.Black, 20, y0, 930, y0)
        G.DrawString(Opis, Pismo, Brushes.Black, 2, y0 - 105)
        For e As Integer = 1 To NL
            Dim Punkty(Ile_odc) As PointF, kmax As Integer = 0
            For k As Integer = 0 To Ile_odc
                Punkty(k) = New PointF(20 + V(e, k, 1) * 910 / Dl, y0 + 95 * V(e, k, 2) / Vmax)
                If Math.Abs(V(e, k, 2)) > Math.Abs(V(e, kmax, 2)) Then kmax = k
            Next
            G.DrawLines(Pens.Red, Punkty)
            G.DrawString(Format(V(e, kmax, 2), "0.00"), Pismo, Brushes.Blue, Math.Min(Punkty(kmax).X - 12, 900), Punkty(kmax).Y + If(V(e, kmax, 2) > 0, 2, -14))
        Next
    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Close()
    End Sub

End Class
