Public Class MILAVAN_Uciag2
    ''' <summary>The message for a missing or unreadable fastener resistance, in the language Jezyk.</summary>
    Dim Brak As String

    Private Sub MILAVAN_Uciag2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Jezyk
            Case 0
                Me.Text = "Uciąglenie" : lblPodpora.Text = "Podpora" : lblNazwa.Text = "Łącznik"
                lblNosnosc.Text = "Nośność obliczeniowa łącznika na ścinanie [kN]" : grbSzkic.Text = "Szkic"
                rbtDwustronny.Text = "dwustronny" : rbtJednostronny.Text = "jednostronny"
                btnDalej.Text = "Dalej" : btnWroc.Text = "Wróć" : Brak = "Podaj nośność łącznika!"
            Case 1
                Me.Text = "Continuity joint" : lblPodpora.Text = "Support" : lblNazwa.Text = "Fastener"
                lblNosnosc.Text = "Design shear resistance of one fastener [kN]" : grbSzkic.Text = "Sketch"
                rbtDwustronny.Text = "two-sided" : rbtJednostronny.Text = "one-sided"
                btnDalej.Text = "Next" : btnWroc.Text = "Back" : Brak = "Type the resistance of the fastener!"
            Case 2
                Me.Text = "Жесткое сопряжение" : lblPodpora.Text = "Опора" : lblNazwa.Text = "Крепёж"
                lblNosnosc.Text = "Расчётная несущая способность крепежа на срез [кН]" : grbSzkic.Text = "Эскиз"
                rbtDwustronny.Text = "двусторонний" : rbtJednostronny.Text = "односторонний"
                btnDalej.Text = "Далее" : btnWroc.Text = "Назад" : Brak = "Введи несущую способность крепежа!"
            Case 3
                Me.Text = "Folyamatos csatlakozás" : lblPodpora.Text = "Támasz" : lblNazwa.Text = "Kötőelem"
                lblNosnosc.Text = "Egy kötőelem nyírási tervezési ellenállása [kN]" : grbSzkic.Text = "Vázlat"
                rbtDwustronny.Text = "kétoldali" : rbtJednostronny.Text = "egyoldali"
                btnDalej.Text = "Tovább" : btnWroc.Text = "Vissza" : Brak = "Add meg a kötőelem ellenállását!"
            Case 4
                Me.Text = "Pevné spojení" : lblPodpora.Text = "Podpora" : lblNazwa.Text = "Spojovací prvek"
                lblNosnosc.Text = "Návrhová únosnost jednoho spoje ve střihu [kN]" : grbSzkic.Text = "Náčrt"
                rbtDwustronny.Text = "oboustranný" : rbtJednostronny.Text = "jednostranný"
                btnDalej.Text = "Dále" : btnWroc.Text = "Zpět" : Brak = "Zadej únosnost spoje!"
        End Select
        cmbPodpora.Items.Clear()
        For k As Integer = 1 To Ile_St
            cmbPodpora.Items.Add(ListaPSt(k))
        Next
        cmbPodpora.SelectedIndex = 0
    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Nos_lacz = CzytajSng(txbNosnosc.Text)
        If Not WyjscieSng Then MessageBox.Show(Brak, UwagaS, MessageBoxButtons.OK, MessageBoxIcon.Error) : txbNosnosc.Focus() : Exit Sub
        Dim i As Integer = ListaPSt(cmbPodpora.SelectedIndex + 1), n As Integer = MILAVAN_Zaklad2.Wezel_podp(i)
        Dim po, fi, hbl As Single
        Nr_podp_Uc = i : NazwaWkr = txbNazwa.Text
        PrzypadUciag = If(rbtDwustronny.Checked, 1, 2) + If(Perfo = 2, 2, 0)
        If Perfo <> 2 Then ilekka = 1 : tOK(1) = tt(Wybr_t_nr)
        Muc = Math.Abs(MG_SW(n, 5)) : Quc = Math.Abs(MG_SW(n, 3))
        ' The lever arm is the profile height: A_ram = hbl [mm]; the splice reaches Zlok = Opty_Z [mm]
        ' each side of the support.
        Wyroznik(Ident, po, fi, hbl)
        A_ram = hbl : Zlok = Opty_Z(hbl, L(i - 1), L(i))
        ' The joint moment is carried as a couple with lever arm A_ram, so each side needs
        ' n = ceiling(Muc / (A_ram / 1000) / N_Rd) fasteners per 1 m width.
        Ile_wkr = Math.Ceiling(Muc / (A_ram / 1000) / Nos_lacz)
        ' The report prints the span beside the joint: the longer of the two at the support.
        LKK = Math.Max(L(i - 1), L(i))
        MILAVAN_Wyniki_Uci.ShowDialog()
    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Me.Close()
    End Sub
End Class
