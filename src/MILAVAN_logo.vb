''' <summary>
''' Lets the user choose one of five report logos: on load the captions follow Jezyk and the radio
''' buttons mirror the shared JezykL; Next writes the checked button's number back to JezykL and
''' closes, while Back closes and leaves JezykL as it was.
''' </summary>
Public Class MILAVAN_logo

    Private Sub MILAVAN_logo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' There is no Case Else, so a Jezyk outside 0 to 4 keeps the designer captions.
        Select Case Jezyk
            Case 0
                Me.Text = "Wybór logo"
                btnDalej.Text = "Dalej"
                btnWroc.Text = "Wróć"
            Case 1
                Me.Text = "Report logo"
                btnDalej.Text = "Next"
                btnWroc.Text = "Back"
            Case 2
                Me.Text = "Выбор логотипа"
                btnDalej.Text = "Далее"
                btnWroc.Text = "Назад"
            Case 3
                Me.Text = "Logó választása"
                btnDalej.Text = "Tovább"
                btnWroc.Text = "Vissza"
            Case 4
                Me.Text = "Výběr loga"
                btnDalej.Text = "Dále"
                btnWroc.Text = "Zpět"
        End Select
        rbtLogo0.Checked = (JezykL = 0)
        rbtLogo1.Checked = (JezykL = 1)
        rbtLogo2.Checked = (JezykL = 2)
        rbtLogo3.Checked = (JezykL = 3)
        rbtLogo4.Checked = (JezykL = 4)
    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        ' If no button is checked, none of these tests fires and JezykL keeps its earlier value.
        If rbtLogo0.Checked Then JezykL = 0
        If rbtLogo1.Checked Then JezykL = 1
        If rbtLogo2.Checked Then JezykL = 2
        If rbtLogo3.Checked Then JezykL = 3
        If rbtLogo4.Checked Then JezykL = 4
        Me.Close()
    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Me.Close()
    End Sub
End Class
