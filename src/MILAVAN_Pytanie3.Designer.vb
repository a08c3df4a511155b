<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Pytanie3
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.btnNie = New System.Windows.Forms.Button()
        Me.btnTak = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPytanie
        '
        Me.lblPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.Color.Blue
        Me.lblPytanie.Location = New System.Drawing.Point(12, 15)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(456, 80)
        Me.lblPytanie.TabIndex = 0
        Me.lblPytanie.Text = "(6.27)?"
        '
        'btnNie
        '
        Me.btnNie.Location = New System.Drawing.Point(12, 110)
        Me.btnNie.Name = "btnNie"
        Me.btnNie.Size = New System.Drawing.Size(107, 36)
        Me.btnNie.TabIndex = 2
        Me.btnNie.Text = "Nie"
        Me.btnNie.UseVisualStyleBackColor = True
        '
        'btnTak
        '
        Me.btnTak.Location = New System.Drawing.Point(361, 110)
        Me.btnTak.Name = "btnTak"
        Me.btnTak.Size = New System.Drawing.Size(107, 36)
        Me.btnTak.TabIndex = 1
        Me.btnTak.Text = "Tak"
        Me.btnTak.UseVisualStyleBackColor = True
        '
        'MILAVAN_Pytanie3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(480, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.btnNie)
        Me.Controls.Add(Me.btnTak)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MILAVAN_Pytanie3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MILAVAN_Pytanie3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPytanie As System.Windows.Forms.Label
    Friend WithEvents btnNie As System.Windows.Forms.Button
    Friend WithEvents btnTak As System.Windows.Forms.Button
End Class
