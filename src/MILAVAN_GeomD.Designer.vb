<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_GeomD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MILAVAN_GeomD))
        Me.btnNewGeo = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblGrub = New System.Windows.Forms.Label()
        Me.btnOdswiez = New System.Windows.Forms.Button()
        Me.lblL8 = New System.Windows.Forms.Label()
        Me.txbL8 = New System.Windows.Forms.TextBox()
        Me.btnZmienP = New System.Windows.Forms.Button()
        Me.btnZmienL = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbL8 = New System.Windows.Forms.RadioButton()
        Me.rbL7 = New System.Windows.Forms.RadioButton()
        Me.rbL6 = New System.Windows.Forms.RadioButton()
        Me.rbL5 = New System.Windows.Forms.RadioButton()
        Me.rbL4 = New System.Windows.Forms.RadioButton()
        Me.rbL3 = New System.Windows.Forms.RadioButton()
        Me.rbL2 = New System.Windows.Forms.RadioButton()
        Me.rbL1 = New System.Windows.Forms.RadioButton()
        Me.lblL7 = New System.Windows.Forms.Label()
        Me.lblL6 = New System.Windows.Forms.Label()
        Me.lblL5 = New System.Windows.Forms.Label()
        Me.lblL4 = New System.Windows.Forms.Label()
        Me.lblL3 = New System.Windows.Forms.Label()
        Me.lblIdent = New System.Windows.Forms.Label()
        Me.lblL2 = New System.Windows.Forms.Label()
        Me.lblL1 = New System.Windows.Forms.Label()
        Me.txbL7 = New System.Windows.Forms.TextBox()
        Me.txbL6 = New System.Windows.Forms.TextBox()
        Me.txbL5 = New System.Windows.Forms.TextBox()
        Me.txbL4 = New System.Windows.Forms.TextBox()
        Me.txbL3 = New System.Windows.Forms.TextBox()
        Me.txbL2 = New System.Windows.Forms.TextBox()
        Me.txbL1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.imlPrzyciski = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNewGeo
        '
        Me.btnNewGeo.Image = CType(resources.GetObject("btnNewGeo.Image"), System.Drawing.Image)
        Me.btnNewGeo.Location = New System.Drawing.Point(1100, 0)
        Me.btnNewGeo.Name = "btnNewGeo"
        Me.btnNewGeo.Size = New System.Drawing.Size(64, 64)
        Me.btnNewGeo.TabIndex = 81
        Me.btnNewGeo.UseVisualStyleBackColor = True
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Blue
        Me.lblTotal.Location = New System.Drawing.Point(841, 9)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(62, 27)
        Me.lblTotal.TabIndex = 80
        Me.lblTotal.Text = "Total"
        '
        'lblGrub
        '
        Me.lblGrub.AutoSize = True
        Me.lblGrub.Font = New System.Drawing.Font("Arial", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblGrub.ForeColor = System.Drawing.Color.Blue
        Me.lblGrub.Location = New System.Drawing.Point(239, 9)
        Me.lblGrub.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblGrub.Name = "lblGrub"
        Me.lblGrub.Size = New System.Drawing.Size(40, 27)
        Me.lblGrub.TabIndex = 79
        Me.lblGrub.Text = "t ="
        '
        'btnOdswiez
        '
        Me.btnOdswiez.Image = CType(resources.GetObject("btnOdswiez.Image"), System.Drawing.Image)
        Me.btnOdswiez.Location = New System.Drawing.Point(1161, 0)
        Me.btnOdswiez.Name = "btnOdswiez"
        Me.btnOdswiez.Size = New System.Drawing.Size(64, 64)
        Me.btnOdswiez.TabIndex = 78
        Me.btnOdswiez.UseVisualStyleBackColor = True
        '
        'lblL8
        '
        Me.lblL8.AutoSize = True
        Me.lblL8.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL8.Location = New System.Drawing.Point(1087, 134)
        Me.lblL8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL8.Name = "lblL8"
        Me.lblL8.Size = New System.Drawing.Size(44, 24)
        Me.lblL8.TabIndex = 74
        Me.lblL8.Text = "L8 ="
        '
        'txbL8
        '
        Me.txbL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL8.Location = New System.Drawing.Point(1139, 135)
        Me.txbL8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL8.Name = "txbL8"
        Me.txbL8.Size = New System.Drawing.Size(66, 24)
        Me.txbL8.TabIndex = 73
        '
        'btnZmienP
        '
        Me.btnZmienP.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZmienP.ForeColor = System.Drawing.Color.Black
        Me.btnZmienP.Location = New System.Drawing.Point(941, 191)
        Me.btnZmienP.Name = "btnZmienP"
        Me.btnZmienP.Size = New System.Drawing.Size(262, 51)
        Me.btnZmienP.TabIndex = 72
        Me.btnZmienP.Text = "ZmieńP"
        Me.btnZmienP.UseVisualStyleBackColor = True
        '
        'btnZmienL
        '
        Me.btnZmienL.AutoEllipsis = True
        Me.btnZmienL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnZmienL.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZmienL.ForeColor = System.Drawing.Color.Black
        Me.btnZmienL.Location = New System.Drawing.Point(37, 191)
        Me.btnZmienL.Name = "btnZmienL"
        Me.btnZmienL.Size = New System.Drawing.Size(262, 51)
        Me.btnZmienL.TabIndex = 71
        Me.btnZmienL.Text = "ZmieńL"
        Me.btnZmienL.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.rbL8)
        Me.GroupBox1.Controls.Add(Me.rbL7)
        Me.GroupBox1.Controls.Add(Me.rbL6)
        Me.GroupBox1.Controls.Add(Me.rbL5)
        Me.GroupBox1.Controls.Add(Me.rbL4)
        Me.GroupBox1.Controls.Add(Me.rbL3)
        Me.GroupBox1.Controls.Add(Me.rbL2)
        Me.GroupBox1.Controls.Add(Me.rbL1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Silver
        Me.GroupBox1.Location = New System.Drawing.Point(383, 55)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(513, 55)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        '
        'rbL8
        '
        Me.rbL8.AutoSize = True
        Me.rbL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL8.ForeColor = System.Drawing.Color.Black
        Me.rbL8.Location = New System.Drawing.Point(438, 15)
        Me.rbL8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL8.Name = "rbL8"
        Me.rbL8.Size = New System.Drawing.Size(39, 24)
        Me.rbL8.TabIndex = 7
        Me.rbL8.TabStop = True
        Me.rbL8.Text = "8"
        Me.rbL8.UseVisualStyleBackColor = True
        '
        'rbL7
        '
        Me.rbL7.AutoSize = True
        Me.rbL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL7.ForeColor = System.Drawing.Color.Black
        Me.rbL7.Location = New System.Drawing.Point(380, 15)
        Me.rbL7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL7.Name = "rbL7"
        Me.rbL7.Size = New System.Drawing.Size(39, 24)
        Me.rbL7.TabIndex = 6
        Me.rbL7.TabStop = True
        Me.rbL7.Text = "7"
        Me.rbL7.UseVisualStyleBackColor = True
        '
        'rbL6
        '
        Me.rbL6.AutoSize = True
        Me.rbL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL6.ForeColor = System.Drawing.Color.Black
        Me.rbL6.Location = New System.Drawing.Point(322, 15)
        Me.rbL6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL6.Name = "rbL6"
        Me.rbL6.Size = New System.Drawing.Size(39, 24)
        Me.rbL6.TabIndex = 5
        Me.rbL6.TabStop = True
        Me.rbL6.Text = "6"
        Me.rbL6.UseVisualStyleBackColor = True
        '
        'rbL5
        '
        Me.rbL5.AutoSize = True
        Me.rbL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL5.ForeColor = System.Drawing.Color.Black
        Me.rbL5.Location = New System.Drawing.Point(264, 15)
        Me.rbL5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL5.Name = "rbL5"
        Me.rbL5.Size = New System.Drawing.Size(39, 24)
        Me.rbL5.TabIndex = 4
        Me.rbL5.TabStop = True
        Me.rbL5.Text = "5"
        Me.rbL5.UseVisualStyleBackColor = True
        '
        'rbL4
        '
        Me.rbL4.AutoSize = True
        Me.rbL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL4.ForeColor = System.Drawing.Color.Black
        Me.rbL4.Location = New System.Drawing.Point(206, 15)
        Me.rbL4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL4.Name = "rbL4"
        Me.rbL4.Size = New System.Drawing.Size(39, 24)
        Me.rbL4.TabIndex = 3
        Me.rbL4.TabStop = True
        Me.rbL4.Text = "4"
        Me.rbL4.UseVisualStyleBackColor = True
        '
        'rbL3
        '
        Me.rbL3.AutoSize = True
        Me.rbL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL3.ForeColor = System.Drawing.Color.Black
        Me.rbL3.Location = New System.Drawing.Point(148, 15)
        Me.rbL3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL3.Name = "rbL3"
        Me.rbL3.Size = New System.Drawing.Size(39, 24)
        Me.rbL3.TabIndex = 2
        Me.rbL3.TabStop = True
        Me.rbL3.Text = "3"
        Me.rbL3.UseVisualStyleBackColor = True
        '
        'rbL2
        '
        Me.rbL2.AutoSize = True
        Me.rbL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL2.ForeColor = System.Drawing.Color.Black
        Me.rbL2.Location = New System.Drawing.Point(90, 15)
        Me.rbL2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL2.Name = "rbL2"
        Me.rbL2.Size = New System.Drawing.Size(39, 24)
        Me.rbL2.TabIndex = 1
        Me.rbL2.TabStop = True
        Me.rbL2.Text = "2"
        Me.rbL2.UseVisualStyleBackColor = True
        '
        'rbL1
        '
        Me.rbL1.AutoSize = True
        Me.rbL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbL1.ForeColor = System.Drawing.Color.Black
        Me.rbL1.Location = New System.Drawing.Point(32, 15)
        Me.rbL1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbL1.Name = "rbL1"
        Me.rbL1.Size = New System.Drawing.Size(39, 24)
        Me.rbL1.TabIndex = 0
        Me.rbL1.TabStop = True
        Me.rbL1.Text = "1"
        Me.rbL1.UseVisualStyleBackColor = True
        '
        'lblL7
        '
        Me.lblL7.AutoSize = True
        Me.lblL7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL7.Location = New System.Drawing.Point(937, 134)
        Me.lblL7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL7.Name = "lblL7"
        Me.lblL7.Size = New System.Drawing.Size(44, 24)
        Me.lblL7.TabIndex = 69
        Me.lblL7.Text = "L7 ="
        '
        'lblL6
        '
        Me.lblL6.AutoSize = True
        Me.lblL6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL6.Location = New System.Drawing.Point(787, 134)
        Me.lblL6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL6.Name = "lblL6"
        Me.lblL6.Size = New System.Drawing.Size(44, 24)
        Me.lblL6.TabIndex = 68
        Me.lblL6.Text = "L6 ="
        '
        'lblL5
        '
        Me.lblL5.AutoSize = True
        Me.lblL5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL5.Location = New System.Drawing.Point(637, 134)
        Me.lblL5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL5.Name = "lblL5"
        Me.lblL5.Size = New System.Drawing.Size(44, 24)
        Me.lblL5.TabIndex = 67
        Me.lblL5.Text = "L5 ="
        '
        'lblL4
        '
        Me.lblL4.AutoSize = True
        Me.lblL4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL4.Location = New System.Drawing.Point(487, 134)
        Me.lblL4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL4.Name = "lblL4"
        Me.lblL4.Size = New System.Drawing.Size(44, 24)
        Me.lblL4.TabIndex = 66
        Me.lblL4.Text = "L4 ="
        '
        'lblL3
        '
        Me.lblL3.AutoSize = True
        Me.lblL3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL3.Location = New System.Drawing.Point(337, 134)
        Me.lblL3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL3.Name = "lblL3"
        Me.lblL3.Size = New System.Drawing.Size(44, 24)
        Me.lblL3.TabIndex = 65
        Me.lblL3.Text = "L3 ="
        '
        'lblIdent
        '
        Me.lblIdent.AutoSize = True
        Me.lblIdent.Font = New System.Drawing.Font("Arial", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblIdent.ForeColor = System.Drawing.Color.Blue
        Me.lblIdent.Location = New System.Drawing.Point(37, 9)
        Me.lblIdent.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIdent.Name = "lblIdent"
        Me.lblIdent.Size = New System.Drawing.Size(38, 27)
        Me.lblIdent.TabIndex = 64
        Me.lblIdent.Text = "L1"
        '
        'lblL2
        '
        Me.lblL2.AutoSize = True
        Me.lblL2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL2.Location = New System.Drawing.Point(187, 134)
        Me.lblL2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL2.Name = "lblL2"
        Me.lblL2.Size = New System.Drawing.Size(44, 24)
        Me.lblL2.TabIndex = 63
        Me.lblL2.Text = "L2 ="
        '
        'lblL1
        '
        Me.lblL1.AutoSize = True
        Me.lblL1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL1.Location = New System.Drawing.Point(37, 134)
        Me.lblL1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblL1.Name = "lblL1"
        Me.lblL1.Size = New System.Drawing.Size(44, 24)
        Me.lblL1.TabIndex = 62
        Me.lblL1.Text = "L1 ="
        '
        'txbL7
        '
        Me.txbL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL7.Location = New System.Drawing.Point(988, 135)
        Me.txbL7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL7.Name = "txbL7"
        Me.txbL7.Size = New System.Drawing.Size(66, 24)
        Me.txbL7.TabIndex = 61
        '
        'txbL6
        '
        Me.txbL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL6.Location = New System.Drawing.Point(837, 135)
        Me.txbL6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL6.Name = "txbL6"
        Me.txbL6.Size = New System.Drawing.Size(66, 24)
        Me.txbL6.TabIndex = 60
        '
        'txbL5
        '
        Me.txbL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL5.Location = New System.Drawing.Point(686, 135)
        Me.txbL5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL5.Name = "txbL5"
        Me.txbL5.Size = New System.Drawing.Size(66, 24)
        Me.txbL5.TabIndex = 59
        '
        'txbL4
        '
        Me.txbL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL4.Location = New System.Drawing.Point(535, 135)
        Me.txbL4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL4.Name = "txbL4"
        Me.txbL4.Size = New System.Drawing.Size(66, 24)
        Me.txbL4.TabIndex = 58
        '
        'txbL3
        '
        Me.txbL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL3.Location = New System.Drawing.Point(384, 135)
        Me.txbL3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL3.Name = "txbL3"
        Me.txbL3.Size = New System.Drawing.Size(66, 24)
        Me.txbL3.TabIndex = 57
        '
        'txbL2
        '
        Me.txbL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL2.Location = New System.Drawing.Point(233, 135)
        Me.txbL2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL2.Name = "txbL2"
        Me.txbL2.Size = New System.Drawing.Size(66, 24)
        Me.txbL2.TabIndex = 56
        '
        'txbL1
        '
        Me.txbL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbL1.Location = New System.Drawing.Point(82, 135)
        Me.txbL1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txbL1.Name = "txbL1"
        Me.txbL1.Size = New System.Drawing.Size(66, 24)
        Me.txbL1.TabIndex = 55
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 98)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 24)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Rozpiętosci:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 67)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(346, 31)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Liczba przęseł (prętów)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnWroc
        '
        Me.btnWroc.Image = CType(resources.GetObject("btnWroc.Image"), System.Drawing.Image)
        Me.btnWroc.Location = New System.Drawing.Point(38, 486)
        Me.btnWroc.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(112, 36)
        Me.btnWroc.TabIndex = 52
        Me.btnWroc.UseVisualStyleBackColor = True
        '
        'btnDalej
        '
        Me.btnDalej.AutoSize = True
        Me.btnDalej.Location = New System.Drawing.Point(1081, 473)
        Me.btnDalej.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(112, 36)
        Me.btnDalej.TabIndex = 51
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
        'MILAVAN_GeomD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1228, 552)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNewGeo)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblGrub)
        Me.Controls.Add(Me.btnOdswiez)
        Me.Controls.Add(Me.lblL8)
        Me.Controls.Add(Me.txbL8)
        Me.Controls.Add(Me.btnZmienP)
        Me.Controls.Add(Me.btnZmienL)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblL7)
        Me.Controls.Add(Me.lblL6)
        Me.Controls.Add(Me.lblL5)
        Me.Controls.Add(Me.lblL4)
        Me.Controls.Add(Me.lblL3)
        Me.Controls.Add(Me.lblIdent)
        Me.Controls.Add(Me.lblL2)
        Me.Controls.Add(Me.lblL1)
        Me.Controls.Add(Me.txbL7)
        Me.Controls.Add(Me.txbL6)
        Me.Controls.Add(Me.txbL5)
        Me.Controls.Add(Me.txbL4)
        Me.Controls.Add(Me.txbL3)
        Me.Controls.Add(Me.txbL2)
        Me.Controls.Add(Me.txbL1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.btnDalej)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MILAVAN_GeomD"
        Me.Text = "MILAVAN_GeomD"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnNewGeo As System.Windows.Forms.Button
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblGrub As System.Windows.Forms.Label
    Friend WithEvents btnOdswiez As System.Windows.Forms.Button
    Friend WithEvents lblL8 As System.Windows.Forms.Label
    Friend WithEvents txbL8 As System.Windows.Forms.TextBox
    Friend WithEvents btnZmienP As System.Windows.Forms.Button
    Friend WithEvents btnZmienL As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbL8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbL7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbL6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbL5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbL4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbL3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbL2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbL1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblL7 As System.Windows.Forms.Label
    Friend WithEvents lblL6 As System.Windows.Forms.Label
    Friend WithEvents lblL5 As System.Windows.Forms.Label
    Friend WithEvents lblL4 As System.Windows.Forms.Label
    Friend WithEvents lblL3 As System.Windows.Forms.Label
    Friend WithEvents lblIdent As System.Windows.Forms.Label
    Friend WithEvents lblL2 As System.Windows.Forms.Label
    Friend WithEvents lblL1 As System.Windows.Forms.Label
    Friend WithEvents txbL7 As System.Windows.Forms.TextBox
    Friend WithEvents txbL6 As System.Windows.Forms.TextBox
    Friend WithEvents txbL5 As System.Windows.Forms.TextBox
    Friend WithEvents txbL4 As System.Windows.Forms.TextBox
    Friend WithEvents txbL3 As System.Windows.Forms.TextBox
    Friend WithEvents txbL2 As System.Windows.Forms.TextBox
    Friend WithEvents txbL1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button
    Friend WithEvents imlPrzyciski As System.Windows.Forms.ImageList

End Class
