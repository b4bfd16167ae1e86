<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIR1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PIR1))
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.cmbNazwaD = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbGrubo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbGruboZ = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txbS = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnWroc
        '
        Me.btnWroc.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnWroc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnWroc.ForeColor = System.Drawing.Color.White
        Me.btnWroc.Image = CType(resources.GetObject("btnWroc.Image"), System.Drawing.Image)
        Me.btnWroc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWroc.Location = New System.Drawing.Point(17, 264)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(125, 34)
        Me.btnWroc.TabIndex = 5
        Me.btnWroc.Text = "wróć"
        Me.btnWroc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnWroc.UseVisualStyleBackColor = False
        '
        'btnDalej
        '
        Me.btnDalej.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDalej.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnDalej.ForeColor = System.Drawing.Color.White
        Me.btnDalej.Image = CType(resources.GetObject("btnDalej.Image"), System.Drawing.Image)
        Me.btnDalej.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDalej.Location = New System.Drawing.Point(444, 264)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(115, 34)
        Me.btnDalej.TabIndex = 6
        Me.btnDalej.Text = "dalej"
        Me.btnDalej.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDalej.UseVisualStyleBackColor = False
        '
        'cmbNazwaD
        '
        Me.cmbNazwaD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNazwaD.FormattingEnabled = True
        Me.cmbNazwaD.Items.AddRange(New Object() {"PWD-PIR 40", "PWD-PIR 60", "PWD-PIR 80", "PWD-PIR100", "PWS-PIR120"})
        Me.cmbNazwaD.Location = New System.Drawing.Point(152, 103)
        Me.cmbNazwaD.Name = "cmbNazwaD"
        Me.cmbNazwaD.Size = New System.Drawing.Size(103, 21)
        Me.cmbNazwaD.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Wybierz grubość blachy wewn. "
        '
        'cmbGrubo
        '
        Me.cmbGrubo.AutoCompleteCustomSource.AddRange(New String() {"0.40", "0.50", "0.70"})
        Me.cmbGrubo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrubo.FormattingEnabled = True
        Me.cmbGrubo.Items.AddRange(New Object() {"0.40", "0.50", "0.70"})
        Me.cmbGrubo.Location = New System.Drawing.Point(318, 186)
        Me.cmbGrubo.Name = "cmbGrubo"
        Me.cmbGrubo.Size = New System.Drawing.Size(68, 21)
        Me.cmbGrubo.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Wybierz typ płyty"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(278, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(281, 109)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Wybierz grubość blachy zewn. (trapez)"
        '
        'cmbGruboZ
        '
        Me.cmbGruboZ.AutoCompleteCustomSource.AddRange(New String() {"0.40", "0.50", "0.70"})
        Me.cmbGruboZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGruboZ.FormattingEnabled = True
        Me.cmbGruboZ.Items.AddRange(New Object() {"0.40", "0.50", "0.70"})
        Me.cmbGruboZ.Location = New System.Drawing.Point(231, 147)
        Me.cmbGruboZ.Name = "cmbGruboZ"
        Me.cmbGruboZ.Size = New System.Drawing.Size(68, 21)
        Me.cmbGruboZ.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(106, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Rozstaw płatwi [m]"
        '
        'txbS
        '
        Me.txbS.Location = New System.Drawing.Point(231, 224)
        Me.txbS.Name = "txbS"
        Me.txbS.Size = New System.Drawing.Size(67, 20)
        Me.txbS.TabIndex = 25
        '
        'PIR1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(572, 310)
        Me.ControlBox = False
        Me.Controls.Add(Me.txbS)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbGruboZ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbGrubo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbNazwaD)
        Me.Controls.Add(Me.btnDalej)
        Me.Controls.Add(Me.btnWroc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PIR1"
        Me.Text = "DRAROFEN - Plyta dachowa"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnWroc As System.Windows.Forms.Button
    Friend WithEvents btnDalej As System.Windows.Forms.Button
    Friend WithEvents cmbNazwaD As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGrubo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbGruboZ As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txbS As System.Windows.Forms.TextBox
End Class
