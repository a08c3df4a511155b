<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Koment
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
        Me.lblNagl4 = New System.Windows.Forms.Label()
        Me.txbNagl4 = New System.Windows.Forms.TextBox()
        Me.lblNagl6 = New System.Windows.Forms.Label()
        Me.txbNagl6 = New System.Windows.Forms.TextBox()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblNagl4
        '
        Me.lblNagl4.AutoSize = True
        Me.lblNagl4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNagl4.ForeColor = System.Drawing.Color.Blue
        Me.lblNagl4.Location = New System.Drawing.Point(12, 15)
        Me.lblNagl4.Name = "lblNagl4"
        Me.lblNagl4.Size = New System.Drawing.Size(87, 23)
        Me.lblNagl4.TabIndex = 0
        Me.lblNagl4.Text = "Nagłówek 1"
        '
        'txbNagl4
        '
        Me.txbNagl4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbNagl4.Location = New System.Drawing.Point(12, 42)
        Me.txbNagl4.Name = "txbNagl4"
        Me.txbNagl4.Size = New System.Drawing.Size(456, 30)
        Me.txbNagl4.TabIndex = 1
        '
        'lblNagl6
        '
        Me.lblNagl6.AutoSize = True
        Me.lblNagl6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNagl6.ForeColor = System.Drawing.Color.Blue
        Me.lblNagl6.Location = New System.Drawing.Point(12, 85)
        Me.lblNagl6.Name = "lblNagl6"
        Me.lblNagl6.Size = New System.Drawing.Size(87, 23)
        Me.lblNagl6.TabIndex = 2
        Me.lblNagl6.Text = "Nagłówek 2"
        '
        'txbNagl6
        '
        Me.txbNagl6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbNagl6.Location = New System.Drawing.Point(12, 112)
        Me.txbNagl6.Name = "txbNagl6"
        Me.txbNagl6.Size = New System.Drawing.Size(456, 30)
        Me.txbNagl6.TabIndex = 3
        '
        'btnWroc
        '
        Me.btnWroc.Location = New System.Drawing.Point(12, 160)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(107, 36)
        Me.btnWroc.TabIndex = 5
        Me.btnWroc.Text = "Wróć"
        Me.btnWroc.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(361, 160)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(107, 36)
        Me.btnDalej.TabIndex = 4
        Me.btnDalej.Text = "Dalej"
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'MILAVAN_Koment
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(480, 208)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNagl4)
        Me.Controls.Add(Me.txbNagl4)
        Me.Controls.Add(Me.lblNagl6)
        Me.Controls.Add(Me.txbNagl6)
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.btnDalej)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MILAVAN_Koment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MILAVAN_Koment"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNagl4 As System.Windows.Forms.Label
    Friend WithEvents txbNagl4 As System.Windows.Forms.TextBox
    Friend WithEvents lblNagl6 As System.Windows.Forms.Label
    Friend WithEvents txbNagl6 As System.Windows.Forms.TextBox
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button
End Class
