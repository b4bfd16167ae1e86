<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DP5_Wyniki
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DP5_Wyniki))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tbPrintW = New System.Windows.Forms.ToolStripButton()
        Me.tbEMF = New System.Windows.Forms.ToolStripButton()
        Me.tbWroc = New System.Windows.Forms.ToolStripButton()
        Me.tbKoment = New System.Windows.Forms.ToolStripButton()
        Me.tbDodaj_T = New System.Windows.Forms.ToolStripButton()
        Me.tbUsun_T = New System.Windows.Forms.ToolStripButton()
        Me.tbZaklad = New System.Windows.Forms.ToolStripButton()
        Me.tbBlacha = New System.Windows.Forms.ToolStripButton()
        Me.tbWelna = New System.Windows.Forms.ToolStripButton()
        Me.tbPIR = New System.Windows.Forms.ToolStripButton()
        Me.tbExit = New System.Windows.Forms.ToolStripButton()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(2, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(695, 475)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(40, 38)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbPrint, Me.tbPrintW, Me.tbEMF, Me.tbWroc, Me.tbKoment, Me.tbDodaj_T, Me.tbUsun_T, Me.tbZaklad, Me.tbBlacha, Me.tbWelna, Me.tbPIR, Me.tbExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(713, 45)
        Me.ToolStrip1.TabIndex = 4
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
        Me.tbPrint.ToolTipText = "Wydruk"
        '
        'tbPrintW
        '
        Me.tbPrintW.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPrintW.Image = CType(resources.GetObject("tbPrintW.Image"), System.Drawing.Image)
        Me.tbPrintW.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbPrintW.Name = "tbPrintW"
        Me.tbPrintW.Size = New System.Drawing.Size(44, 42)
        Me.tbPrintW.Text = "tbPrintW"
        Me.tbPrintW.ToolTipText = "Wybór druku"
        '
        'tbEMF
        '
        Me.tbEMF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbEMF.Image = CType(resources.GetObject("tbEMF.Image"), System.Drawing.Image)
        Me.tbEMF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbEMF.Name = "tbEMF"
        Me.tbEMF.Size = New System.Drawing.Size(44, 42)
        Me.tbEMF.Text = "tbEMF"
        Me.tbEMF.ToolTipText = "EMF"
        '
        'tbWroc
        '
        Me.tbWroc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbWroc.Image = CType(resources.GetObject("tbWroc.Image"), System.Drawing.Image)
        Me.tbWroc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbWroc.Name = "tbWroc"
        Me.tbWroc.Size = New System.Drawing.Size(44, 42)
        Me.tbWroc.Text = "ToolStripButton1"
        Me.tbWroc.ToolTipText = "Wróć/Back"
        '
        'tbKoment
        '
        Me.tbKoment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbKoment.Image = CType(resources.GetObject("tbKoment.Image"), System.Drawing.Image)
        Me.tbKoment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbKoment.Name = "tbKoment"
        Me.tbKoment.Size = New System.Drawing.Size(44, 42)
        Me.tbKoment.Text = "tbKoment"
        Me.tbKoment.ToolTipText = "Nagłówki/Headings"
        '
        'tbDodaj_T
        '
        Me.tbDodaj_T.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbDodaj_T.Image = CType(resources.GetObject("tbDodaj_T.Image"), System.Drawing.Image)
        Me.tbDodaj_T.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbDodaj_T.Name = "tbDodaj_T"
        Me.tbDodaj_T.Size = New System.Drawing.Size(44, 42)
        Me.tbDodaj_T.Text = "tbLogo"
        Me.tbDodaj_T.ToolTipText = "Dodaj tężnik/Add bracing"
        '
        'tbUsun_T
        '
        Me.tbUsun_T.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbUsun_T.Image = CType(resources.GetObject("tbUsun_T.Image"), System.Drawing.Image)
        Me.tbUsun_T.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbUsun_T.Name = "tbUsun_T"
        Me.tbUsun_T.Size = New System.Drawing.Size(44, 42)
        Me.tbUsun_T.Text = "ToolStripButton2"
        Me.tbUsun_T.ToolTipText = "Usuń tęznik/Remove bracing"
        '
        'tbZaklad
        '
        Me.tbZaklad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbZaklad.Image = CType(resources.GetObject("tbZaklad.Image"), System.Drawing.Image)
        Me.tbZaklad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbZaklad.Name = "tbZaklad"
        Me.tbZaklad.Size = New System.Drawing.Size(44, 42)
        Me.tbZaklad.ToolTipText = "Zaklad/Lap"
        '
        'tbBlacha
        '
        Me.tbBlacha.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBlacha.Image = CType(resources.GetObject("tbBlacha.Image"), System.Drawing.Image)
        Me.tbBlacha.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBlacha.Name = "tbBlacha"
        Me.tbBlacha.Size = New System.Drawing.Size(44, 42)
        Me.tbBlacha.ToolTipText = "Pokrycie bl./Sheet decking"
        '
        'tbWelna
        '
        Me.tbWelna.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbWelna.Image = CType(resources.GetObject("tbWelna.Image"), System.Drawing.Image)
        Me.tbWelna.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbWelna.Name = "tbWelna"
        Me.tbWelna.Size = New System.Drawing.Size(44, 42)
        Me.tbWelna.Text = "ToolStripButton4"
        Me.tbWelna.ToolTipText = "Pokrycie wełną.Wool decking"
        '
        'tbPIR
        '
        Me.tbPIR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPIR.Image = CType(resources.GetObject("tbPIR.Image"), System.Drawing.Image)
        Me.tbPIR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbPIR.Name = "tbPIR"
        Me.tbPIR.Size = New System.Drawing.Size(44, 42)
        Me.tbPIR.ToolTipText = "Pokrycie PIR/PIR decking"
        '
        'tbExit
        '
        Me.tbExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbExit.Image = CType(resources.GetObject("tbExit.Image"), System.Drawing.Image)
        Me.tbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbExit.Name = "tbExit"
        Me.tbExit.Size = New System.Drawing.Size(44, 42)
        Me.tbExit.Text = "tbExit"
        '
        'VScrollBar1
        '
        Me.VScrollBar1.LargeChange = 100
        Me.VScrollBar1.Location = New System.Drawing.Point(675, 52)
        Me.VScrollBar1.Maximum = 1400
        Me.VScrollBar1.Minimum = 48
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(20, 471)
        Me.VScrollBar1.SmallChange = 10
        Me.VScrollBar1.TabIndex = 5
        Me.VScrollBar1.Value = 48
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(2, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(673, 1400)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'DP5_Wyniki
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(713, 528)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DP5_Wyniki"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DP5_Wyniki"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tbPrint As ToolStripButton
    Friend WithEvents tbPrintW As ToolStripButton
    Friend WithEvents tbEMF As ToolStripButton
    Friend WithEvents tbWroc As ToolStripButton
    Friend WithEvents tbKoment As ToolStripButton
    Friend WithEvents tbDodaj_T As ToolStripButton
    Friend WithEvents tbExit As ToolStripButton
    Friend WithEvents VScrollBar1 As VScrollBar
    Friend WithEvents tbBlacha As ToolStripButton
    Friend WithEvents tbUsun_T As ToolStripButton
    Friend WithEvents tbZaklad As ToolStripButton
    Friend WithEvents tbWelna As ToolStripButton
    Friend WithEvents tbPIR As ToolStripButton
    Friend WithEvents PictureBox2 As PictureBox
End Class
