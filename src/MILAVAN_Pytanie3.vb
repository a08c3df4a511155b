''' <summary>
''' Asks whether the bending and shear interaction (6.27) should be checked at every node, and
''' leaves the answer in the shared flag Kontynuacja. Yes sets it to True and No sets it to False.
''' Closing the window any other way sets nothing, so Kontynuacja keeps its previous value. Jezyk
''' values 0 to 4 each have captions; any other value leaves the designer texts.
''' </summary>
Public Class MILAVAN_Pytanie3

    Private Sub MILAVAN_Pytanie3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Jezyk
            Case 0
                Me.Text = "Pytanie (6.27)"
                lblPytanie.Text = "Sprawdzić interakcję momentu zginającego i siły poprzecznej (6.27) w każdym węźle?"
                btnTak.Text = "Tak"
                btnNie.Text = "Nie"
            Case 1
                Me.Text = "Question (6.27)"
                lblPytanie.Text = "Check the interaction of bending moment and shear force (6.27) at every node?"
                btnTak.Text = "Yes"
                btnNie.Text = "No"
            Case 2
                Me.Text = "Вопрос (6.27)"
                lblPytanie.Text = "Проверить взаимодействие изгибающего момента и поперечной силы (6.27) в каждом узле?"
                btnTak.Text = "Да"
                btnNie.Text = "Нет"
            Case 3
                Me.Text = "Kérdés (6.27)"
                lblPytanie.Text = "Ellenőrizzük a hajlítónyomaték és a nyíróerő kölcsönhatását (6.27) minden csomópontban?"
                btnTak.Text = "Igen"
                btnNie.Text = "Nem"
            Case 4
                Me.Text = "Otázka (6.27)"
                lblPytanie.Text = "Posoudit interakci ohybového momentu a posouvající síly (6.27) v každém uzlu?"
                btnTak.Text = "Ano"
                btnNie.Text = "Ne"
        End Select
    End Sub

    Private Sub btnTak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTak.Click
        ' Only this button and No write the flag, so the answer rests on which one closed the
        ' form.
        Kontynuacja = True
        Me.Close()
    End Sub

    Private Sub btnNie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNie.Click
        Kontynuacja = False
        Me.Close()
    End Sub
End Class
