<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Dane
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
        Me.grbSchemat = New System.Windows.Forms.GroupBox()
        Me.rbtKod0 = New System.Windows.Forms.RadioButton()
        Me.rbtKod1 = New System.Windows.Forms.RadioButton()
        Me.rbtKod2 = New System.Windows.Forms.RadioButton()
        Me.rbtKod3 = New System.Windows.Forms.RadioButton()
        Me.rbtKod4 = New System.Windows.Forms.RadioButton()
        Me.rbtKod5 = New System.Windows.Forms.RadioButton()
        Me.lblLiczba = New System.Windows.Forms.Label()
        Me.cmbLiczba = New System.Windows.Forms.ComboBox()
        Me.lblL = New System.Windows.Forms.Label()
        Me.txbL = New System.Windows.Forms.TextBox()
        Me.lblObcCh = New System.Windows.Forms.Label()
        Me.txbObcCh = New System.Windows.Forms.TextBox()
        Me.lblObcOb = New System.Windows.Forms.Label()
        Me.txbObcOb = New System.Windows.Forms.TextBox()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.grbSchemat.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbSchemat
        '
        Me.grbSchemat.Controls.Add(Me.rbtKod0)
        Me.grbSchemat.Controls.Add(Me.rbtKod1)
        Me.grbSchemat.Controls.Add(Me.rbtKod2)
        Me.grbSchemat.Controls.Add(Me.rbtKod3)
        Me.grbSchemat.Controls.Add(Me.rbtKod4)
        Me.grbSchemat.Controls.Add(Me.rbtKod5)
        Me.grbSchemat.ForeColor = System.Drawing.Color.Blue
        Me.grbSchemat.Location = New System.Drawing.Point(12, 12)
        Me.grbSchemat.Name = "grbSchemat"
        Me.grbSchemat.Size = New System.Drawing.Size(420, 200)
        Me.grbSchemat.TabIndex = 0
        Me.grbSchemat.TabStop = False
        '
        'rbtKod0
        '
        Me.rbtKod0.AutoSize = True
        Me.rbtKod0.Location = New System.Drawing.Point(12, 25)
        Me.rbtKod0.Name = "rbtKod0"
        Me.rbtKod0.TabIndex = 0
        Me.rbtKod0.UseVisualStyleBackColor = True
        '
        'rbtKod1
        '
        Me.rbtKod1.AutoSize = True
        Me.rbtKod1.Location = New System.Drawing.Point(12, 53)
        Me.rbtKod1.Name = "rbtKod1"
        Me.rbtKod1.TabIndex = 1
        Me.rbtKod1.UseVisualStyleBackColor = True
        '
        'rbtKod2
        '
        Me.rbtKod2.AutoSize = True
        Me.rbtKod2.Location = New System.Drawing.Point(12, 81)
        Me.rbtKod2.Name = "rbtKod2"
        Me.rbtKod2.TabIndex = 2
        Me.rbtKod2.UseVisualStyleBackColor = True
        '
        'rbtKod3
        '
        Me.rbtKod3.AutoSize = True
        Me.rbtKod3.Location = New System.Drawing.Point(12, 109)
        Me.rbtKod3.Name = "rbtKod3"
        Me.rbtKod3.TabIndex = 3
        Me.rbtKod3.UseVisualStyleBackColor = True
        '
        'rbtKod4
        '
        Me.rbtKod4.AutoSize = True
        Me.rbtKod4.Location = New System.Drawing.Point(12, 137)
        Me.rbtKod4.Name = "rbtKod4"
        Me.rbtKod4.TabIndex = 4
        Me.rbtKod4.UseVisualStyleBackColor = True
        '
        'rbtKod5
        '
        Me.rbtKod5.AutoSize = True
        Me.rbtKod5.Location = New System.Drawing.Point(12, 165)
        Me.rbtKod5.Name = "rbtKod5"
        Me.rbtKod5.TabIndex = 5
        Me.rbtKod5.UseVisualStyleBackColor = True
        '
        'lblLiczba
        '
        Me.lblLiczba.AutoSize = True
        Me.lblLiczba.ForeColor = System.Drawing.Color.Blue
        Me.lblLiczba.Location = New System.Drawing.Point(12, 228)
        Me.lblLiczba.Name = "lblLiczba"
        '
        'cmbLiczba
        '
        Me.cmbLiczba.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLiczba.Location = New System.Drawing.Point(332, 225)
        Me.cmbLiczba.Name = "cmbLiczba"
        Me.cmbLiczba.Size = New System.Drawing.Size(100, 22)
        Me.cmbLiczba.TabIndex = 1
        '
        'lblL
        '
        Me.lblL.AutoSize = True
        Me.lblL.ForeColor = System.Drawing.Color.Blue
        Me.lblL.Location = New System.Drawing.Point(12, 260)
        Me.lblL.Name = "lblL"
        '
        'txbL
        '
        Me.txbL.Location = New System.Drawing.Point(332, 257)
        Me.txbL.Name = "txbL"
        Me.txbL.Size = New System.Drawing.Size(100, 22)
        Me.txbL.TabIndex = 2
        '
        'lblObcCh
        '
        Me.lblObcCh.AutoSize = True
        Me.lblObcCh.ForeColor = System.Drawing.Color.Blue
        Me.lblObcCh.Location = New System.Drawing.Point(12, 292)
        Me.lblObcCh.Name = "lblObcCh"
        '
        'txbObcCh
        '
        Me.txbObcCh.Location = New System.Drawing.Point(332, 289)
        Me.txbObcCh.Name = "txbObcCh"
        Me.txbObcCh.Size = New System.Drawing.Size(100, 22)
        Me.txbObcCh.TabIndex = 3
        '
        'lblObcOb
        '
        Me.lblObcOb.AutoSize = True
        Me.lblObcOb.ForeColor = System.Drawing.Color.Blue
        Me.lblObcOb.Location = New System.Drawing.Point(12, 324)
        Me.lblObcOb.Name = "lblObcOb"
        '
        'txbObcOb
        '
        Me.txbObcOb.Location = New System.Drawing.Point(332, 321)
        Me.txbObcOb.Name = "txbObcOb"
        Me.txbObcOb.Size = New System.Drawing.Size(100, 22)
        Me.txbObcOb.TabIndex = 4
        '
        'btnWroc
        '
        Me.btnWroc.Location = New System.Drawing.Point(12, 363)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(112, 36)
        Me.btnWroc.TabIndex = 5
        Me.btnWroc.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(320, 363)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(112, 36)
        Me.btnDalej.TabIndex = 6
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'MILAVAN_Dane
        '
        Me.ClientSize = New System.Drawing.Size(446, 413)
        Me.ControlBox = False
        Me.Controls.Add(Me.grbSchemat)
        Me.Controls.Add(Me.lblLiczba)
        Me.Controls.Add(Me.cmbLiczba)
        Me.Controls.Add(Me.lblL)
        Me.Controls.Add(Me.txbL)
        Me.Controls.Add(Me.lblObcCh)
        Me.Controls.Add(Me.txbObcCh)
        Me.Controls.Add(Me.lblObcOb)
        Me.Controls.Add(Me.txbObcOb)
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.btnDalej)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MILAVAN_Dane"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.grbSchemat.ResumeLayout(False)
        Me.grbSchemat.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbSchemat As System.Windows.Forms.GroupBox
    Friend WithEvents rbtKod0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKod1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKod2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKod3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKod4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKod5 As System.Windows.Forms.RadioButton
    Friend WithEvents lblLiczba As System.Windows.Forms.Label
    Friend WithEvents cmbLiczba As System.Windows.Forms.ComboBox
    Friend WithEvents lblL As System.Windows.Forms.Label
    Friend WithEvents txbL As System.Windows.Forms.TextBox
    Friend WithEvents lblObcCh As System.Windows.Forms.Label
    Friend WithEvents txbObcCh As System.Windows.Forms.TextBox
    Friend WithEvents lblObcOb As System.Windows.Forms.Label
    Friend WithEvents txbObcOb As System.Windows.Forms.TextBox
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button

End Class
