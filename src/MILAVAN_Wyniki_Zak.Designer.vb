<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MILAVAN_Wyniki_Zak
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MILAVAN_Wyniki_Zak))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tbPrintW = New System.Windows.Forms.ToolStripButton()
        Me.tbEMF = New System.Windows.Forms.ToolStripButton()
        Me.tbWroc = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(40, 38)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbPrint, Me.tbPrintW, Me.tbEMF, Me.tbWroc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(927, 45)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbPrint
        '
        Me.tbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPrint.Image = CType(resources.GetObject("tbPrint.Image"), System.Drawing.Image)
        Me.tbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Size = New System.Drawing.Size(44, 42)
        Me.tbPrint.Text = "tbPrinter"
        '
        'tbPrintW
        '
        Me.tbPrintW.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPrintW.Image = CType(resources.GetObject("tbPrintW.Image"), System.Drawing.Image)
        Me.tbPrintW.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbPrintW.Name = "tbPrintW"
        Me.tbPrintW.Size = New System.Drawing.Size(44, 42)
        Me.tbPrintW.Text = "tbPrintW"
        '
        'tbEMF
        '
        Me.tbEMF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbEMF.Image = CType(resources.GetObject("tbEMF.Image"), System.Drawing.Image)
        Me.tbEMF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbEMF.Name = "tbEMF"
        Me.tbEMF.Size = New System.Drawing.Size(44, 42)
        Me.tbEMF.Text = "tbEMF"
        '
        'tbWroc
        '
        Me.tbWroc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbWroc.Image = CType(resources.GetObject("tbWroc.Image"), System.Drawing.Image)
        Me.tbWroc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbWroc.Name = "tbWroc"
        Me.tbWroc.Size = New System.Drawing.Size(44, 42)
        Me.tbWroc.Text = "ToolStripButton1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(0, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(927, 481)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'MILAVAN_Wyniki_Zak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(927, 531)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MILAVAN_Wyniki_Zak"
        Me.Text = "MILAVAN_Wyniki_Zak"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbPrintW As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbEMF As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbWroc As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
