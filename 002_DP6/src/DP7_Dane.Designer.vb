<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DP7_Dane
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DP7_Dane))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblWer = New System.Windows.Forms.Label()
        Me.lblTytul = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grbPokrycie = New System.Windows.Forms.GroupBox()
        Me.rbtPokry2 = New System.Windows.Forms.RadioButton()
        Me.rbtPokry1 = New System.Windows.Forms.RadioButton()
        Me.rbtPokry0 = New System.Windows.Forms.RadioButton()
        Me.grbStal = New System.Windows.Forms.GroupBox()
        Me.chkS390 = New System.Windows.Forms.CheckBox()
        Me.chkS350 = New System.Windows.Forms.CheckBox()
        Me.btnZ = New System.Windows.Forms.Button()
        Me.btnSP = New System.Windows.Forms.Button()
        Me.btnS = New System.Windows.Forms.Button()
        Me.btnCP = New System.Windows.Forms.Button()
        Me.btnC = New System.Windows.Forms.Button()
        Me.btnU = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.rbtUklad14 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad13 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad12 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad11 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad10 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad9 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad8 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad7 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad6 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad5 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad4 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad3 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad2 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad1 = New System.Windows.Forms.RadioButton()
        Me.rbtUklad0 = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.txbL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.txbN = New System.Windows.Forms.TextBox()
        Me.txbQdN = New System.Windows.Forms.TextBox()
        Me.txbqL200 = New System.Windows.Forms.TextBox()
        Me.txbW = New System.Windows.Forms.TextBox()
        Me.txbQd = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSzukaj1 = New System.Windows.Forms.Button()
        Me.btnSzukaj2 = New System.Windows.Forms.Button()
        Me.btnWybrana = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grbPokrycie.SuspendLayout()
        Me.grbStal.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(300, 25)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(611, 514)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.PictureBox5)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(603, 481)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(3, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(287, 55)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 3
        Me.PictureBox5.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(57, 251)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(506, 77)
        Me.Panel3.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(87, 43)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(405, 27)
        Me.TextBox2.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(87, 7)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(405, 27)
        Me.TextBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(13, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(57, 188)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(506, 57)
        Me.Panel2.TabIndex = 1
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(409, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(56, 39)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = Nothing
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(285, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(56, 39)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(161, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(56, 39)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(37, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblWer)
        Me.Panel1.Controls.Add(Me.lblTytul)
        Me.Panel1.Location = New System.Drawing.Point(57, 116)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(506, 57)
        Me.Panel1.TabIndex = 0
        '
        'lblWer
        '
        Me.lblWer.AutoSize = True
        Me.lblWer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWer.ForeColor = System.Drawing.Color.Black
        Me.lblWer.Location = New System.Drawing.Point(433, 33)
        Me.lblWer.Name = "lblWer"
        Me.lblWer.Size = New System.Drawing.Size(36, 20)
        Me.lblWer.TabIndex = 1
        Me.lblWer.Text = "wer"
        '
        'lblTytul
        '
        Me.lblTytul.AutoSize = True
        Me.lblTytul.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTytul.ForeColor = System.Drawing.Color.Red
        Me.lblTytul.Location = New System.Drawing.Point(20, 10)
        Me.lblTytul.Name = "lblTytul"
        Me.lblTytul.Size = New System.Drawing.Size(131, 36)
        Me.lblTytul.TabIndex = 0
        Me.lblTytul.Text = "NAZWA"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.grbPokrycie)
        Me.TabPage2.Controls.Add(Me.grbStal)
        Me.TabPage2.Controls.Add(Me.btnZ)
        Me.TabPage2.Controls.Add(Me.btnSP)
        Me.TabPage2.Controls.Add(Me.btnS)
        Me.TabPage2.Controls.Add(Me.btnCP)
        Me.TabPage2.Controls.Add(Me.btnC)
        Me.TabPage2.Controls.Add(Me.btnU)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(603, 481)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'grbPokrycie
        '
        Me.grbPokrycie.BackColor = System.Drawing.Color.Gainsboro
        Me.grbPokrycie.Controls.Add(Me.rbtPokry2)
        Me.grbPokrycie.Controls.Add(Me.rbtPokry1)
        Me.grbPokrycie.Controls.Add(Me.rbtPokry0)
        Me.grbPokrycie.Location = New System.Drawing.Point(23, 281)
        Me.grbPokrycie.Name = "grbPokrycie"
        Me.grbPokrycie.Size = New System.Drawing.Size(494, 129)
        Me.grbPokrycie.TabIndex = 8
        Me.grbPokrycie.TabStop = False
        '
        'rbtPokry2
        '
        Me.rbtPokry2.AutoSize = True
        Me.rbtPokry2.Location = New System.Drawing.Point(142, 86)
        Me.rbtPokry2.Name = "rbtPokry2"
        Me.rbtPokry2.Size = New System.Drawing.Size(89, 24)
        Me.rbtPokry2.TabIndex = 2
        Me.rbtPokry2.TabStop = True
        Me.rbtPokry2.Text = "DraroFen"
        Me.rbtPokry2.UseVisualStyleBackColor = True
        '
        'rbtPokry1
        '
        Me.rbtPokry1.AutoSize = True
        Me.rbtPokry1.Location = New System.Drawing.Point(142, 56)
        Me.rbtPokry1.Name = "rbtPokry1"
        Me.rbtPokry1.Size = New System.Drawing.Size(77, 24)
        Me.rbtPokry1.TabIndex = 1
        Me.rbtPokry1.TabStop = True
        Me.rbtPokry1.Text = "Wełna"
        Me.rbtPokry1.UseVisualStyleBackColor = True
        '
        'rbtPokry0
        '
        Me.rbtPokry0.AutoSize = True
        Me.rbtPokry0.Location = New System.Drawing.Point(142, 26)
        Me.rbtPokry0.Name = "rbtPokry0"
        Me.rbtPokry0.Size = New System.Drawing.Size(82, 24)
        Me.rbtPokry0.TabIndex = 0
        Me.rbtPokry0.TabStop = True
        Me.rbtPokry0.Text = "Blacha"
        Me.rbtPokry0.UseVisualStyleBackColor = True
        '
        'grbStal
        '
        Me.grbStal.BackColor = System.Drawing.Color.Gainsboro
        Me.grbStal.Controls.Add(Me.chkS390)
        Me.grbStal.Controls.Add(Me.chkS350)
        Me.grbStal.Location = New System.Drawing.Point(23, 168)
        Me.grbStal.Name = "grbStal"
        Me.grbStal.Size = New System.Drawing.Size(494, 49)
        Me.grbStal.TabIndex = 7
        Me.grbStal.TabStop = False
        Me.grbStal.Text = "Stal"
        '
        'chkS390
        '
        Me.chkS390.AutoSize = True
        Me.chkS390.Location = New System.Drawing.Point(302, 19)
        Me.chkS390.Name = "chkS390"
        Me.chkS390.Size = New System.Drawing.Size(100, 24)
        Me.chkS390.TabIndex = 1
        Me.chkS390.Text = "S390 GD"
        Me.chkS390.UseVisualStyleBackColor = True
        '
        'chkS350
        '
        Me.chkS350.AutoSize = True
        Me.chkS350.Location = New System.Drawing.Point(59, 19)
        Me.chkS350.Name = "chkS350"
        Me.chkS350.Size = New System.Drawing.Size(100, 24)
        Me.chkS350.TabIndex = 0
        Me.chkS350.Text = "S350 GD"
        Me.chkS350.UseVisualStyleBackColor = True
        '
        'btnZ
        '
        Me.btnZ.Image = CType(resources.GetObject("btnZ.Image"), System.Drawing.Image)
        Me.btnZ.Location = New System.Drawing.Point(23, 34)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(62, 72)
        Me.btnZ.TabIndex = 6
        Me.btnZ.UseVisualStyleBackColor = True
        '
        'btnSP
        '
        Me.btnSP.Image = CType(resources.GetObject("btnSP.Image"), System.Drawing.Image)
        Me.btnSP.Location = New System.Drawing.Point(470, 34)
        Me.btnSP.Name = "btnSP"
        Me.btnSP.Size = New System.Drawing.Size(62, 72)
        Me.btnSP.TabIndex = 5
        Me.btnSP.UseVisualStyleBackColor = True
        '
        'btnS
        '
        Me.btnS.Image = CType(resources.GetObject("btnS.Image"), System.Drawing.Image)
        Me.btnS.Location = New System.Drawing.Point(381, 34)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(62, 72)
        Me.btnS.TabIndex = 4
        Me.btnS.UseVisualStyleBackColor = True
        '
        'btnCP
        '
        Me.btnCP.Image = CType(resources.GetObject("btnCP.Image"), System.Drawing.Image)
        Me.btnCP.Location = New System.Drawing.Point(293, 34)
        Me.btnCP.Name = "btnCP"
        Me.btnCP.Size = New System.Drawing.Size(62, 72)
        Me.btnCP.TabIndex = 3
        Me.btnCP.UseVisualStyleBackColor = True
        '
        'btnC
        '
        Me.btnC.Image = CType(resources.GetObject("btnC.Image"), System.Drawing.Image)
        Me.btnC.Location = New System.Drawing.Point(210, 34)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(62, 72)
        Me.btnC.TabIndex = 2
        Me.btnC.UseVisualStyleBackColor = True
        '
        'btnU
        '
        Me.btnU.Image = CType(resources.GetObject("btnU.Image"), System.Drawing.Image)
        Me.btnU.Location = New System.Drawing.Point(112, 34)
        Me.btnU.Name = "btnU"
        Me.btnU.Size = New System.Drawing.Size(62, 72)
        Me.btnU.TabIndex = 1
        Me.btnU.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.rbtUklad14)
        Me.TabPage3.Controls.Add(Me.rbtUklad13)
        Me.TabPage3.Controls.Add(Me.rbtUklad12)
        Me.TabPage3.Controls.Add(Me.rbtUklad11)
        Me.TabPage3.Controls.Add(Me.rbtUklad10)
        Me.TabPage3.Controls.Add(Me.rbtUklad9)
        Me.TabPage3.Controls.Add(Me.rbtUklad8)
        Me.TabPage3.Controls.Add(Me.rbtUklad7)
        Me.TabPage3.Controls.Add(Me.rbtUklad6)
        Me.TabPage3.Controls.Add(Me.rbtUklad5)
        Me.TabPage3.Controls.Add(Me.rbtUklad4)
        Me.TabPage3.Controls.Add(Me.rbtUklad3)
        Me.TabPage3.Controls.Add(Me.rbtUklad2)
        Me.TabPage3.Controls.Add(Me.rbtUklad1)
        Me.TabPage3.Controls.Add(Me.rbtUklad0)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(603, 481)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        '
        'rbtUklad14
        '
        Me.rbtUklad14.BackColor = System.Drawing.Color.White
        Me.rbtUklad14.Image = CType(resources.GetObject("rbtUklad14.Image"), System.Drawing.Image)
        Me.rbtUklad14.Location = New System.Drawing.Point(11, 280)
        Me.rbtUklad14.Name = "rbtUklad14"
        Me.rbtUklad14.Size = New System.Drawing.Size(400, 35)
        Me.rbtUklad14.TabIndex = 14
        Me.rbtUklad14.TabStop = True
        Me.rbtUklad14.UseVisualStyleBackColor = False
        '
        'rbtUklad13
        '
        Me.rbtUklad13.BackColor = System.Drawing.Color.White
        Me.rbtUklad13.Image = CType(resources.GetObject("rbtUklad13.Image"), System.Drawing.Image)
        Me.rbtUklad13.Location = New System.Drawing.Point(11, 356)
        Me.rbtUklad13.Name = "rbtUklad13"
        Me.rbtUklad13.Size = New System.Drawing.Size(485, 35)
        Me.rbtUklad13.TabIndex = 13
        Me.rbtUklad13.TabStop = True
        Me.rbtUklad13.UseVisualStyleBackColor = False
        '
        'rbtUklad12
        '
        Me.rbtUklad12.BackColor = System.Drawing.Color.White
        Me.rbtUklad12.Image = CType(resources.GetObject("rbtUklad12.Image"), System.Drawing.Image)
        Me.rbtUklad12.Location = New System.Drawing.Point(11, 156)
        Me.rbtUklad12.Name = "rbtUklad12"
        Me.rbtUklad12.Size = New System.Drawing.Size(400, 35)
        Me.rbtUklad12.TabIndex = 12
        Me.rbtUklad12.TabStop = True
        Me.rbtUklad12.UseVisualStyleBackColor = False
        '
        'rbtUklad11
        '
        Me.rbtUklad11.BackColor = System.Drawing.Color.White
        Me.rbtUklad11.Image = CType(resources.GetObject("rbtUklad11.Image"), System.Drawing.Image)
        Me.rbtUklad11.Location = New System.Drawing.Point(11, 435)
        Me.rbtUklad11.Name = "rbtUklad11"
        Me.rbtUklad11.Size = New System.Drawing.Size(485, 42)
        Me.rbtUklad11.TabIndex = 11
        Me.rbtUklad11.TabStop = True
        Me.rbtUklad11.UseVisualStyleBackColor = False
        '
        'rbtUklad10
        '
        Me.rbtUklad10.BackColor = System.Drawing.Color.White
        Me.rbtUklad10.Image = CType(resources.GetObject("rbtUklad10.Image"), System.Drawing.Image)
        Me.rbtUklad10.Location = New System.Drawing.Point(11, 235)
        Me.rbtUklad10.Name = "rbtUklad10"
        Me.rbtUklad10.Size = New System.Drawing.Size(399, 42)
        Me.rbtUklad10.TabIndex = 10
        Me.rbtUklad10.TabStop = True
        Me.rbtUklad10.UseVisualStyleBackColor = False
        '
        'rbtUklad9
        '
        Me.rbtUklad9.BackColor = System.Drawing.Color.White
        Me.rbtUklad9.Image = CType(resources.GetObject("rbtUklad9.Image"), System.Drawing.Image)
        Me.rbtUklad9.Location = New System.Drawing.Point(300, 88)
        Me.rbtUklad9.Name = "rbtUklad9"
        Me.rbtUklad9.Size = New System.Drawing.Size(306, 40)
        Me.rbtUklad9.TabIndex = 9
        Me.rbtUklad9.TabStop = True
        Me.rbtUklad9.UseVisualStyleBackColor = False
        '
        'rbtUklad8
        '
        Me.rbtUklad8.BackColor = System.Drawing.Color.White
        Me.rbtUklad8.Image = CType(resources.GetObject("rbtUklad8.Image"), System.Drawing.Image)
        Me.rbtUklad8.Location = New System.Drawing.Point(11, 394)
        Me.rbtUklad8.Name = "rbtUklad8"
        Me.rbtUklad8.Size = New System.Drawing.Size(485, 38)
        Me.rbtUklad8.TabIndex = 8
        Me.rbtUklad8.TabStop = True
        Me.rbtUklad8.UseVisualStyleBackColor = False
        '
        'rbtUklad7
        '
        Me.rbtUklad7.BackColor = System.Drawing.Color.White
        Me.rbtUklad7.Image = CType(resources.GetObject("rbtUklad7.Image"), System.Drawing.Image)
        Me.rbtUklad7.Location = New System.Drawing.Point(11, 194)
        Me.rbtUklad7.Name = "rbtUklad7"
        Me.rbtUklad7.Size = New System.Drawing.Size(400, 38)
        Me.rbtUklad7.TabIndex = 7
        Me.rbtUklad7.TabStop = True
        Me.rbtUklad7.UseVisualStyleBackColor = False
        '
        'rbtUklad6
        '
        Me.rbtUklad6.BackColor = System.Drawing.Color.White
        Me.rbtUklad6.Image = CType(resources.GetObject("rbtUklad6.Image"), System.Drawing.Image)
        Me.rbtUklad6.Location = New System.Drawing.Point(300, 50)
        Me.rbtUklad6.Name = "rbtUklad6"
        Me.rbtUklad6.Size = New System.Drawing.Size(306, 35)
        Me.rbtUklad6.TabIndex = 6
        Me.rbtUklad6.TabStop = True
        Me.rbtUklad6.UseVisualStyleBackColor = False
        '
        'rbtUklad5
        '
        Me.rbtUklad5.BackColor = System.Drawing.Color.White
        Me.rbtUklad5.Image = CType(resources.GetObject("rbtUklad5.Image"), System.Drawing.Image)
        Me.rbtUklad5.Location = New System.Drawing.Point(11, 82)
        Me.rbtUklad5.Name = "rbtUklad5"
        Me.rbtUklad5.Size = New System.Drawing.Size(217, 35)
        Me.rbtUklad5.TabIndex = 5
        Me.rbtUklad5.TabStop = True
        Me.rbtUklad5.UseVisualStyleBackColor = False
        '
        'rbtUklad4
        '
        Me.rbtUklad4.BackColor = System.Drawing.Color.White
        Me.rbtUklad4.Image = CType(resources.GetObject("rbtUklad4.Image"), System.Drawing.Image)
        Me.rbtUklad4.Location = New System.Drawing.Point(11, 318)
        Me.rbtUklad4.Name = "rbtUklad4"
        Me.rbtUklad4.Size = New System.Drawing.Size(485, 33)
        Me.rbtUklad4.TabIndex = 4
        Me.rbtUklad4.TabStop = True
        Me.rbtUklad4.UseVisualStyleBackColor = False
        '
        'rbtUklad3
        '
        Me.rbtUklad3.BackColor = System.Drawing.Color.White
        Me.rbtUklad3.Image = CType(resources.GetObject("rbtUklad3.Image"), System.Drawing.Image)
        Me.rbtUklad3.Location = New System.Drawing.Point(11, 120)
        Me.rbtUklad3.Name = "rbtUklad3"
        Me.rbtUklad3.Size = New System.Drawing.Size(400, 33)
        Me.rbtUklad3.TabIndex = 3
        Me.rbtUklad3.TabStop = True
        Me.rbtUklad3.UseVisualStyleBackColor = False
        '
        'rbtUklad2
        '
        Me.rbtUklad2.BackColor = System.Drawing.Color.White
        Me.rbtUklad2.Image = CType(resources.GetObject("rbtUklad2.Image"), System.Drawing.Image)
        Me.rbtUklad2.Location = New System.Drawing.Point(300, 13)
        Me.rbtUklad2.Name = "rbtUklad2"
        Me.rbtUklad2.Size = New System.Drawing.Size(306, 33)
        Me.rbtUklad2.TabIndex = 2
        Me.rbtUklad2.TabStop = True
        Me.rbtUklad2.UseVisualStyleBackColor = False
        '
        'rbtUklad1
        '
        Me.rbtUklad1.BackColor = System.Drawing.Color.White
        Me.rbtUklad1.Image = CType(resources.GetObject("rbtUklad1.Image"), System.Drawing.Image)
        Me.rbtUklad1.Location = New System.Drawing.Point(11, 46)
        Me.rbtUklad1.Name = "rbtUklad1"
        Me.rbtUklad1.Size = New System.Drawing.Size(217, 33)
        Me.rbtUklad1.TabIndex = 1
        Me.rbtUklad1.TabStop = True
        Me.rbtUklad1.UseVisualStyleBackColor = False
        '
        'rbtUklad0
        '
        Me.rbtUklad0.BackColor = System.Drawing.Color.White
        Me.rbtUklad0.Image = CType(resources.GetObject("rbtUklad0.Image"), System.Drawing.Image)
        Me.rbtUklad0.Location = New System.Drawing.Point(11, 10)
        Me.rbtUklad0.Name = "rbtUklad0"
        Me.rbtUklad0.Size = New System.Drawing.Size(126, 33)
        Me.rbtUklad0.TabIndex = 0
        Me.rbtUklad0.TabStop = True
        Me.rbtUklad0.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.PictureBox10)
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(603, 481)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        '
        'PictureBox10
        '
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox10.Location = New System.Drawing.Point(8, 109)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(585, 48)
        Me.PictureBox10.TabIndex = 10
        Me.PictureBox10.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.PictureBox6)
        Me.Panel5.Controls.Add(Me.txbL)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(8, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(585, 70)
        Me.Panel5.TabIndex = 9
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(349, 57)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'txbL
        '
        Me.txbL.Location = New System.Drawing.Point(501, 30)
        Me.txbL.Name = "txbL"
        Me.txbL.Size = New System.Drawing.Size(63, 27)
        Me.txbL.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(436, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "L [m]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(355, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Rozpiętość"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.PictureBox12)
        Me.Panel4.Controls.Add(Me.PictureBox11)
        Me.Panel4.Controls.Add(Me.txbN)
        Me.Panel4.Controls.Add(Me.txbQdN)
        Me.Panel4.Controls.Add(Me.txbqL200)
        Me.Panel4.Controls.Add(Me.txbW)
        Me.Panel4.Controls.Add(Me.txbQd)
        Me.Panel4.Controls.Add(Me.PictureBox9)
        Me.Panel4.Controls.Add(Me.PictureBox7)
        Me.Panel4.Controls.Add(Me.PictureBox8)
        Me.Panel4.Location = New System.Drawing.Point(10, 175)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(583, 288)
        Me.Panel4.TabIndex = 2
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(360, 15)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(129, 258)
        Me.PictureBox12.TabIndex = 26
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(17, 15)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(330, 45)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 25
        Me.PictureBox11.TabStop = False
        '
        'txbN
        '
        Me.txbN.ForeColor = System.Drawing.Color.Red
        Me.txbN.Location = New System.Drawing.Point(499, 96)
        Me.txbN.Name = "txbN"
        Me.txbN.Size = New System.Drawing.Size(63, 27)
        Me.txbN.TabIndex = 24
        '
        'txbQdN
        '
        Me.txbQdN.ForeColor = System.Drawing.Color.Red
        Me.txbQdN.Location = New System.Drawing.Point(499, 62)
        Me.txbQdN.Name = "txbQdN"
        Me.txbQdN.Size = New System.Drawing.Size(63, 27)
        Me.txbQdN.TabIndex = 23
        '
        'txbqL200
        '
        Me.txbqL200.ForeColor = System.Drawing.Color.Green
        Me.txbqL200.Location = New System.Drawing.Point(499, 197)
        Me.txbqL200.Name = "txbqL200"
        Me.txbqL200.Size = New System.Drawing.Size(63, 27)
        Me.txbqL200.TabIndex = 22
        '
        'txbW
        '
        Me.txbW.ForeColor = System.Drawing.Color.Blue
        Me.txbW.Location = New System.Drawing.Point(499, 147)
        Me.txbW.Name = "txbW"
        Me.txbW.Size = New System.Drawing.Size(63, 27)
        Me.txbW.TabIndex = 21
        '
        'txbQd
        '
        Me.txbQd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txbQd.Location = New System.Drawing.Point(499, 15)
        Me.txbQd.Name = "txbQd"
        Me.txbQd.Size = New System.Drawing.Size(63, 27)
        Me.txbQd.TabIndex = 20
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(24, 194)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(330, 81)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 17
        Me.PictureBox9.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(24, 134)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(330, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 15
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(17, 76)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(330, 45)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 1
        Me.PictureBox8.TabStop = False
        '
        'btnExit
        '
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.btnExit.Location = New System.Drawing.Point(454, 566)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 15)
        Me.btnExit.TabIndex = 1
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "zamknij.bmp")
        Me.ImageList1.Images.SetKeyName(1, "zamkn_exit.bmp")
        Me.ImageList1.Images.SetKeyName(2, "zamknij_r.bmp")
        Me.ImageList1.Images.SetKeyName(3, "kijarat.bmp")
        '
        'btnSzukaj1
        '
        Me.btnSzukaj1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSzukaj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnSzukaj1.Location = New System.Drawing.Point(4, 520)
        Me.btnSzukaj1.Name = "btnSzukaj1"
        Me.btnSzukaj1.Size = New System.Drawing.Size(298, 32)
        Me.btnSzukaj1.TabIndex = 2
        Me.btnSzukaj1.Text = "Wybierz1"
        Me.btnSzukaj1.UseVisualStyleBackColor = True
        '
        'btnSzukaj2
        '
        Me.btnSzukaj2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSzukaj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnSzukaj2.Location = New System.Drawing.Point(4, 566)
        Me.btnSzukaj2.Name = "btnSzukaj2"
        Me.btnSzukaj2.Size = New System.Drawing.Size(299, 32)
        Me.btnSzukaj2.TabIndex = 3
        Me.btnSzukaj2.Text = "Wybierz_wszy"
        Me.btnSzukaj2.UseVisualStyleBackColor = True
        '
        'btnWybrana
        '
        Me.btnWybrana.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnWybrana.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnWybrana.Location = New System.Drawing.Point(329, 520)
        Me.btnWybrana.Name = "btnWybrana"
        Me.btnWybrana.Size = New System.Drawing.Size(278, 32)
        Me.btnWybrana.TabIndex = 4
        Me.btnWybrana.Text = "Wybrana"
        Me.btnWybrana.UseVisualStyleBackColor = True
        '
        'DP7_Dane
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(611, 604)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWybrana)
        Me.Controls.Add(Me.btnSzukaj2)
        Me.Controls.Add(Me.btnSzukaj1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DP7_Dane"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALLETOR 5.0"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.grbPokrycie.ResumeLayout(False)
        Me.grbPokrycie.PerformLayout()
        Me.grbStal.ResumeLayout(False)
        Me.grbStal.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents btnExit As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblTytul As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents lblWer As Label
    Friend WithEvents grbStal As GroupBox
    Friend WithEvents btnZ As Button
    Friend WithEvents btnSP As Button
    Friend WithEvents btnS As Button
    Friend WithEvents btnCP As Button
    Friend WithEvents btnC As Button
    Friend WithEvents btnU As Button
    Friend WithEvents chkS390 As CheckBox
    Friend WithEvents chkS350 As CheckBox
    Friend WithEvents grbPokrycie As GroupBox
    Friend WithEvents rbtPokry2 As RadioButton
    Friend WithEvents rbtPokry1 As RadioButton
    Friend WithEvents rbtPokry0 As RadioButton
    Friend WithEvents rbtUklad0 As RadioButton
    Friend WithEvents rbtUklad1 As RadioButton
    Friend WithEvents rbtUklad3 As RadioButton
    Friend WithEvents rbtUklad2 As RadioButton
    Friend WithEvents rbtUklad14 As RadioButton
    Friend WithEvents rbtUklad13 As RadioButton
    Friend WithEvents rbtUklad12 As RadioButton
    Friend WithEvents rbtUklad11 As RadioButton
    Friend WithEvents rbtUklad10 As RadioButton
    Friend WithEvents rbtUklad9 As RadioButton
    Friend WithEvents rbtUklad8 As RadioButton
    Friend WithEvents rbtUklad7 As RadioButton
    Friend WithEvents rbtUklad6 As RadioButton
    Friend WithEvents rbtUklad5 As RadioButton
    Friend WithEvents rbtUklad4 As RadioButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents txbL As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents txbQd As TextBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents txbN As TextBox
    Friend WithEvents txbQdN As TextBox
    Friend WithEvents txbqL200 As TextBox
    Friend WithEvents txbW As TextBox
    Friend WithEvents btnSzukaj1 As Button
    Friend WithEvents btnSzukaj2 As Button
    Friend WithEvents btnWybrana As Button
    Friend WithEvents PictureBox12 As PictureBox
End Class
