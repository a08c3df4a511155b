<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Dane
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "MILAVAN_Dane"
        Me.ResumeLayout(False)
    End Sub
End Class
