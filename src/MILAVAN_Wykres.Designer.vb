<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Wykres
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pctWykres = New System.Windows.Forms.PictureBox()
        Me.btnDalej = New System.Windows.Forms.Button()
        CType(Me.pctWykres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctWykres
        '
        Me.pctWykres.BackColor = System.Drawing.Color.White
        Me.pctWykres.Location = New System.Drawing.Point(10, 10)
        Me.pctWykres.Name = "pctWykres"
        Me.pctWykres.Size = New System.Drawing.Size(940, 427)
        Me.pctWykres.TabIndex = 0
        Me.pctWykres.TabStop = False
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(838, 445)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(112, 36)
        Me.btnDalej.TabIndex = 1
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'MILAVAN_Wykres
        '
        Me.ClientSize = New System.Drawing.Size(960, 490)
        Me.ControlBox = False
        Me.Controls.Add(Me.pctWykres)
        Me.Controls.Add(Me.btnDalej)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MILAVAN_Wykres"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.pctWykres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pctWykres As System.Windows.Forms.PictureBox
    Friend WithEvents btnDalej As System.Windows.Forms.Button

End Class
