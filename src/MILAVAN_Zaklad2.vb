Public Class MILAVAN_Zaklad2
    ''' <summary>The message for a missing or unreadable fastener resistance, in the language Jezyk.</summary>
    Dim Brak As String

    Private Sub MILAVAN_Zaklad2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim T() As String = Teksty_styku()
        Me.Text = {"Połączenie zakładkowe", "Lap joint", "Нахлёстка", "Toldás", "Překrytí"}(Jezyk)
        lblPodpora.Text = T(0) : lblNazwa.Text = T(1) : lblNosnosc.Text = T(2) : grbSzkic.Text = T(3)
        rbtDwustronny.Text = T(4) : rbtJednostronny.Text = T(5) : btnDalej.Text = T(6) : btnWroc.Text = T(7) : Brak = T(8)
        cmbPodpora.Items.Clear()
        For k As Integer = 1 To Ile_Z
            cmbPodpora.Items.Add(ListaPZ(k))
        Next
        cmbPodpora.SelectedIndex = 0
    End Sub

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
