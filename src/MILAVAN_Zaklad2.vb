Public Class MILAVAN_Zaklad2
    ''' <summary>The message for a missing or unreadable fastener resistance, in the language Jezyk.</summary>
    Dim Brak As String

    Private Sub MILAVAN_Zaklad2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Jezyk
            Case 0
                Me.Text = "Połączenie zakładkowe" : lblPodpora.Text = "Podpora" : lblNazwa.Text = "Łącznik"
                lblNosnosc.Text = "Nośność obliczeniowa łącznika na ścinanie [kN]" : grbSzkic.Text = "Szkic"
                rbtDwustronny.Text = "dwustronny" : rbtJednostronny.Text = "jednostronny"
                btnDalej.Text = "Dalej" : btnWroc.Text = "Wróć" : Brak = "Podaj nośność łącznika!"
            Case 1
                Me.Text = "Lap joint" : lblPodpora.Text = "Support" : lblNazwa.Text = "Fastener"
                lblNosnosc.Text = "Design shear resistance of one fastener [kN]" : grbSzkic.Text = "Sketch"
                rbtDwustronny.Text = "two-sided" : rbtJednostronny.Text = "one-sided"
                btnDalej.Text = "Next" : btnWroc.Text = "Back" : Brak = "Type the resistance of the fastener!"
            Case 2
                Me.Text = "Нахлёстка" : lblPodpora.Text = "Опора" : lblNazwa.Text = "Крепёж"
                lblNosnosc.Text = "Расчётная несущая способность крепежа на срез [кН]" : grbSzkic.Text = "Эскиз"
                rbtDwustronny.Text = "двусторонний" : rbtJednostronny.Text = "односторонний"
                btnDalej.Text = "Далее" : btnWroc.Text = "Назад" : Brak = "Введи несущую способность крепежа!"
            Case 3
                Me.Text = "Toldás" : lblPodpora.Text = "Támasz" : lblNazwa.Text = "Kötőelem"
                lblNosnosc.Text = "Egy kötőelem nyírási tervezési ellenállása [kN]" : grbSzkic.Text = "Vázlat"
                rbtDwustronny.Text = "kétoldali" : rbtJednostronny.Text = "egyoldali"
                btnDalej.Text = "Tovább" : btnWroc.Text = "Vissza" : Brak = "Add meg a kötőelem ellenállását!"
            Case 4
                Me.Text = "Překrytí" : lblPodpora.Text = "Podpora" : lblNazwa.Text = "Spojovací prvek"
                lblNosnosc.Text = "Návrhová únosnost jednoho spoje ve střihu [kN]" : grbSzkic.Text = "Náčrt"
                rbtDwustronny.Text = "oboustranný" : rbtJednostronny.Text = "jednostranný"
                btnDalej.Text = "Dále" : btnWroc.Text = "Zpět" : Brak = "Zadej únosnost spoje!"
        End Select
        cmbPodpora.Items.Clear()
        For k As Integer = 1 To Ile_Z
            cmbPodpora.Items.Add(ListaPZ(k))
        Next
        cmbPodpora.SelectedIndex = 0
    End Sub

    ''' <summary>The node of support i (1 to Ile_L + 1): the i-th node whose TypW is above 0.</summary>
    Friend Shared Function Wezel_podp(ByVal i As Integer) As Integer
        Dim n As Integer = 0
        Do While i > 0
            n += 1
            If TypW(n) > 0 Then i -= 1
        Loop
        Return n
    End Function

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Nos_lacz = CzytajSng(txbNosnosc.Text)
        If Not WyjscieSng Then MessageBox.Show(Brak, UwagaS, MessageBoxButtons.OK, MessageBoxIcon.Error) : txbNosnosc.Focus() : Exit Sub
        Dim i As Integer = ListaPZ(cmbPodpora.SelectedIndex + 1), Z As Single = DoW2Z(i)
        Nr_podp_Uc = i : NazwaWkr = txbNazwa.Text
        PrzypadZakl = If(rbtDwustronny.Checked, 1, 2) + If(Perfo = 2, 2, 0)
        If Perfo <> 2 Then ilekka = 1 : tOK(1) = tt(Wybr_t_nr)
        ' The lever arm of the couple is the overlap half-length: A_ram = Zlok = 1000 Z [mm].
        Zlok = CInt(1000 * Z) : A_ram = Zlok
        ' Each sheet carries half of the support moment Ms and hands it over through a couple of
        ' fastener rows Z apart: row A at each overlap end N_A = (Ms / 2) / Z; the support row B takes
        ' the couples of both sheets: N_B = Ms / Z [kN/m, Ms in kNm/m, Z in m].
        Dim Ms As Single = Math.Abs(MG_SW(Wezel_podp(i), 5))
        Nuc(1) = Ms / (2 * Z) : Nuc(2) = Ms / Z
        ' Fasteners per 1 m width in a row: n = ceiling(N / N_Rd).
        Ile_wkr = Math.Ceiling(Nuc(1) / Nos_lacz) : Ile_wkr2 = Math.Ceiling(Nuc(2) / Nos_lacz)
        ' The report prints the span beside the joint: the longer of the two at the support.
        LKK = Math.Max(L(i - 1), L(i))
        MILAVAN_Wyniki_Zak.ShowDialog()
    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Me.Close()
    End Sub
End Class
