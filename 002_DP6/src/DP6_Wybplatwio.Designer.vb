<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DP6_Wybplatwio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DP6_Wybplatwio))
        Me.imlPrzyciski = New System.Windows.Forms.ImageList(Me.components)
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.cmbPlatwie = New System.Windows.Forms.ComboBox()
        Me.cmbGrubosci = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.SuspendLayout()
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
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(373, 171)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(110, 36)
        Me.btnDalej.TabIndex = 28
        Me.btnDalej.UseVisualStyleBackColor = True
        '
        'cmbPlatwie
        '
        Me.cmbPlatwie.Font = New System.Drawing.Font("Arial Narrow", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPlatwie.FormattingEnabled = True
        Me.cmbPlatwie.Location = New System.Drawing.Point(32, 55)
        Me.cmbPlatwie.Name = "cmbPlatwie"
        Me.cmbPlatwie.Size = New System.Drawing.Size(204, 30)
        Me.cmbPlatwie.TabIndex = 29
        '
        'cmbGrubosci
        '
        Me.cmbGrubosci.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbGrubosci.FormattingEnabled = True
        Me.cmbGrubosci.Location = New System.Drawing.Point(292, 56)
        Me.cmbGrubosci.Name = "cmbGrubosci"
        Me.cmbGrubosci.Size = New System.Drawing.Size(137, 30)
        Me.cmbGrubosci.TabIndex = 30
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 23)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Wybierz..."
        '
        'btnWroc
        '
        Me.btnWroc.BackColor = System.Drawing.Color.MidnightBlue
        Me.btnWroc.FlatAppearance.BorderSize = 2
        Me.btnWroc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnWroc.ForeColor = System.Drawing.Color.White
        Me.btnWroc.Image = CType(resources.GetObject("btnWroc.Image"), System.Drawing.Image)
        Me.btnWroc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWroc.Location = New System.Drawing.Point(32, 171)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(129, 38)
        Me.btnWroc.TabIndex = 32
        Me.btnWroc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnWroc.UseVisualStyleBackColor = False
        '
        'DP6_Wybplatwio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(513, 221)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWroc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbGrubosci)
        Me.Controls.Add(Me.cmbPlatwie)
        Me.Controls.Add(Me.btnDalej)
        Me.Name = "DP6_Wybplatwio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DP6_Wybplatwio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents imlPrzyciski As ImageList
    Friend WithEvents btnDalej As Button
    Friend WithEvents cmbPlatwie As ComboBox
    Friend WithEvents cmbGrubosci As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnWroc As Button
End Class
