<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Obciaz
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
        Me.lblObc = New System.Windows.Forms.Label()
        Me.dgvObc = New System.Windows.Forms.DataGridView()
        Me.grbZaklad = New System.Windows.Forms.GroupBox()
        Me.cmbPodpora = New System.Windows.Forms.ComboBox()
        Me.lblZ = New System.Windows.Forms.Label()
        Me.txbZ = New System.Windows.Forms.TextBox()
        Me.btnZaklad = New System.Windows.Forms.Button()
        Me.lblZaklady = New System.Windows.Forms.Label()
        Me.grbWzmoc = New System.Windows.Forms.GroupBox()
        Me.cmbPrzeslo = New System.Windows.Forms.ComboBox()
        Me.btnWzmoc = New System.Windows.Forms.Button()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        CType(Me.dgvObc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbZaklad.SuspendLayout()
        Me.grbWzmoc.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblObc
        '
        Me.lblObc.AutoSize = True
        Me.lblObc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObc.ForeColor = System.Drawing.Color.Blue
        Me.lblObc.Location = New System.Drawing.Point(12, 12)
        Me.lblObc.Name = "lblObc"
        Me.lblObc.Size = New System.Drawing.Size(60, 23)
        Me.lblObc.TabIndex = 0
        '
        'dgvObc
        '
        Me.dgvObc.AllowUserToAddRows = False
        Me.dgvObc.AllowUserToDeleteRows = False
        Me.dgvObc.ColumnCount = 5
        Me.dgvObc.Location = New System.Drawing.Point(12, 40)
        Me.dgvObc.Name = "dgvObc"
        Me.dgvObc.RowCount = 8
        Me.dgvObc.Size = New System.Drawing.Size(600, 250)
        Me.dgvObc.TabIndex = 1
        '
        'grbZaklad
        '
        Me.grbZaklad.Controls.Add(Me.cmbPodpora)
        Me.grbZaklad.Controls.Add(Me.lblZ)
        Me.grbZaklad.Controls.Add(Me.txbZ)
        Me.grbZaklad.Controls.Add(Me.btnZaklad)
        Me.grbZaklad.Controls.Add(Me.lblZaklady)
        Me.grbZaklad.ForeColor = System.Drawing.Color.Blue
        Me.grbZaklad.Location = New System.Drawing.Point(12, 300)
        Me.grbZaklad.Name = "grbZaklad"
        Me.grbZaklad.Size = New System.Drawing.Size(390, 110)
        Me.grbZaklad.TabIndex = 2
        Me.grbZaklad.TabStop = False
        '
        'cmbPodpora
        '
        Me.cmbPodpora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPodpora.Location = New System.Drawing.Point(10, 25)
        Me.cmbPodpora.Name = "cmbPodpora"
        Me.cmbPodpora.Size = New System.Drawing.Size(60, 24)
        Me.cmbPodpora.TabIndex = 0
        '
        'lblZ
        '
        Me.lblZ.AutoSize = True
        Me.lblZ.Location = New System.Drawing.Point(80, 28)
        Me.lblZ.Name = "lblZ"
        Me.lblZ.Text = "Z [mm]"
        '
        'txbZ
        '
        Me.txbZ.Location = New System.Drawing.Point(140, 25)
        Me.txbZ.Name = "txbZ"
        Me.txbZ.Size = New System.Drawing.Size(60, 22)
        Me.txbZ.TabIndex = 1
        '
        'btnZaklad
        '
        Me.btnZaklad.Location = New System.Drawing.Point(210, 22)
        Me.btnZaklad.Name = "btnZaklad"
        Me.btnZaklad.Size = New System.Drawing.Size(170, 30)
        Me.btnZaklad.TabIndex = 2
        Me.btnZaklad.UseVisualStyleBackColor = True
        '
        'lblZaklady
        '
        Me.lblZaklady.AutoSize = True
        Me.lblZaklady.Location = New System.Drawing.Point(10, 65)
        Me.lblZaklady.Name = "lblZaklady"
        '
        'grbWzmoc
        '
        Me.grbWzmoc.Controls.Add(Me.cmbPrzeslo)
        Me.grbWzmoc.Controls.Add(Me.btnWzmoc)
        Me.grbWzmoc.ForeColor = System.Drawing.Color.Blue
        Me.grbWzmoc.Location = New System.Drawing.Point(412, 300)
        Me.grbWzmoc.Name = "grbWzmoc"
        Me.grbWzmoc.Size = New System.Drawing.Size(200, 110)
        Me.grbWzmoc.TabIndex = 3
        Me.grbWzmoc.TabStop = False
        '
        'cmbPrzeslo
        '
        Me.cmbPrzeslo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrzeslo.Location = New System.Drawing.Point(10, 25)
        Me.cmbPrzeslo.Name = "cmbPrzeslo"
        Me.cmbPrzeslo.Size = New System.Drawing.Size(60, 24)
        Me.cmbPrzeslo.TabIndex = 0
        '
        'btnWzmoc
        '
        Me.btnWzmoc.Location = New System.Drawing.Point(10, 60)
        Me.btnWzmoc.Name = "btnWzmoc"
        Me.btnWzmoc.Size = New System.Drawing.Size(180, 30)
        Me.btnWzmoc.TabIndex = 1
        Me.btnWzmoc.UseVisualStyleBackColor = True
        '
        'btnWroc
        '
        Me.btnWroc.Location = New System.Drawing.Point(12, 425)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(112, 36)
        Me.btnWroc.TabIndex = 4
        Me.btnWroc.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(500, 425)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(112, 36)
        Me.btnDalej.TabIndex = 5
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'MILAVAN_Obciaz
        '
        Me.ClientSize = New System.Drawing.Size(626, 475)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblObc)
        Me.Controls.Add(Me.dgvObc)
        Me.Controls.Add(Me.grbZaklad)
        Me.Controls.Add(Me.grbWzmoc)
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.btnDalej)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MILAVAN_Obciaz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.dgvObc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbZaklad.ResumeLayout(False)
        Me.grbZaklad.PerformLayout()
        Me.grbWzmoc.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblObc As System.Windows.Forms.Label
    Friend WithEvents dgvObc As System.Windows.Forms.DataGridView
    Friend WithEvents grbZaklad As System.Windows.Forms.GroupBox
    Friend WithEvents cmbPodpora As System.Windows.Forms.ComboBox
    Friend WithEvents lblZ As System.Windows.Forms.Label
    Friend WithEvents txbZ As System.Windows.Forms.TextBox
    Friend WithEvents btnZaklad As System.Windows.Forms.Button
    Friend WithEvents lblZaklady As System.Windows.Forms.Label
    Friend WithEvents grbWzmoc As System.Windows.Forms.GroupBox
    Friend WithEvents cmbPrzeslo As System.Windows.Forms.ComboBox
    Friend WithEvents btnWzmoc As System.Windows.Forms.Button
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button

End Class
