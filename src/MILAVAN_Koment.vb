''' <summary>
''' Shows the two report heading lines, Nagl4 and Nagl6, with captions in the interface language,
''' and lets the user edit them. Jezyk values 0 to 4 each have a case. Any other value leaves the
''' captions as the designer set them. Next writes the edited text back to the shared headings. Back
''' closes the form without touching them, so the headings keep their earlier values.
''' </summary>
Public Class MILAVAN_Koment

    Private Sub MILAVAN_Koment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Jezyk
            Case 0
                Me.Text = "Komentarz"
                lblNagl4.Text = "Nagłówek - wiersz 1"
                lblNagl6.Text = "Nagłówek - wiersz 2"
                btnDalej.Text = "Dalej"
                btnWroc.Text = "Wróć"
            Case 1
                Me.Text = "Comment"
                lblNagl4.Text = "Heading line 1"
                lblNagl6.Text = "Heading line 2"
                btnDalej.Text = "Next"
                btnWroc.Text = "Back"
            Case 2
                Me.Text = "Комментарий"
                lblNagl4.Text = "Заголовок - строка 1"
                lblNagl6.Text = "Заголовок - строка 2"
                btnDalej.Text = "Далее"
                btnWroc.Text = "Назад"
            Case 3
                Me.Text = "Megjegyzés"
                lblNagl4.Text = "Fejléc 1. sor"
                lblNagl6.Text = "Fejléc 2. sor"
                btnDalej.Text = "Tovább"
                btnWroc.Text = "Vissza"
            Case 4
                Me.Text = "Komentář"
                lblNagl4.Text = "Záhlaví - řádek 1"
                lblNagl6.Text = "Záhlaví - řádek 2"
                btnDalej.Text = "Dále"
                btnWroc.Text = "Zpět"
        End Select
        ' The text boxes start from the stored headings, so any earlier ";" substitutions show up
        ' here as they were saved.
        txbNagl4.Text = Nagl4
        txbNagl6.Text = Nagl6
    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        ' Czytaj_cfg reads the headings with Input, which stops at a comma, so commas become ";".
        Nagl4 = Replace(txbNagl4.Text, ",", ";") : Nagl6 = Replace(txbNagl6.Text, ",", ";")
        Me.Close()
    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        ' Nothing is copied back, so edits made in the boxes are dropped.
        Me.Close()
    End Sub
End Class
