<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_logo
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
        Me.rbtLogo0 = New System.Windows.Forms.RadioButton()
        Me.rbtLogo1 = New System.Windows.Forms.RadioButton()
        Me.rbtLogo2 = New System.Windows.Forms.RadioButton()
        Me.rbtLogo3 = New System.Windows.Forms.RadioButton()
        Me.rbtLogo4 = New System.Windows.Forms.RadioButton()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'rbtLogo0
        '
        Me.rbtLogo0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtLogo0.ForeColor = System.Drawing.Color.Blue
        Me.rbtLogo0.Location = New System.Drawing.Point(30, 15)
        Me.rbtLogo0.Name = "rbtLogo0"
        Me.rbtLogo0.Size = New System.Drawing.Size(200, 28)
        Me.rbtLogo0.TabIndex = 0
        Me.rbtLogo0.TabStop = True
        Me.rbtLogo0.Text = "Polski"
        Me.rbtLogo0.UseVisualStyleBackColor = True
        '
        'rbtLogo1
        '
        Me.rbtLogo1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtLogo1.ForeColor = System.Drawing.Color.Blue
        Me.rbtLogo1.Location = New System.Drawing.Point(30, 47)
        Me.rbtLogo1.Name = "rbtLogo1"
        Me.rbtLogo1.Size = New System.Drawing.Size(200, 28)
        Me.rbtLogo1.TabIndex = 1
        Me.rbtLogo1.TabStop = True
        Me.rbtLogo1.Text = "English"
        Me.rbtLogo1.UseVisualStyleBackColor = True
        '
        'rbtLogo2
        '
        Me.rbtLogo2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtLogo2.ForeColor = System.Drawing.Color.Blue
        Me.rbtLogo2.Location = New System.Drawing.Point(30, 79)
        Me.rbtLogo2.Name = "rbtLogo2"
        Me.rbtLogo2.Size = New System.Drawing.Size(200, 28)
        Me.rbtLogo2.TabIndex = 2
        Me.rbtLogo2.TabStop = True
        Me.rbtLogo2.Text = "Русский"
        Me.rbtLogo2.UseVisualStyleBackColor = True
        '
        'rbtLogo3
        '
        Me.rbtLogo3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtLogo3.ForeColor = System.Drawing.Color.Blue
        Me.rbtLogo3.Location = New System.Drawing.Point(30, 111)
        Me.rbtLogo3.Name = "rbtLogo3"
        Me.rbtLogo3.Size = New System.Drawing.Size(200, 28)
        Me.rbtLogo3.TabIndex = 3
        Me.rbtLogo3.TabStop = True
        Me.rbtLogo3.Text = "Magyar"
        Me.rbtLogo3.UseVisualStyleBackColor = True
        '
        'rbtLogo4
        '
        Me.rbtLogo4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtLogo4.ForeColor = System.Drawing.Color.Blue
        Me.rbtLogo4.Location = New System.Drawing.Point(30, 143)
        Me.rbtLogo4.Name = "rbtLogo4"
        Me.rbtLogo4.Size = New System.Drawing.Size(200, 28)
        Me.rbtLogo4.TabIndex = 4
        Me.rbtLogo4.TabStop = True
        Me.rbtLogo4.Text = "Čeština"
        Me.rbtLogo4.UseVisualStyleBackColor = True
        '
        'btnWroc
        '
        Me.btnWroc.Location = New System.Drawing.Point(12, 185)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(107, 36)
        Me.btnWroc.TabIndex = 6
        Me.btnWroc.Text = "Wróć"
        Me.btnWroc.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(181, 185)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(107, 36)
        Me.btnDalej.TabIndex = 5
        Me.btnDalej.Text = "Dalej"
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'MILAVAN_logo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(300, 233)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbtLogo0)
        Me.Controls.Add(Me.rbtLogo1)
        Me.Controls.Add(Me.rbtLogo2)
        Me.Controls.Add(Me.rbtLogo3)
        Me.Controls.Add(Me.rbtLogo4)
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.btnDalej)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MILAVAN_logo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MILAVAN_logo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbtLogo0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLogo1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLogo2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLogo3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLogo4 As System.Windows.Forms.RadioButton
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button
End Class
