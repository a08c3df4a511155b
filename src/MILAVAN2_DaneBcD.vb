' Edits the third data screen: support width b, sheet orientation, steel grade, and whether sheet
' self-weight is added and with which partial factor. Load translates the captions by Jezyk and
' copies the shared values b, Pozytyw, StalW, GammaCwla and Uw_cwl into the controls. Dalej checks
' b, writes the controls back, saves with Zapisz_B7cfg and opens a sheet-selection dialog. Back
' and exit only set Kontynuacja and close. Pozytyw is the one value written as soon as its radio
' button changes.
Imports System.Windows.Forms

Public Class MILAVAN2_DanebcD

    Private Sub btnWroc_Click(sender As System.Object, e As System.EventArgs) Handles btnWroc.Click
        Kontynuacja = True
        Me.Close()
    End Sub
    Private Sub MILAVAN2_DanebcD_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Jezyk 0 to 4 picks the caption language; any other value leaves the designer captions.
        Select Case Jezyk
            Case 0 'polski
                Me.Text = "BP 7 - Dane III"
                Label5.Text = "Szerokość podpory wewnętrznej"
                Label7.Text = "Położenie blachy"
                Label9.Text = "Gatunek stali"
                chkCiezWl.Text = "Dodaj ciężar blachy"
                rbtPozytyw.Text = "POZYTYW"
                rbtNegatyw.Text = "NEGATYW"
            Case 1 'angielski
                Me.Text = "MILAVAN - Data III"
                Label5.Text = "Intermadiate support width"
                Label7.Text = "Sheet position"
                Label9.Text = "Steel grade"
                chkCiezWl.Text = "Add sheet weight"
                rbtPozytyw.Text = "POSITIVE"
                rbtNegatyw.Text = "NEGATIVE"
            Case 2 'rosyjski
                Me.Text = "MILAVAN - Данные III"
                Label5.Text = "Ширина промежуточной опоры"
                Label7.Text = "Положение листов"
                Label9.Text = "Сорт стали"
                chkCiezWl.Text = "Добави вес листа"
                rbtPozytyw.Text = "ПОЗИТИВ"
                rbtNegatyw.Text = "НЕГАТИВ"
            Case 3 'węgierski
                Me.Text = "MILAVAN - Adatok III"
                Label5.Text = "Felfekvés széllessége"
                Label7.Text = "Lemez pozíció"
                Label9.Text = "Steel grade"
                chkCiezWl.Text = "Add hozzá a lemez sulyát"
                rbtPozytyw.Text = "POZYTÍV"
                rbtNegatyw.Text = "NEGATÍV"
            Case 4 'czeski
                Me.Text = "MILAVAN - Data III"
                Label5.Text = "Šířka vnítřní podpory"
                Label7.Text = "Orientace profilu"
                Label9.Text = "Steel grade"
                chkCiezWl.Text = "Přčipočti hmotnost plechu"
                rbtPozytyw.Text = "POZYTIV"
                rbtNegatyw.Text = "NEGATIV"
        End Select
        ' Images are picked by index Jezyk for the next button and 5 + Jezyk for exit, so Jezyk 2
        ' uses images 2 and 7.
        btnDalej.Image = imlPrzyciski.Images(Jezyk) 'dalej
        btnExit.Image = imlPrzyciski.Images(5 + Jezyk) 'wyjście
        ' Shown with its fraction, so 120.7 is read back as 120.7.
        txbB.Text = Format(b)
        If Pozytyw = True Then rbtPozytyw.Checked = True Else rbtNegatyw.Checked = True
        ' StalW is indexed from 1, one flag per grade; each grade whose flag is 1 gets its button
        ' checked.
        If StalW(1) = 1 Then rbtS250.Checked = True
        If StalW(2) = 1 Then rbtS280.Checked = True
        If StalW(3) = 1 Then rbtS320.Checked = True
        If StalW(4) = 1 Then rbtS350.Checked = True
        frmGamma.Enabled = True
        ' Only the stored factors 1.1, 1.15 and 1.35 select a button; any other GammaCwla leaves
        ' all three unchecked.
        Select Case GammaCwla
            Case 1.1F : rbt110.Checked = True
            Case 1.15F : rbt115.Checked = True
            Case 1.35F : rbt135.Checked = True
        End Select
        ' Uw_cwl 0 means no sheet weight, so the factor buttons are greyed out to match the
        ' cleared check box.
        If Uw_cwl = 0 Then chkCiezWl.Checked = False : rbt110.Enabled = False : rbt115.Enabled = False : rbt135.Enabled = False Else chkCiezWl.Checked = True : rbt110.Enabled = True : rbt115.Enabled = True : rbt135.Enabled = True
        Ile_qc = 0
    End Sub

    Private Sub btnDalej_Click(sender As System.Object, e As System.EventArgs) Handles btnDalej.Click
        Dim i As Integer
        ' Flags are cleared first so that only the grade chosen now is left at 1.
        For i = 1 To 4
            StalW(i) = 0
        Next
        b = CzytajSng(txbB.Text)
        ' When the text cannot be read, WyjscieSng is false; the form stays open with focus on the
        ' box, and nothing else is written or saved.
        If Not WyjscieSng Then txbB.Focus() : Exit Sub
        ' Any state other than 1.10 or 1.15 checked yields 1.35, including when no factor button
        ' is checked.
        If rbt110.Checked Then GammaCwla = 1.1 Else If rbt115.Checked Then GammaCwla = 1.15 Else GammaCwla = 1.35
        If chkCiezWl.Checked Then Uw_cwl = 1 Else Uw_cwl = 0
        ' fyb gets the grade's yield value together with its flag; with no grade checked, fyb
        ' keeps its earlier value.
        If rbtS250.Checked Then StalW(1) = 1 : fyb = 250
        If rbtS280.Checked Then StalW(2) = 1 : fyb = 280
        If rbtS320.Checked Then StalW(3) = 1 : fyb = 320
        If rbtS350.Checked Then StalW(4) = 1 : fyb = 350
        ' Saving comes before the dialog opens, so the saved configuration already holds the
        ' values just entered.
        Zapisz_B7cfg()
        ' Perfo 2 selects the D variant of the sheet dialog.
        If Perfo = 2 Then MILAVAN_WybblachyD.ShowDialog() Else MILAVAN_Wybblachy.ShowDialog()
        ' A Tryb_powrotu of 5 after the dialog returns closes this form as well.
        If Tryb_powrotu = 5 Then Me.Close()
        If Kontynuacja Then
        End If
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Kontynuacja = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pozytyw changes at once, so the choice is kept even when the form is left by back or exit.
    ''' </summary>
    Private Sub rbtPozytyw_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtPozytyw.CheckedChanged
        If rbtPozytyw.Checked = True Then Pozytyw = True Else Pozytyw = False
    End Sub

    ''' <summary>
    ''' Keeps the factor buttons enabled only while sheet weight is added, as Load does.
    ''' </summary>
    Private Sub chkCiezWl_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCiezWl.CheckedChanged
        If (chkCiezWl.Checked) Then
            rbt110.Enabled = True : rbt115.Enabled = True : rbt135.Enabled = True
        Else
            rbt110.Enabled = False : rbt115.Enabled = False : rbt135.Enabled = False
        End If
    End Sub
End Class
