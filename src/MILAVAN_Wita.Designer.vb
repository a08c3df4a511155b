<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Wita
    Inherits System.Windows.Forms.Form

    'Formularz przesłania metodę dispose, aby wyczyścić listę składników.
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

    'Wymagane dla projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając projektanta formularzy systemu Windows. 
    'Nie należy go modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MILAVAN_Wita))
        Me.pctLogo = New System.Windows.Forms.PictureBox()
        Me.imlLogo = New System.Windows.Forms.ImageList(Me.components)
        Me.btnPL = New System.Windows.Forms.Button()
        Me.btnGB = New System.Windows.Forms.Button()
        Me.btnRU = New System.Windows.Forms.Button()
        Me.btnHU = New System.Windows.Forms.Button()
        Me.btnCZ = New System.Windows.Forms.Button()
        Me.lblTytul1 = New System.Windows.Forms.Label()
        Me.lblTytul2 = New System.Windows.Forms.Label()
        Me.lblTytul3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbt2a = New System.Windows.Forms.RadioButton()
        Me.rbt2 = New System.Windows.Forms.RadioButton()
        Me.rbt1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbt4 = New System.Windows.Forms.RadioButton()
        Me.rbt3 = New System.Windows.Forms.RadioButton()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.imlPrzyciski = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.pctLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pctLogo
        '
        Me.pctLogo.BackColor = System.Drawing.Color.Transparent
        Me.pctLogo.Location = New System.Drawing.Point(417, 21)
        Me.pctLogo.Name = "pctLogo"
        Me.pctLogo.Size = New System.Drawing.Size(324, 75)
        Me.pctLogo.TabIndex = 0
        Me.pctLogo.TabStop = False
        '
        'imlLogo
        '
        Me.imlLogo.ImageStream = CType(resources.GetObject("imlLogo.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlLogo.TransparentColor = System.Drawing.Color.Transparent
        Me.imlLogo.Images.SetKeyName(0, "logo_tapeta_pl.gif")
        Me.imlLogo.Images.SetKeyName(1, "logo_tapeta_pl.bmp")
        Me.imlLogo.Images.SetKeyName(2, "logo_tapeta_pl.bmp")
        Me.imlLogo.Images.SetKeyName(3, "logo_tapeta_uk.bmp")
        Me.imlLogo.Images.SetKeyName(4, "logo_tapeta_hu.bmp")
        Me.imlLogo.Images.SetKeyName(5, "logo_tapeta_cz.bmp")
        '
        'btnPL
        '
        Me.btnPL.BackColor = System.Drawing.Color.White
        Me.btnPL.Image = CType(resources.GetObject("btnPL.Image"), System.Drawing.Image)
        Me.btnPL.Location = New System.Drawing.Point(731, 165)
        Me.btnPL.Name = "btnPL"
        Me.btnPL.Size = New System.Drawing.Size(65, 50)
        Me.btnPL.TabIndex = 1
        Me.btnPL.UseVisualStyleBackColor = False
        '
        'btnGB
        '
        Me.btnGB.Image = CType(resources.GetObject("btnGB.Image"), System.Drawing.Image)
        Me.btnGB.Location = New System.Drawing.Point(731, 221)
        Me.btnGB.Name = "btnGB"
        Me.btnGB.Size = New System.Drawing.Size(65, 50)
        Me.btnGB.TabIndex = 2
        Me.btnGB.UseVisualStyleBackColor = True
        '
        'btnRU
        '
        Me.btnRU.Image = CType(resources.GetObject("btnRU.Image"), System.Drawing.Image)
        Me.btnRU.Location = New System.Drawing.Point(731, 277)
        Me.btnRU.Name = "btnRU"
        Me.btnRU.Size = New System.Drawing.Size(65, 50)
        Me.btnRU.TabIndex = 3
        Me.btnRU.UseVisualStyleBackColor = True
        '
        'btnHU
        '
        Me.btnHU.Image = CType(resources.GetObject("btnHU.Image"), System.Drawing.Image)
        Me.btnHU.Location = New System.Drawing.Point(731, 333)
        Me.btnHU.Name = "btnHU"
        Me.btnHU.Size = New System.Drawing.Size(65, 50)
        Me.btnHU.TabIndex = 4
        Me.btnHU.UseVisualStyleBackColor = True
        '
        'btnCZ
        '
        Me.btnCZ.Image = CType(resources.GetObject("btnCZ.Image"), System.Drawing.Image)
        Me.btnCZ.Location = New System.Drawing.Point(731, 389)
        Me.btnCZ.Name = "btnCZ"
        Me.btnCZ.Size = New System.Drawing.Size(65, 50)
        Me.btnCZ.TabIndex = 5
        Me.btnCZ.UseVisualStyleBackColor = True
        '
        'lblTytul1
        '
        Me.lblTytul1.AutoSize = True
        Me.lblTytul1.BackColor = System.Drawing.Color.Transparent
        Me.lblTytul1.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTytul1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTytul1.Location = New System.Drawing.Point(9, 145)
        Me.lblTytul1.Name = "lblTytul1"
        Me.lblTytul1.Size = New System.Drawing.Size(145, 46)
        Me.lblTytul1.TabIndex = 6
        Me.lblTytul1.Text = "Label1"
        '
        'lblTytul2
        '
        Me.lblTytul2.AutoSize = True
        Me.lblTytul2.BackColor = System.Drawing.Color.Transparent
        Me.lblTytul2.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTytul2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTytul2.Location = New System.Drawing.Point(9, 201)
        Me.lblTytul2.Name = "lblTytul2"
        Me.lblTytul2.Size = New System.Drawing.Size(145, 46)
        Me.lblTytul2.TabIndex = 7
        Me.lblTytul2.Text = "Label1"
        '
        'lblTytul3
        '
        Me.lblTytul3.AutoSize = True
        Me.lblTytul3.BackColor = System.Drawing.Color.Transparent
        Me.lblTytul3.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTytul3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTytul3.Location = New System.Drawing.Point(9, 257)
        Me.lblTytul3.Name = "lblTytul3"
        Me.lblTytul3.Size = New System.Drawing.Size(145, 46)
        Me.lblTytul3.TabIndex = 8
        Me.lblTytul3.Text = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.rbt2a)
        Me.GroupBox1.Controls.Add(Me.rbt2)
        Me.GroupBox1.Controls.Add(Me.rbt1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(341, 336)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(169, 95)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Blachy"
        '
        'rbt2a
        '
        Me.rbt2a.AutoSize = True
        Me.rbt2a.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt2a.ForeColor = System.Drawing.Color.Blue
        Me.rbt2a.Location = New System.Drawing.Point(86, 53)
        Me.rbt2a.Name = "rbt2a"
        Me.rbt2a.Size = New System.Drawing.Size(100, 23)
        Me.rbt2a.TabIndex = 2
        Me.rbt2a.TabStop = True
        Me.rbt2a.Text = "Podwojne"
        Me.rbt2a.UseVisualStyleBackColor = True
        Me.rbt2a.Visible = False
        '
        'rbt2
        '
        Me.rbt2.AutoSize = True
        Me.rbt2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt2.ForeColor = System.Drawing.Color.Blue
        Me.rbt2.Location = New System.Drawing.Point(6, 62)
        Me.rbt2.Name = "rbt2"
        Me.rbt2.Size = New System.Drawing.Size(80, 23)
        Me.rbt2.TabIndex = 1
        Me.rbt2.TabStop = True
        Me.rbt2.Text = "Perfor."
        Me.rbt2.UseVisualStyleBackColor = True
        '
        'rbt1
        '
        Me.rbt1.AutoSize = True
        Me.rbt1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt1.ForeColor = System.Drawing.Color.Blue
        Me.rbt1.Location = New System.Drawing.Point(6, 36)
        Me.rbt1.Name = "rbt1"
        Me.rbt1.Size = New System.Drawing.Size(79, 23)
        Me.rbt1.TabIndex = 0
        Me.rbt1.TabStop = True
        Me.rbt1.Text = "Zwykłe"
        Me.rbt1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.rbt4)
        Me.GroupBox2.Controls.Add(Me.rbt3)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(527, 336)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(188, 95)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Zadanie"
        '
        'rbt4
        '
        Me.rbt4.AutoSize = True
        Me.rbt4.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt4.Location = New System.Drawing.Point(6, 66)
        Me.rbt4.Name = "rbt4"
        Me.rbt4.Size = New System.Drawing.Size(105, 23)
        Me.rbt4.TabIndex = 3
        Me.rbt4.TabStop = True
        Me.rbt4.Text = "Nietypowe"
        Me.rbt4.UseVisualStyleBackColor = True
        '
        'rbt3
        '
        Me.rbt3.AutoSize = True
        Me.rbt3.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbt3.Location = New System.Drawing.Point(6, 39)
        Me.rbt3.Name = "rbt3"
        Me.rbt3.Size = New System.Drawing.Size(85, 23)
        Me.rbt3.TabIndex = 2
        Me.rbt3.TabStop = True
        Me.rbt3.Text = "Typowe"
        Me.rbt3.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(684, 462)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(112, 36)
        Me.btnDalej.TabIndex = 11
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(8, 463)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(112, 36)
        Me.btnExit.TabIndex = 12
        Me.btnExit.UseVisualStyleBackColor = True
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
        'MILAVAN_Wita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(836, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPL)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDalej)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblTytul3)
        Me.Controls.Add(Me.lblTytul2)
        Me.Controls.Add(Me.lblTytul1)
        Me.Controls.Add(Me.btnCZ)
        Me.Controls.Add(Me.btnHU)
        Me.Controls.Add(Me.btnRU)
        Me.Controls.Add(Me.btnGB)
        Me.Controls.Add(Me.pctLogo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MILAVAN_Wita"
        Me.Text = "   "
        CType(Me.pctLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pctLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imlLogo As System.Windows.Forms.ImageList
    Friend WithEvents btnPL As System.Windows.Forms.Button
    Friend WithEvents btnGB As System.Windows.Forms.Button
    Friend WithEvents btnRU As System.Windows.Forms.Button
    Friend WithEvents btnHU As System.Windows.Forms.Button
    Friend WithEvents btnCZ As System.Windows.Forms.Button
    Friend WithEvents lblTytul1 As System.Windows.Forms.Label
    Friend WithEvents lblTytul2 As System.Windows.Forms.Label
    Friend WithEvents lblTytul3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt3 As System.Windows.Forms.RadioButton
    Friend WithEvents btnDalej As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents imlPrzyciski As System.Windows.Forms.ImageList
    Friend WithEvents rbt2a As System.Windows.Forms.RadioButton

End Class
