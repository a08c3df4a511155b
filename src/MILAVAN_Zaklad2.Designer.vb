<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Zaklad2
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
        Me.lblPodpora = New System.Windows.Forms.Label()
        Me.cmbPodpora = New System.Windows.Forms.ComboBox()
        Me.lblNazwa = New System.Windows.Forms.Label()
        Me.txbNazwa = New System.Windows.Forms.TextBox()
        Me.lblNosnosc = New System.Windows.Forms.Label()
        Me.txbNosnosc = New System.Windows.Forms.TextBox()
        Me.grbSzkic = New System.Windows.Forms.GroupBox()
        Me.rbtDwustronny = New System.Windows.Forms.RadioButton()
        Me.rbtJednostronny = New System.Windows.Forms.RadioButton()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.grbSzkic.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPodpora
        '
        Me.lblPodpora.AutoSize = True
        Me.lblPodpora.ForeColor = System.Drawing.Color.Blue
        Me.lblPodpora.Location = New System.Drawing.Point(12, 15)
        Me.lblPodpora.Name = "lblPodpora"
        Me.lblPodpora.TabIndex = 0
        Me.lblPodpora.Text = "Podpora"
        '
        'cmbPodpora
        '
        Me.cmbPodpora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPodpora.Location = New System.Drawing.Point(361, 12)
        Me.cmbPodpora.Name = "cmbPodpora"
        Me.cmbPodpora.Size = New System.Drawing.Size(107, 30)
        Me.cmbPodpora.TabIndex = 1
        '
        'lblNazwa
        '
        Me.lblNazwa.AutoSize = True
        Me.lblNazwa.ForeColor = System.Drawing.Color.Blue
        Me.lblNazwa.Location = New System.Drawing.Point(12, 52)
        Me.lblNazwa.Name = "lblNazwa"
        Me.lblNazwa.TabIndex = 2
        Me.lblNazwa.Text = "Łącznik"
        '
        'txbNazwa
        '
        Me.txbNazwa.Location = New System.Drawing.Point(12, 78)
        Me.txbNazwa.Name = "txbNazwa"
        Me.txbNazwa.Size = New System.Drawing.Size(456, 30)
        Me.txbNazwa.TabIndex = 3
        '
        'lblNosnosc
        '
        Me.lblNosnosc.AutoSize = True
        Me.lblNosnosc.ForeColor = System.Drawing.Color.Blue
        Me.lblNosnosc.Location = New System.Drawing.Point(12, 118)
        Me.lblNosnosc.Name = "lblNosnosc"
        Me.lblNosnosc.TabIndex = 4
        Me.lblNosnosc.Text = "Nośność łącznika [kN]"
        '
        'txbNosnosc
        '
        Me.txbNosnosc.Location = New System.Drawing.Point(12, 144)
        Me.txbNosnosc.Name = "txbNosnosc"
        Me.txbNosnosc.Size = New System.Drawing.Size(107, 30)
        Me.txbNosnosc.TabIndex = 5
        '
        'grbSzkic
        '
        Me.grbSzkic.Controls.Add(Me.rbtDwustronny)
        Me.grbSzkic.Controls.Add(Me.rbtJednostronny)
        Me.grbSzkic.Location = New System.Drawing.Point(12, 184)
        Me.grbSzkic.Name = "grbSzkic"
        Me.grbSzkic.Size = New System.Drawing.Size(456, 64)
        Me.grbSzkic.TabIndex = 6
        Me.grbSzkic.TabStop = False
        Me.grbSzkic.Text = "Szkic"
        '
        'rbtDwustronny
        '
        Me.rbtDwustronny.AutoSize = True
        Me.rbtDwustronny.Checked = True
        Me.rbtDwustronny.Location = New System.Drawing.Point(15, 27)
        Me.rbtDwustronny.Name = "rbtDwustronny"
        Me.rbtDwustronny.TabIndex = 0
        Me.rbtDwustronny.TabStop = True
        Me.rbtDwustronny.Text = "dwustronny"
        '
        'rbtJednostronny
        '
        Me.rbtJednostronny.AutoSize = True
        Me.rbtJednostronny.Location = New System.Drawing.Point(240, 27)
        Me.rbtJednostronny.Name = "rbtJednostronny"
        Me.rbtJednostronny.TabIndex = 1
        Me.rbtJednostronny.Text = "jednostronny"
        '
        'btnWroc
        '
        Me.btnWroc.Location = New System.Drawing.Point(12, 262)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(107, 36)
        Me.btnWroc.TabIndex = 8
        Me.btnWroc.Text = "Wróć"
        Me.btnWroc.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(361, 262)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(107, 36)
        Me.btnDalej.TabIndex = 7
        Me.btnDalej.Text = "Dalej"
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'MILAVAN_Zaklad2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(480, 310)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblPodpora)
        Me.Controls.Add(Me.cmbPodpora)
        Me.Controls.Add(Me.lblNazwa)
        Me.Controls.Add(Me.txbNazwa)
        Me.Controls.Add(Me.lblNosnosc)
        Me.Controls.Add(Me.txbNosnosc)
        Me.Controls.Add(Me.grbSzkic)
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.btnDalej)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MILAVAN_Zaklad2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MILAVAN_Zaklad2"
        Me.grbSzkic.ResumeLayout(False)
        Me.grbSzkic.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPodpora As System.Windows.Forms.Label
    Friend WithEvents cmbPodpora As System.Windows.Forms.ComboBox
    Friend WithEvents lblNazwa As System.Windows.Forms.Label
    Friend WithEvents txbNazwa As System.Windows.Forms.TextBox
    Friend WithEvents lblNosnosc As System.Windows.Forms.Label
    Friend WithEvents txbNosnosc As System.Windows.Forms.TextBox
    Friend WithEvents grbSzkic As System.Windows.Forms.GroupBox
    Friend WithEvents rbtDwustronny As System.Windows.Forms.RadioButton
    Friend WithEvents rbtJednostronny As System.Windows.Forms.RadioButton
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button
End Class
