Public Class MILAVAN_Obciaz

    ''' <summary>
    ''' Loads of the beam: up to 8 rows of q1, q2 [kN/m2] spread linearly from x1 to x2 [mm from the
    ''' left end], with the partial factor; Next stores them in q1c, q2c, x1q, x2q, Wspqc and Ile_qc.
    ''' Here the user also marks an interior support as a lap joint and opens the span reinforcement.
    ''' </summary>
    Dim T() As String

    Private Sub MILAVAN_Obciaz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Jezyk
            Case 0
                T = {"Obciążenia", "Obciążenia charakterystyczne (do 8), x od lewego końca belki", "Zakład na podporze", "Zakład / usuń", "Wzmocnienie przęsła", "Wzmocnij", "Dalej", "Wróć", "Uzupełnij dane obciążenia!"}
            Case 2
                T = {"Нагрузки", "Нормативные нагрузки (до 8), x от левого конца балки", "Нахлёстка на опоре", "Нахлёстка / удалить", "Усиление пролета", "Усилить", "Далее", "Назад", "Дополни данные нагрузки!"}
            Case 3
                T = {"Terhek", "Karakterisztikus terhek (legfeljebb 8), x a gerenda bal végétől", "Átfedés a támasznál", "Átfedés / törlés", "Támaszköz erősítése", "Erősítés", "Tovább", "Vissza", "Egészítsd ki a teher adatait!"}
            Case 4
                T = {"Zatížení", "Charakteristická zatížení (max. 8), x od levého konce nosníku", "Přesah na podpoře", "Přesah / zrušit", "Zesílení pole", "Zesílit", "Dále", "Zpět", "Doplň údaje zatížení!"}
            Case Else
                T = {"Loads", "Characteristic loads (up to 8), x from the left end of the beam", "Lap joint at support", "Lap joint / remove", "Span reinforcement", "Reinforce", "Next", "Back", "Complete the load data!"}
        End Select
        Text = T(0) : lblObc.Text = T(1) : grbZaklad.Text = T(2) : btnZaklad.Text = T(3)
        grbWzmoc.Text = T(4) : btnWzmoc.Text = T(5) : btnDalej.Text = T(6) : btnWroc.Text = T(7)
        Dim Naglowki() As String = {"q1 [kN/m2]", "q2 [kN/m2]", "x1 [mm]", "x2 [mm]", "γ"}
        For c As Integer = 0 To 4
            dgvObc.Columns(c).HeaderText = Naglowki(c)
        Next
        For r As Integer = 1 To 8
            If r <= Ile_qc Then dgvObc.Rows(r - 1).SetValues(q1c(r), q2c(r), x1q(r), x2q(r), Wspqc(r)) Else dgvObc.Rows(r - 1).SetValues("", "", "", "", "")
        Next
        ' Only a support still marked as a lap joint keeps its overlap. The geometry's Next has
        ' dropped every reinforcement, so the other inner supports and the span marks start plain.
        For p As Integer = 2 To 8
            If TypPodp(p) <> 5 Then DoW2Z(p) = 0
            If TypPodp(p) <> 5 And p <= Ile_L Then TypPodp(p) = 1
        Next
        For i As Integer = 1 To 8 : TypSzcze(i) = 0 : Next
        cmbPodpora.Items.Clear() : cmbPrzeslo.Items.Clear()
        For p As Integer = 1 To Ile_L
            If p > 1 Then cmbPodpora.Items.Add(p)
            cmbPrzeslo.Items.Add(p)
        Next
        grbZaklad.Enabled = Ile_L > 1
        If Ile_L > 1 Then cmbPodpora.SelectedIndex = 0
        cmbPrzeslo.SelectedIndex = 0
        Pokaz_zaklady()
    End Sub

    Private Sub Pokaz_zaklady()
        lblZaklady.Text = ""
        For p As Integer = 2 To Ile_L
            If TypPodp(p) = 5 Then lblZaklady.Text &= p & ": 2*Z = 2*" & Int(1000 * DoW2Z(p)) & " mm   "
        Next
    End Sub

    Private Sub cmbPodpora_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPodpora.SelectedIndexChanged
        Dim p As Integer = cmbPodpora.SelectedIndex + 2
        Dim po, fi, hbl As Single
        Wyroznik(Ident, po, fi, hbl)
        If TypPodp(p) = 5 Then txbZ.Text = Format(Int(1000 * DoW2Z(p)), "") Else txbZ.Text = Format(Opty_Z(hbl, L(p - 1), L(p)), "")
    End Sub

    Private Sub btnZaklad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZaklad.Click
        Dim p As Integer = cmbPodpora.SelectedIndex + 2
        If TypPodp(p) = 5 Then
            TypPodp(p) = 1 : DoW2Z(p) = 0
        Else
            Dim Z As Single = CzytajSng(txbZ.Text)
            If Not WyjscieSng Then txbZ.Focus() : Exit Sub
            Dim po, fi, hbl As Single
            Wyroznik(Ident, po, fi, hbl)
            ' The typed Z stays between Mini_Z and Maxi_Z around the proposal of Opty_Z.
            Zopt = Opty_Z(hbl, L(p - 1), L(p))
            Z = Math.Min(Math.Max(Z, Mini_Z(hbl)), Maxi_Z())
            TypPodp(p) = 5 : DoW2Z(p) = Z / 1000
            txbZ.Text = Format(Z, "")
        End If
        Pokaz_zaklady()
    End Sub

    Private Sub btnWzmoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWzmoc.Click
        Nr_prze_edy = cmbPrzeslo.SelectedIndex + 1
        MILAVAN_WzmocPr.ShowDialog()
    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Dim Wart(4) As Single
        Ile_qc = 0
        For Each w As DataGridViewRow In dgvObc.Rows
            ' An empty row is no load; a row begun must be complete and numeric.
            Dim Wiersz As String = ""
            For c As Integer = 0 To 4 : Wiersz &= Trim(w.Cells(c).Value & "") : Next
            If Wiersz = "" Then Continue For
            For c As Integer = 0 To 4
                Wart(c) = CzytajSng(Trim(w.Cells(c).Value & ""))
                If Not WyjscieSng Then
                    dgvObc.CurrentCell = w.Cells(c)
                    If Trim(w.Cells(c).Value & "") = "" Then MsgBox(T(8), MsgBoxStyle.Exclamation, UwagaS)
                    Exit Sub
                End If
            Next
            Ile_qc += 1
            q1c(Ile_qc) = Wart(0) : q2c(Ile_qc) = Wart(1) : x1q(Ile_qc) = Wart(2) : x2q(Ile_qc) = Wart(3) : Wspqc(Ile_qc) = Wart(4)
        Next
        Rysuj_obciazenia()
        Kontynuacja = True
        Close()
    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Kontynuacja = False
        Close()
    End Sub

    ''' <summary>
    ''' Loads.bmp for the report: a strip for the self weight (17 px) when Uw_cwl, then one strip per
    ''' load (35 px), 940 px wide like the beam sketch, where x lies at 20 + x * 910 / TotalL1.
    ''' </summary>
    Friend Sub Rysuj_obciazenia()
        Dim Obraz As New Bitmap(940, 7 + Uw_cwl * 17 + Ile_qc * 35)
        Dim G As Graphics = Graphics.FromImage(Obraz)
        Dim Pismo As New Font("Arial", 8)
        Dim y As Single = 4, qmax As Single = 0.01
        G.Clear(Color.White)
        If Uw_cwl = 1 Then
            G.FillRectangle(Brushes.LightGray, 20, y + 6, 910, 8)
            G.DrawString("g = " & Format(Ciezar_wl(), "0.00") & " kN/m2   γ = " & Format(GammaCwla, "0.00"), Pismo, Brushes.Black, 22, y - 4)
            y += 17
        End If
        For j As Integer = 1 To Ile_qc
            qmax = Math.Max(qmax, Math.Max(Math.Abs(q1c(j)), Math.Abs(q2c(j))))
        Next
        For j As Integer = 1 To Ile_qc
            Dim xa As Single = 20 + x1q(j) * 910 / TotalL1, xb As Single = 20 + x2q(j) * 910 / TotalL1
            Dim Zarys() As PointF = {New PointF(xa, y + 33), New PointF(xa, y + 33 - 20 * q1c(j) / qmax), New PointF(xb, y + 33 - 20 * q2c(j) / qmax), New PointF(xb, y + 33)}
            G.FillPolygon(Brushes.LightSkyBlue, Zarys)
            G.DrawPolygon(Pens.Blue, Zarys)
            G.DrawString(j & ":  q1 = " & Format(q1c(j), "0.00") & "  q2 = " & Format(q2c(j), "0.00") & " kN/m2   γ = " & Format(Wspqc(j), "0.00"), Pismo, Brushes.Black, 22, y)
            y += 35
        Next
        G.Dispose()
        Obraz.Save(Application.StartupPath & "/Loads.bmp", Imaging.ImageFormat.Bmp)
    End Sub

End Class
