Public Class MILAVAN_Uciag2
    ''' <summary>The message for a missing or unreadable fastener resistance, in the language Jezyk.</summary>
    Dim Brak As String

    Private Sub MILAVAN_Uciag2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim T() As String = Teksty_styku()
        Me.Text = {"Uciąglenie", "Continuity joint", "Жесткое сопряжение", "Folyamatos csatlakozás", "Pevné spojení"}(Jezyk)
        lblPodpora.Text = T(0) : lblNazwa.Text = T(1) : lblNosnosc.Text = T(2) : grbSzkic.Text = T(3)
        rbtDwustronny.Text = T(4) : rbtJednostronny.Text = T(5) : btnDalej.Text = T(6) : btnWroc.Text = T(7) : Brak = T(8)
        cmbPodpora.Items.Clear()
        For k As Integer = 1 To Ile_St
            cmbPodpora.Items.Add(ListaPSt(k))
        Next
        cmbPodpora.SelectedIndex = 0
    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Nos_lacz = CzytajSng(txbNosnosc.Text)
        If Not WyjscieSng Then MessageBox.Show(Brak, UwagaS, MessageBoxButtons.OK, MessageBoxIcon.Error) : txbNosnosc.Focus() : Exit Sub
        Dim i As Integer = ListaPSt(cmbPodpora.SelectedIndex + 1), n As Integer = Wezel_podp(i)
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
