<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Wyniki2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MILAVAN_Wyniki2))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tbPrint = New System.Windows.Forms.ToolStripButton
        Me.tbPrintW = New System.Windows.Forms.ToolStripButton
        Me.tbEMF = New System.Windows.Forms.ToolStripButton
        Me.tbWroc = New System.Windows.Forms.ToolStripButton
        Me.tbKoment = New System.Windows.Forms.ToolStripButton
        Me.tbUciagl = New System.Windows.Forms.ToolStripButton
        Me.tbZaklad = New System.Windows.Forms.ToolStripButton
        Me.tb627 = New System.Windows.Forms.ToolStripButton
        Me.tbLogo = New System.Windows.Forms.ToolStripButton
        Me.tbExit = New System.Windows.Forms.ToolStripButton
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(51, 60)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbPrint, Me.tbPrintW, Me.tbEMF, Me.tbWroc, Me.tbKoment, Me.tbUciagl, Me.tbZaklad, Me.tb627, Me.tbLogo, Me.tbExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(717, 68)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbPrint
        '
        Me.tbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPrint.Image = CType(resources.GetObject("tbPrint.Image"), System.Drawing.Image)
        Me.tbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbPrint.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbPrint.MergeIndex = 0
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Size = New System.Drawing.Size(55, 64)
        Me.tbPrint.Text = "tbPrinter"
        '
        'tbPrintW
        '
        Me.tbPrintW.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPrintW.Image = CType(resources.GetObject("tbPrintW.Image"), System.Drawing.Image)
        Me.tbPrintW.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbPrintW.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbPrintW.Name = "tbPrintW"
        Me.tbPrintW.Size = New System.Drawing.Size(55, 64)
        Me.tbPrintW.Text = "tbPrintW"
        '
        'tbEMF
        '
        Me.tbEMF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbEMF.Image = CType(resources.GetObject("tbEMF.Image"), System.Drawing.Image)
        Me.tbEMF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbEMF.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbEMF.Name = "tbEMF"
        Me.tbEMF.Size = New System.Drawing.Size(55, 64)
        Me.tbEMF.Text = "tbEMF"
        '
        'tbWroc
        '
        Me.tbWroc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbWroc.Image = CType(resources.GetObject("tbWroc.Image"), System.Drawing.Image)
        Me.tbWroc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbWroc.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbWroc.Name = "tbWroc"
        Me.tbWroc.Size = New System.Drawing.Size(55, 64)
        Me.tbWroc.Text = "ToolStripButton1"
        '
        'tbKoment
        '
        Me.tbKoment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbKoment.Image = CType(resources.GetObject("tbKoment.Image"), System.Drawing.Image)
        Me.tbKoment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbKoment.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbKoment.Name = "tbKoment"
        Me.tbKoment.Size = New System.Drawing.Size(55, 64)
        Me.tbKoment.Text = "tbKoment"
        '
        'tbUciagl
        '
        Me.tbUciagl.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbUciagl.Image = CType(resources.GetObject("tbUciagl.Image"), System.Drawing.Image)
        Me.tbUciagl.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbUciagl.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbUciagl.Name = "tbUciagl"
        Me.tbUciagl.Size = New System.Drawing.Size(55, 64)
        Me.tbUciagl.Text = "Uciaglenie"
        '
        'tbZaklad
        '
        Me.tbZaklad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbZaklad.Image = CType(resources.GetObject("tbZaklad.Image"), System.Drawing.Image)
        Me.tbZaklad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbZaklad.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbZaklad.Name = "tbZaklad"
        Me.tbZaklad.Size = New System.Drawing.Size(55, 64)
        Me.tbZaklad.Text = "Zaklad"
        '
        'tb627
        '
        Me.tb627.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb627.Image = CType(resources.GetObject("tb627.Image"), System.Drawing.Image)
        Me.tb627.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb627.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tb627.Name = "tb627"
        Me.tb627.Size = New System.Drawing.Size(55, 64)
        Me.tb627.Text = "627"
        '
        'tbLogo
        '
        Me.tbLogo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbLogo.Image = CType(resources.GetObject("tbLogo.Image"), System.Drawing.Image)
        Me.tbLogo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbLogo.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbLogo.Name = "tbLogo"
        Me.tbLogo.Size = New System.Drawing.Size(55, 64)
        Me.tbLogo.Text = "tbLogo"
        '
        'tbExit
        '
        Me.tbExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbExit.Image = CType(resources.GetObject("tbExit.Image"), System.Drawing.Image)
        Me.tbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbExit.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tbExit.Name = "tbExit"
        Me.tbExit.Size = New System.Drawing.Size(55, 64)
        Me.tbExit.Text = "tbExit"
        '
        'VScrollBar1
        '
        Me.VScrollBar1.LargeChange = 50
        Me.VScrollBar1.Location = New System.Drawing.Point(695, 62)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(22, 637)
        Me.VScrollBar1.SmallChange = 10
        Me.VScrollBar1.TabIndex = 2
        Me.VScrollBar1.Value = 62
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.ImageLocation = "0;0"
        Me.Picture1.Location = New System.Drawing.Point(0, 62)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(690, 700)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.Color.White
        Me.Picture2.Location = New System.Drawing.Point(0, 63)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(690, 2700)
        Me.Picture2.TabIndex = 4
        Me.Picture2.TabStop = False
        '
        'MILAVAN_Wyniki2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(715, 708)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.VScrollBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MILAVAN_Wyniki2"
        Me.Text = "MILAVAN_Wyniki2"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbPrintW As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbEMF As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbWroc As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbKoment As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbLogo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents tbUciagl As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb627 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbZaklad As System.Windows.Forms.ToolStripButton
End Class
