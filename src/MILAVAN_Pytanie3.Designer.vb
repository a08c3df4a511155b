<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Pytanie3
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "MILAVAN_Pytanie3"
        Me.ResumeLayout(False)
    End Sub
End Class
