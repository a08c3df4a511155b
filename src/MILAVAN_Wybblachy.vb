''' <summary>
''' Choice of a single sheet, type and thickness, like MILAVAN_WybblachyD without the top sheet:
''' plain sheets from the catalogue Pelne (BP01 to BP06), perforated ones from Perfor (BP14 to BP17).
''' </summary>
Public Class MILAVAN_Wybblachy

    ''' <summary>
    ''' Idol and Igor bound the catalogue file numbers: Perfo 1 gives BP14 to BP17, anything else
    ''' BP01 to BP06, so list entry i (from 1) is file Idol + i - 1.
    ''' </summary>
    Dim Idol, Igor As Integer
    Dim Katalog As String

    Private Sub MILAVAN_Wybblachy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Jezyk
            Case 0 : Text = "MILAVAN - Wybór blachy" : Label1.Text = "Wskaż typ i grubość blachy" : btnDalej.Text = "Dalej" : btnWroc.Text = "Wróć"
            Case 2 : Text = "MILAVAN - Выбор листа" : Label1.Text = "Выбери тип и толщину листа" : btnDalej.Text = "Далее" : btnWroc.Text = "Назад"
            Case 3 : Text = "MILAVAN - Lemez választás" : Label1.Text = "Válaszd ki a lemez típusát és vastagságát" : btnDalej.Text = "Tovább" : btnWroc.Text = "Vissza"
            Case 4 : Text = "MILAVAN - Výběr plechu" : Label1.Text = "Vyber typ a tloušťku plechu" : btnDalej.Text = "Dále" : btnWroc.Text = "Zpět"
            Case Else : Text = "MILAVAN - Sheet selection" : Label1.Text = "Pick sheet type and thickness" : btnDalej.Text = "Next" : btnWroc.Text = "Back"
        End Select
        If Perfo = 1 Then
            Katalog = Application.StartupPath & "\Perfor\" : Idol = 14 : Igor = 17
        Else
            Katalog = Application.StartupPath & "\Pelne\" : Idol = 1 : Igor = 6
        End If
        cmbBlachy.Items.Clear()
        For p As Integer = Idol To Igor
            ' Each file's first field is the sheet name, so the list keeps the catalogue's file
            ' order.
            FileOpen(1, Katalog & "BP" & Format(p, "00") & ".dan", OpenMode.Input)
            Input(1, Ident)
            cmbBlachy.Items.Add(Ident)
            FileClose(1)
        Next
        ' A stored choice out of range, such as 0 on first opening or 5 after switching to the
        ' four perforated files, falls to the last entry; setting SelectedIndex then runs
        ' cmbBlachy_SelectedIndexChanged and so Pokaz_t.
        If Wybr_bla_nr < 1 Or Wybr_bla_nr > cmbBlachy.Items.Count Then Wybr_bla_nr = cmbBlachy.Items.Count
        cmbBlachy.SelectedIndex = Wybr_bla_nr - 1
    End Sub

    ''' <summary>Reads the thicknesses of the chosen type and their moments of inertia (p or n file).</summary>
    Sub Pokaz_t()
        Dim Linia As String
        ' For example, perforated entry 2 gives 14 + 2 - 1 = file "15".
        Nr_plikuS = Format(Idol + Wybr_bla_nr - 1, "00")
        Nr_plikuV = Nr_plikuS
        cmbGrubosci.Items.Clear()
        FileOpen(1, Katalog & "BP" & Nr_plikuS & ".dan", OpenMode.Input)
        Linia = LineInput(1)
        Input(1, Ile_t)
        For p As Integer = 1 To 4
            Linia = LineInput(1)
        Next
        ' Ile_t pairs of thickness tt and gk follow the skipped header lines.
        For p As Integer = 1 To Ile_t
            Input(1, tt(p)) : Input(1, gk(p))
            cmbGrubosci.Items.Add(Format(tt(p), "#0.00"))
        Next
        FileClose(1)
        ' Pozytyw picks the p or n file, read as one Jk per thickness in the order of tt, so Jk(p)
        ' belongs to tt(p).
        FileOpen(1, Katalog & "BP" & Nr_plikuS & If(Pozytyw, "p", "n") & ".dan", OpenMode.Input)
        For p As Integer = 1 To Ile_t
            Input(1, Jk(p))
        Next
        FileClose(1)
        ' A thickness index kept from another type is clamped into 1 to Ile_t of this one.
        If Wybr_t_nr < 1 Then Wybr_t_nr = 1
        If Wybr_t_nr > Ile_t Then Wybr_t_nr = Ile_t
        cmbGrubosci.SelectedIndex = Wybr_t_nr - 1
    End Sub

    Private Sub cmbBlachy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBlachy.SelectedIndexChanged
        ' The index is -1 while the list is cleared and refilled.
        If cmbBlachy.SelectedIndex < 0 Then Exit Sub
        Wybr_bla_nr = cmbBlachy.SelectedIndex + 1
        Pokaz_t()
    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Wybr_bla_nr = cmbBlachy.SelectedIndex + 1
        Ident = cmbBlachy.Text
        Wybr_t_nr = cmbGrubosci.SelectedIndex + 1
        IdentGr = Format(tt(Wybr_t_nr), "#0.00")
        ' The typical task builds its beam from the scheme; the custom one asks for the geometry.
        If Zadan = 0 Then MILAVAN_Dane.Licz_typowy() Else MILAVAN_GeomP.ShowDialog()
        ' Only Tryb_powrotu 5 closes this form as well; otherwise it stays open for another
        ' choice.
        If Tryb_powrotu = 5 Then Close()
    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Kontynuacja = False
        Close()
    End Sub

End Class
