<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BP7_Koment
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnDalej = New System.Windows.Forms.Button()
        Me.btnWroc = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "OPIS 1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(120, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(420, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "OPIS 2"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(120, 52)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(420, 20)
        Me.TextBox2.TabIndex = 1
        '
        'btnDalej
        '
        Me.btnDalej.Location = New System.Drawing.Point(440, 95)
        Me.btnDalej.Name = "btnDalej"
        Me.btnDalej.Size = New System.Drawing.Size(100, 30)
        Me.btnDalej.TabIndex = 2
        Me.btnDalej.Text = "dalej"
        '
        'btnWroc
        '
        Me.btnWroc.Location = New System.Drawing.Point(15, 95)
        Me.btnWroc.Name = "btnWroc"
        Me.btnWroc.Size = New System.Drawing.Size(100, 30)
        Me.btnWroc.TabIndex = 3
        Me.btnWroc.Text = "wróć"
        '
        'BP7_Koment
        '
        Me.ClientSize = New System.Drawing.Size(560, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.btnDalej)
        Me.Controls.Add(Me.btnWroc)
        Me.Name = "BP7_Koment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BP7_Koment"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btnDalej As System.Windows.Forms.Button
    Friend WithEvents btnWroc As System.Windows.Forms.Button
End Class
