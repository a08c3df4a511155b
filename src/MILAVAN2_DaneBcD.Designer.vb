<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN2_DanebcD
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MILAVAN2_DanebcD))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtNegatyw = New System.Windows.Forms.RadioButton()
        Me.rbtPozytyw = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.frmGamma = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rbt135 = New System.Windows.Forms.RadioButton()
        Me.rbt115 = New System.Windows.Forms.RadioButton()
        Me.rbt110 = New System.Windows.Forms.RadioButton()
        Me.chkCiezWl = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txbB = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbtS320 = New System.Windows.Forms.RadioButton()
        Me.rbtS280 = New System.Windows.Forms.RadioButton()
        Me.rbtS350 = New System.Windows.Forms.RadioButton()
        Me.rbtS250 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.imlPrzyciski = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.frmGamma.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(12, 340)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 36)
        Me.btnExit.TabIndex = 33
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Location = New System.Drawing.Point(12, 148)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(591, 62)
        Me.Panel3.TabIndex = 32
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Controls.Add(Me.rbtNegatyw)
        Me.GroupBox3.Controls.Add(Me.rbtPozytyw)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(-2, -2)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox3.Size = New System.Drawing.Size(582, 55)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'rbtNegatyw
        '
        Me.rbtNegatyw.AutoSize = True
        Me.rbtNegatyw.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtNegatyw.Location = New System.Drawing.Point(422, 21)
        Me.rbtNegatyw.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbtNegatyw.Name = "rbtNegatyw"
        Me.rbtNegatyw.Size = New System.Drawing.Size(111, 23)
        Me.rbtNegatyw.TabIndex = 4
        Me.rbtNegatyw.TabStop = True
        Me.rbtNegatyw.Text = "NEGATYW"
        Me.rbtNegatyw.UseVisualStyleBackColor = True
        '
        'rbtPozytyw
        '
        Me.rbtPozytyw.AutoSize = True
        Me.rbtPozytyw.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtPozytyw.Location = New System.Drawing.Point(246, 21)
        Me.rbtPozytyw.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbtPozytyw.Name = "rbtPozytyw"
        Me.rbtPozytyw.Size = New System.Drawing.Size(110, 23)
        Me.rbtPozytyw.TabIndex = 3
        Me.rbtPozytyw.TabStop = True
        Me.rbtPozytyw.Text = "POZYTYW"
        Me.rbtPozytyw.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(62, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 24)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Układ blachy"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(6, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 40)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "3."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Location = New System.Drawing.Point(12, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(591, 59)
        Me.Panel2.TabIndex = 31
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Location = New System.Drawing.Point(-2, -2)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox5.Size = New System.Drawing.Size(581, 64)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox2)
        Me.GroupBox6.Location = New System.Drawing.Point(-2, -2)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox6.Size = New System.Drawing.Size(579, 64)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.frmGamma)
        Me.GroupBox2.Controls.Add(Me.chkCiezWl)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(-2, -2)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(579, 64)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'frmGamma
        '
        Me.frmGamma.Controls.Add(Me.Label8)
        Me.frmGamma.Controls.Add(Me.rbt135)
        Me.frmGamma.Controls.Add(Me.rbt115)
        Me.frmGamma.Controls.Add(Me.rbt110)
        Me.frmGamma.Location = New System.Drawing.Point(299, 9)
        Me.frmGamma.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.frmGamma.Name = "frmGamma"
        Me.frmGamma.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.frmGamma.Size = New System.Drawing.Size(282, 43)
        Me.frmGamma.TabIndex = 5
        Me.frmGamma.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label8.Location = New System.Drawing.Point(-14, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 46)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "g ="
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbt135
        '
        Me.rbt135.AutoSize = True
        Me.rbt135.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt135.Location = New System.Drawing.Point(210, 15)
        Me.rbt135.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbt135.Name = "rbt135"
        Me.rbt135.Size = New System.Drawing.Size(62, 23)
        Me.rbt135.TabIndex = 6
        Me.rbt135.TabStop = True
        Me.rbt135.Text = "1.35"
        Me.rbt135.UseVisualStyleBackColor = True
        '
        'rbt115
        '
        Me.rbt115.AutoSize = True
        Me.rbt115.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt115.Location = New System.Drawing.Point(131, 15)
        Me.rbt115.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbt115.Name = "rbt115"
        Me.rbt115.Size = New System.Drawing.Size(62, 23)
        Me.rbt115.TabIndex = 5
        Me.rbt115.TabStop = True
        Me.rbt115.Text = "1.15"
        Me.rbt115.UseVisualStyleBackColor = True
        '
        'rbt110
        '
        Me.rbt110.AutoSize = True
        Me.rbt110.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt110.Location = New System.Drawing.Point(54, 13)
        Me.rbt110.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbt110.Name = "rbt110"
        Me.rbt110.Size = New System.Drawing.Size(62, 23)
        Me.rbt110.TabIndex = 4
        Me.rbt110.TabStop = True
        Me.rbt110.Text = "1.10"
        Me.rbt110.UseVisualStyleBackColor = True
        '
        'chkCiezWl
        '
        Me.chkCiezWl.AutoSize = True
        Me.chkCiezWl.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkCiezWl.Location = New System.Drawing.Point(66, 21)
        Me.chkCiezWl.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkCiezWl.Name = "chkCiezWl"
        Me.chkCiezWl.Size = New System.Drawing.Size(183, 28)
        Me.chkCiezWl.TabIndex = 2
        Me.chkCiezWl.Text = "Dodaj ciężar blachy"
        Me.chkCiezWl.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(6, 9)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 40)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "2."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(591, 59)
        Me.Panel1.TabIndex = 30
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txbB)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(-2, -2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(581, 64)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(462, 23)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 24)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "mm"
        '
        'txbB
        '
        Me.txbB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbB.Location = New System.Drawing.Point(380, 19)
        Me.txbB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbB.Name = "txbB"
        Me.txbB.Size = New System.Drawing.Size(63, 30)
        Me.txbB.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(35, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(314, 35)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Szerokość podpory wewnętrznej"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1."
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Location = New System.Drawing.Point(12, 219)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(591, 55)
        Me.Panel4.TabIndex = 29
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.rbtS320)
        Me.GroupBox4.Controls.Add(Me.rbtS280)
        Me.GroupBox4.Controls.Add(Me.rbtS350)
        Me.GroupBox4.Controls.Add(Me.rbtS250)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(-2, -2)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox4.Size = New System.Drawing.Size(582, 51)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(62, 17)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 24)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Stal"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbtS320
        '
        Me.rbtS320.AutoSize = True
        Me.rbtS320.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtS320.Location = New System.Drawing.Point(246, 17)
        Me.rbtS320.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbtS320.Name = "rbtS320"
        Me.rbtS320.Size = New System.Drawing.Size(73, 28)
        Me.rbtS320.TabIndex = 10
        Me.rbtS320.TabStop = True
        Me.rbtS320.Text = "S320"
        Me.rbtS320.UseVisualStyleBackColor = True
        '
        'rbtS280
        '
        Me.rbtS280.AutoSize = True
        Me.rbtS280.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtS280.Location = New System.Drawing.Point(92, 17)
        Me.rbtS280.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbtS280.Name = "rbtS280"
        Me.rbtS280.Size = New System.Drawing.Size(73, 28)
        Me.rbtS280.TabIndex = 9
        Me.rbtS280.TabStop = True
        Me.rbtS280.Text = "S280"
        Me.rbtS280.UseVisualStyleBackColor = True
        Me.rbtS280.Visible = False
        '
        'rbtS350
        '
        Me.rbtS350.AutoSize = True
        Me.rbtS350.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtS350.Location = New System.Drawing.Point(427, 17)
        Me.rbtS350.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbtS350.Name = "rbtS350"
        Me.rbtS350.Size = New System.Drawing.Size(73, 28)
        Me.rbtS350.TabIndex = 8
        Me.rbtS350.TabStop = True
        Me.rbtS350.Text = "S350"
        Me.rbtS350.UseVisualStyleBackColor = True
        '
        'rbtS250
        '
        Me.rbtS250.AutoSize = True
        Me.rbtS250.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtS250.Location = New System.Drawing.Point(169, 17)
        Me.rbtS250.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbtS250.Name = "rbtS250"
        Me.rbtS250.Size = New System.Drawing.Size(73, 28)
        Me.rbtS250.TabIndex = 7
        Me.rbtS250.TabStop = True
        Me.rbtS250.Text = "S250"
        Me.rbtS250.UseVisualStyleBackColor = True
        Me.rbtS250.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(6, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 40)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "4."
        '
        'btnWroc
        '
        Me.btnWroc.Image = CType(resources.GetObject("btnWroc.Image"), System.Drawing.Image)
        Me.btnWroc.Location = New System.Drawing.Point(12, 289)
        Me.btnWroc.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(107, 36)
        Me.btnWroc.TabIndex = 28
        Me.btnWroc.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(487, 331)
        Me.btnDalej.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(107, 36)
        Me.btnDalej.TabIndex = 27
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'imlPrzyciski
        '
        Me.imlPrzyciski.ImageStream = CType(resources.GetObject("imlPrzyciski.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPrzyciski.TransparentColor = System.Drawing.Color.Transparent
        Me.imlPrzyciski.Images.SetKeyName(0, "dalej.bmp")
        Me.imlPrzyciski.Images.SetKeyName(1, "Contin1n.bmp")
        Me.imlPrzyciski.Images.SetKeyName(2, "dalej_r.bmp")
        Me.imlPrzyciski.Images.SetKeyName(3, "tovabb.bmp")
        Me.imlPrzyciski.Images.SetKeyName(4, "dale.bmp")
        Me.imlPrzyciski.Images.SetKeyName(5, "zamknij.bmp")
        Me.imlPrzyciski.Images.SetKeyName(6, "zamkn_exit.bmp")
        Me.imlPrzyciski.Images.SetKeyName(7, "zamknij_r.bmp")
        Me.imlPrzyciski.Images.SetKeyName(8, "kilep.bmp")
        Me.imlPrzyciski.Images.SetKeyName(9, "konec.bmp")
        '
        'MILAVAN2_DanebcD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(617, 397)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.btnDalej)
        Me.Name = "MILAVAN2_DanebcD"
        Me.ShowIcon = False
        Me.Text = "MILAVAN2_DanebcD"
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.frmGamma.ResumeLayout(False)
        Me.frmGamma.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtNegatyw As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPozytyw As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents frmGamma As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbt135 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt115 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt110 As System.Windows.Forms.RadioButton
    Friend WithEvents chkCiezWl As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txbB As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtS320 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtS280 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtS350 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtS250 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button
    Friend WithEvents imlPrzyciski As System.Windows.Forms.ImageList
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
