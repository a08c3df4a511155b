' Implements a dialog that reinforces the span numbered Nr_prze_edy in one of two ways: mode 2
' raises its sheet thickness, and mode 3 adds a second sheet whose placement the user must pick.
' The dialog reads and writes shared span arrays (TypPrzes, TypPodp, TypSzcze, TypDodaW, Nr_plus,
' Nr_doda) held outside this class. Choosing a mode fills the thickness combo and sets Tryb_wzmoc,
' the placement buttons set TypDodaW and Wybop, and btnDalej commits everything. Kontynuacja tells
' the caller whether the dialog ended by committing (True) or by an error or cancel (False).
Option Explicit On
Public Class MILAVAN_WzmocPr
    ''' <summary>
    ''' Holds the chosen mode: 0 means no mode yet, 2 means a thicker sheet and 3 means a second
    ''' sheet; btnDalej branches on it.
    ''' </summary>
    Dim Tryb_wzmoc As UInt16 = 0
    ''' <summary>
    ''' Holds the tt() index range shown in cmbGrubosci, so btnDalej can map a combo position back
    ''' to a thickness index as Nr_t_dol + SelectedIndex.
    ''' </summary>
    Dim Nr_t_dol, Nr_t_gor As Integer
    ''' <summary>
    ''' Set to 1 by any placement option; reset to 0 on each load.
    ''' </summary>
    Dim Wybop As Integer

    Private Sub MILAVAN_WzmocPr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblIdent.Text = Ident & "   t = " & IdentGr
        Kontynuacja = True
        Tryb_wzmoc = 0
        ' Jezyk picks the UI language from 0 to 4; the same index also selects the button image
        ' from imlPrzyciski.
        Select Case Jezyk
            Case 0
                Me.Text = "Przęsło wzmocnione II"
                lblNrprzes.Text = "Numer edytowanego przęsła"
                lblGrubo.Text = "Wybierz grubość blachy"
                lblDetale.Text = "Wskaż szczegóły wzmocnienia"
                rbtDruga.Text = "Dodaj drugą blachę"
                rbtGrubsza.Text = "Zwiększ grubość"
            Case 1
                Me.Text = "Reinforced span II"
                lblNrprzes.Text = "Edited span number"
                lblGrubo.Text = "Choose sheet thickness"
                lblDetale.Text = "Choose reinforcement details"
                rbtDruga.Text = "Add second sheet"
                rbtGrubsza.Text = "Increase thickness"
            Case 2
                Me.Text = "Усиливаемый пролет II"
                lblNrprzes.Text = "Число усиливаемого пролета"
                lblGrubo.Text = "Выбери толщину листа"
                lblDetale.Text = "Выбери методу усиления"
                rbtDruga.Text = "Добави второй лист"
                rbtGrubsza.Text = "Утолщи лист"
            Case 3
                Me.Text = "Erősített támaszköz II"
                lblNrprzes.Text = "Módosított támaszköz"
                lblGrubo.Text = "Válaszd ki a lemezvastagságot"
                lblDetale.Text = "Mutasd az erősítés részleteit"
                rbtDruga.Text = "Add hozzá a második lemezt"
                rbtGrubsza.Text = "Emeld a lemez vastagságát"
            Case 4
                Me.Text = "Zesílená rozpětí II"
                lblNrprzes.Text = "Počet zesílených rozpětí"
                lblGrubo.Text = "Vyber tloušťku plechu"
                lblDetale.Text = "Vyber způsob zesílení"
                rbtDruga.Text = "Přidej druhý plech"
                rbtGrubsza.Text = "Přidej tloušťku plechu"
        End Select
        btnDalej.Image = imlPrzyciski.Images(Jezyk)
        lblNrprzes.Text = lblNrprzes.Text & " " & Nr_prze_edy
        rbtDruga.Checked = False
        rbtGrubsza.Checked = False
        rbt1.Checked = False : rbt2.Checked = False : rbt3.Checked = False : rbt4.Checked = False
        grbDodanw.Enabled = False
        ' Both modes are offered only when the span's TypPrzes is 1, so an already reinforced span
        ' cannot be edited again here.
        If TypPrzes(Nr_prze_edy) = 1 Then
            rbtGrubsza.Enabled = True
            rbtDruga.Enabled = True
        Else
            rbtGrubsza.Enabled = False
            rbtDruga.Enabled = False
        End If
        Wybop = 0
    End Sub

    ''' <summary>
    ''' Switches to mode 3 and enables all four placements, then disables those the span's position
    ''' and neighbours rule out. In btnDalej, rbt2 and rbt4 alter the left support
    ''' TypPodp(Nr_prze_edy), while rbt3 and rbt4 alter the right support TypPodp(Nr_prze_edy + 1).
    ''' The checks below therefore block the options that would reach past the first or last span,
    ''' or that conflict with support types 4 and 5.
    ''' </summary>
    Private Sub rbtDruga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtDruga.CheckedChanged
        If rbtDruga.Checked Then
            Tryb_wzmoc = 3
            grbDodanw.Enabled = True
            rbt1.Enabled = True
            rbt2.Enabled = True
            rbt3.Enabled = True
            rbt4.Enabled = True
        Else
            Exit Sub
        End If
        If Nr_prze_edy = 1 Then
            rbt2.Enabled = False
            rbt4.Enabled = False
        End If
        If Nr_prze_edy = Ile_L Then
            rbt3.Enabled = False
            rbt4.Enabled = False
        End If
        If TypPodp(Nr_prze_edy) = 4 Then
            rbt2.Enabled = False
            rbt4.Enabled = False
        End If
        If TypPodp(Nr_prze_edy + 1) = 4 Then
            rbt3.Enabled = False
            rbt4.Enabled = False
        End If
        If TypPodp(Nr_prze_edy) = 5 Then
            rbt1.Enabled = False
            rbt3.Enabled = False
        End If
        If TypPodp(Nr_prze_edy + 1) = 5 Then
            rbt1.Enabled = False
            rbt2.Enabled = False
        End If
        ' A previous span with TypSzcze 20 or 30 already reaches this span's left support, so only
        ' rbt2 and rbt4 stay enabled on that side.
        If Nr_prze_edy > 1 Then
            If TypSzcze(Nr_prze_edy - 1) >= 20 Then
                rbt1.Enabled = False
                rbt3.Enabled = False
            End If
        End If
        If Nr_prze_edy < Liczba_przes Then
            ' A next span with TypSzcze 10 or 30 already reaches this span's right support, so
            ' only rbt3 and rbt4 stay enabled on that side.
            If TypSzcze(Nr_prze_edy + 1) = 10 Or TypSzcze(Nr_prze_edy + 1) = 30 Then
                rbt1.Enabled = False
                rbt2.Enabled = False
            End If
        End If
        ' The second sheet may use any thickness from tt(1) up to the currently selected index
        ' Wybr_t_nr.
        Nr_t_dol = 1
        Nr_t_gor = Wybr_t_nr
        cmbGrubosci.Items.Clear()
        For i = Nr_t_dol To Nr_t_gor
            cmbGrubosci.Items.Add(Format(tt(i), "#0.00"))
        Next i
        cmbGrubosci.Text = cmbGrubosci.Items(0).ToString
        lblGrubo.Visible = True
        cmbGrubosci.Visible = True
    End Sub

    ''' <summary>
    ''' Switches to mode 2 and offers only thicknesses above the current one. For example, with
    ''' Ile_t = 6 and Wybr_t_nr = 4, the combo lists tt(5) and tt(6). When Wybr_t_nr already equals
    ''' Ile_t, the clamp makes the list hold just tt(6).
    ''' </summary>
    Private Sub rbtGrubsza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtGrubsza.CheckedChanged
        If rbtGrubsza.Checked Then
            Tryb_wzmoc = 2
            grbDodanw.Enabled = False
        Else
            Exit Sub
        End If
        Nr_t_dol = Wybr_t_nr + 1
        Nr_t_gor = Ile_t
        If Nr_t_dol > Ile_t Then Nr_t_dol = Ile_t
        cmbGrubosci.Items.Clear()
        For i = Nr_t_dol To Nr_t_gor
            cmbGrubosci.Items.Add(Format(tt(i), "#0.00"))
        Next i
        cmbGrubosci.Text = cmbGrubosci.Items(0).ToString
        lblGrubo.Visible = True
        cmbGrubosci.Visible = True
    End Sub

    ''' <summary>
    ''' Commits the choice to the shared arrays and closes the dialog. If no mode was chosen,
    ''' neither branch runs, and the dialog still closes with Kontynuacja = True and nothing
    ''' changed.
    ''' </summary>
    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Dim Szczegoly As String, Uwaga As String, Pogrubiono As String, Dodano As String
        Select Case Jezyk
            Case 0
                Szczegoly = "Określ szczegóły!" : Uwaga = "Uwaga" : Pogrubiono = "Blacha pogrubiona." : Dodano = "Dodana druga warstwa."
            Case 1
                Szczegoly = "Specify details!" : Uwaga = "Attention" : Pogrubiono = "Thickness increased." : Dodano = "Second layer added."
            Case 2
                Szczegoly = "Определи детали!" : Uwaga = "Внимание" : Pogrubiono = "Лист утолщенный." : Dodano = "Добавлено второй слой."
            Case 3
                Szczegoly = "Add meg a részleteket!" : Uwaga = "Vidgyaz" : Pogrubiono = "Erősített lemez." : Dodano = "Add hozzá a második réteget."
            Case 4
                Szczegoly = "Urči detaily!" : Uwaga = "Pozor" : Pogrubiono = "Zesílený plech." : Dodano = "Přidána druhá vrstva."
        End Select
        ' A second sheet without a chosen placement is refused, and the dialog stays open.
        If Tryb_wzmoc = 3 And Wybop = 0 Then
            MessageBox.Show(Szczegoly, Uwaga, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Kontynuacja = False
            Exit Sub
        End If
        Select Case Tryb_wzmoc
            Case 2
                ' Any TypDodaW value above 99 for this span blocks thickening with the same
                ' message.
                If TypDodaW(Nr_prze_edy) > 99 Then
                    MessageBox.Show(Szczegoly, Uwaga, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Kontynuacja = False
                    Exit Sub
                End If
                Nr_plus(Nr_prze_edy) = Nr_t_dol
                ' A SelectedIndex of 0 or -1 leaves Nr_t_dol; a larger index adds to it. With
                ' Nr_t_dol = 5 and the second entry chosen, Nr_plus becomes 6.
                If cmbGrubosci.SelectedIndex > 0 Then
                    Nr_plus(Nr_prze_edy) = Nr_t_dol + cmbGrubosci.SelectedIndex
                    TypPrzes(Nr_prze_edy) = 2
                End If
                TypPrzes(Nr_prze_edy) = 2
                MessageBox.Show(Pogrubiono, "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 3
                If Wybop = 0 Then
                    MessageBox.Show(Szczegoly, Uwaga, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Kontynuacja = False
                    Exit Sub
                End If
                ' Nr_doda is derived from the combo in the same way as Nr_plus, but over the range
                ' that starts at tt(1).
                Nr_doda(Nr_prze_edy) = Nr_t_dol
                TypPrzes(Nr_prze_edy) = 3
                If cmbGrubosci.SelectedIndex > 0 Then
                    Nr_doda(Nr_prze_edy) = Nr_t_dol + cmbGrubosci.SelectedIndex
                    TypPrzes(Nr_prze_edy) = 3
                End If
                ' Converts the placement into TypSzcze (10, 20 or 30) and changes any affected
                ' support of type 1 into type 6. Placement 0 (rbt1) matches no case here, so
                ' TypSzcze and the supports stay unchanged.
                Select Case TypDodaW(Nr_prze_edy)
                    Case 1
                        TypSzcze(Nr_prze_edy) = 10
                        If TypPodp(Nr_prze_edy) = 1 Then TypPodp(Nr_prze_edy) = 6
                    Case 2
                        TypSzcze(Nr_prze_edy) = 20
                        If TypPodp(Nr_prze_edy + 1) = 1 Then TypPodp(Nr_prze_edy + 1) = 6
                    Case 3
                        TypSzcze(Nr_prze_edy) = 30
                        If TypPodp(Nr_prze_edy) = 1 Then TypPodp(Nr_prze_edy) = 6
                        If TypPodp(Nr_prze_edy + 1) = 1 Then TypPodp(Nr_prze_edy + 1) = 6
                End Select
                TypPrzes(Nr_prze_edy) = 3
                MessageBox.Show(Dodano, "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
        Kontynuacja = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Has no Handles clause and an empty body; the two txtNr_prze_edy handlers below are the same.
    ''' </summary>
    Private Sub txtNr_prze_edy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Cancelling writes nothing to the shared arrays. Any TypDodaW value that a placement button
    ''' already stored stays in place.
    ''' </summary>
    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Kontynuacja = False
        Me.Close()
    End Sub

    Private Sub txtNr_prze_edy_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblNrprzes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNrprzes.Click

    End Sub

    Private Sub txtNr_prze_edy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This button reacts to Click while the other three react to CheckedChanged. Each one writes
    ''' its placement code straight into the shared TypDodaW, before btnDalej runs.
    ''' </summary>
    Private Sub rbt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt1.Click
        If rbt1.Checked Then TypDodaW(Nr_prze_edy) = 0 : Wybop = 1
    End Sub

    Private Sub rbt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt2.CheckedChanged
        If rbt2.Checked Then TypDodaW(Nr_prze_edy) = 1 : Wybop = 1
    End Sub

    Private Sub rbt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt3.CheckedChanged
        If rbt3.Checked Then TypDodaW(Nr_prze_edy) = 2 : Wybop = 1
    End Sub

    Private Sub rbt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt4.CheckedChanged
        If rbt4.Checked Then TypDodaW(Nr_prze_edy) = 3 : Wybop = 1
    End Sub

    Private Sub MILAVAN_WzmocPr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub
End Class
