Namespace CyreRia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class themez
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(themez))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ope = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cd = New System.Windows.Forms.ColorDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.musik = New System.Windows.Forms.PictureBox()
        Me.downf = New System.Windows.Forms.PictureBox()
        Me.upf = New System.Windows.Forms.PictureBox()
        Me.sbar = New System.Windows.Forms.PictureBox()
        Me.bars = New System.Windows.Forms.PictureBox()
        Me.xtbar = New System.Windows.Forms.PictureBox()
        Me.ex = New System.Windows.Forms.PictureBox()
        Me.theme = New System.Windows.Forms.PictureBox()
        Me.contr = New System.Windows.Forms.PictureBox()
        Me.[lock] = New System.Windows.Forms.PictureBox()
        Me.exp = New System.Windows.Forms.PictureBox()
        Me.webs = New System.Windows.Forms.PictureBox()
        Me.musics = New System.Windows.Forms.PictureBox()
        Me.sshot = New System.Windows.Forms.PictureBox()
        Me.restor = New System.Windows.Forms.PictureBox()
        Me.tools = New System.Windows.Forms.PictureBox()
        Me.clos = New System.Windows.Forms.PictureBox()
        Me.note = New System.Windows.Forms.PictureBox()
        Me.minim = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.musik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.downf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.upf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.theme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.[lock], System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.exp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.webs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.musics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sshot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.restor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.note, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Default Themes : Digital Themes"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(217, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(155, 24)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Apply Default Themes"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button40)
        Me.GroupBox1.Controls.Add(Me.Button39)
        Me.GroupBox1.Controls.Add(Me.musik)
        Me.GroupBox1.Controls.Add(Me.Button37)
        Me.GroupBox1.Controls.Add(Me.Button36)
        Me.GroupBox1.Controls.Add(Me.Button35)
        Me.GroupBox1.Controls.Add(Me.Button34)
        Me.GroupBox1.Controls.Add(Me.downf)
        Me.GroupBox1.Controls.Add(Me.upf)
        Me.GroupBox1.Controls.Add(Me.Button33)
        Me.GroupBox1.Controls.Add(Me.Button32)
        Me.GroupBox1.Controls.Add(Me.Button31)
        Me.GroupBox1.Controls.Add(Me.Button30)
        Me.GroupBox1.Controls.Add(Me.Button29)
        Me.GroupBox1.Controls.Add(Me.Button28)
        Me.GroupBox1.Controls.Add(Me.sbar)
        Me.GroupBox1.Controls.Add(Me.bars)
        Me.GroupBox1.Controls.Add(Me.xtbar)
        Me.GroupBox1.Controls.Add(Me.Button27)
        Me.GroupBox1.Controls.Add(Me.Button26)
        Me.GroupBox1.Controls.Add(Me.Button25)
        Me.GroupBox1.Controls.Add(Me.Button24)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Button21)
        Me.GroupBox1.Controls.Add(Me.Button20)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.ex)
        Me.GroupBox1.Controls.Add(Me.theme)
        Me.GroupBox1.Controls.Add(Me.Button19)
        Me.GroupBox1.Controls.Add(Me.contr)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.[lock])
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.exp)
        Me.GroupBox1.Controls.Add(Me.webs)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.musics)
        Me.GroupBox1.Controls.Add(Me.sshot)
        Me.GroupBox1.Controls.Add(Me.restor)
        Me.GroupBox1.Controls.Add(Me.tools)
        Me.GroupBox1.Controls.Add(Me.clos)
        Me.GroupBox1.Controls.Add(Me.note)
        Me.GroupBox1.Controls.Add(Me.minim)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(391, 492)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customize Themes"
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(314, 377)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(66, 28)
        Me.Button40.TabIndex = 64
        Me.Button40.Text = "Default"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(242, 377)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(66, 28)
        Me.Button39.TabIndex = 63
        Me.Button39.Text = "Browse"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(314, 449)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(66, 28)
        Me.Button37.TabIndex = 61
        Me.Button37.Text = "Default"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(314, 415)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(66, 28)
        Me.Button36.TabIndex = 60
        Me.Button36.Text = "Default"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(242, 449)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(66, 28)
        Me.Button35.TabIndex = 59
        Me.Button35.Text = "Browse"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(242, 415)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(66, 28)
        Me.Button34.TabIndex = 58
        Me.Button34.Text = "Browse"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(314, 330)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(66, 28)
        Me.Button33.TabIndex = 55
        Me.Button33.Text = "Default"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(314, 283)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(66, 28)
        Me.Button32.TabIndex = 54
        Me.Button32.Text = "Default"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(314, 236)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(66, 28)
        Me.Button31.TabIndex = 53
        Me.Button31.Text = "Default"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(242, 330)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(66, 28)
        Me.Button30.TabIndex = 52
        Me.Button30.Text = "Browse"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(242, 283)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(66, 28)
        Me.Button29.TabIndex = 51
        Me.Button29.Text = "Browse"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(242, 236)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(66, 28)
        Me.Button28.TabIndex = 50
        Me.Button28.Text = "Browse"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(314, 189)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(66, 28)
        Me.Button27.TabIndex = 46
        Me.Button27.Text = "Default"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(314, 138)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(66, 28)
        Me.Button26.TabIndex = 45
        Me.Button26.Text = "Default"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(314, 84)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(66, 28)
        Me.Button25.TabIndex = 44
        Me.Button25.Text = "Default"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(314, 37)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(66, 28)
        Me.Button24.TabIndex = 43
        Me.Button24.Text = "Default"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(122, 138)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(66, 28)
        Me.Button23.TabIndex = 42
        Me.Button23.Text = "Default"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(242, 189)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(66, 28)
        Me.Button22.TabIndex = 41
        Me.Button22.Text = "Browse"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(242, 138)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(66, 28)
        Me.Button21.TabIndex = 40
        Me.Button21.Text = "Browse"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(242, 84)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(66, 28)
        Me.Button20.TabIndex = 39
        Me.Button20.Text = "Browse"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(242, 37)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(66, 28)
        Me.Button14.TabIndex = 38
        Me.Button14.Text = "Browse"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(50, 138)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(66, 28)
        Me.Button5.TabIndex = 37
        Me.Button5.Text = "Browse"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(120, 377)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(66, 28)
        Me.Button19.TabIndex = 36
        Me.Button19.Text = "Default"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(120, 330)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(66, 28)
        Me.Button18.TabIndex = 35
        Me.Button18.Text = "Default"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(120, 283)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(66, 28)
        Me.Button17.TabIndex = 34
        Me.Button17.Text = "Default"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(120, 236)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(66, 28)
        Me.Button16.TabIndex = 33
        Me.Button16.Text = "Default"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(120, 189)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(66, 28)
        Me.Button15.TabIndex = 32
        Me.Button15.Text = "Default"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(120, 95)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(66, 28)
        Me.Button13.TabIndex = 30
        Me.Button13.Text = "Default"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(120, 60)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(66, 28)
        Me.Button12.TabIndex = 29
        Me.Button12.Text = "Default"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(120, 25)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(66, 28)
        Me.Button11.TabIndex = 28
        Me.Button11.Text = "Default"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(50, 377)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(66, 28)
        Me.Button10.TabIndex = 27
        Me.Button10.Text = "Browse"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(50, 330)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(66, 28)
        Me.Button9.TabIndex = 24
        Me.Button9.Text = "Browse"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(50, 283)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(66, 28)
        Me.Button8.TabIndex = 23
        Me.Button8.Text = "Browse"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(50, 236)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(66, 28)
        Me.Button7.TabIndex = 22
        Me.Button7.Text = "Browse"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(50, 189)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(66, 28)
        Me.Button6.TabIndex = 21
        Me.Button6.Text = "Browse"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(48, 95)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 28)
        Me.Button4.TabIndex = 19
        Me.Button4.Text = "Browse"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(48, 60)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(66, 28)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "Browse"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(48, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 28)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Browse"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ope
        '
        Me.ope.FileName = "OpenFileDialog1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(388, 40)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "To customize themes just change it's picture and it will be saved automatically. " &
    "Remember to keep the image in place"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(294, 78)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(101, 24)
        Me.Button38.TabIndex = 5
        Me.Button38.Text = "Set Font Color"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.ForeColor = System.Drawing.Color.Lime
        Me.Label3.Location = New System.Drawing.Point(220, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Text Color"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'musik
        '
        Me.musik.Cursor = System.Windows.Forms.Cursors.Hand
        Me.musik.Image = My.Resources.bar
        Me.musik.InitialImage = My.Resources.bar
        Me.musik.Location = New System.Drawing.Point(192, 364)
        Me.musik.Name = "musik"
        Me.musik.Size = New System.Drawing.Size(44, 41)
        Me.musik.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.musik.TabIndex = 62
        Me.musik.TabStop = False
        '
        'downf
        '
        Me.downf.BackColor = System.Drawing.Color.Transparent
        Me.downf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.downf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.downf.Image = My.Resources.down
        Me.downf.InitialImage = My.Resources.downarrow
        Me.downf.Location = New System.Drawing.Point(202, 453)
        Me.downf.Name = "downf"
        Me.downf.Size = New System.Drawing.Size(25, 24)
        Me.downf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.downf.TabIndex = 57
        Me.downf.TabStop = False
        '
        'upf
        '
        Me.upf.BackColor = System.Drawing.Color.Transparent
        Me.upf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.upf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.upf.Image = My.Resources.up
        Me.upf.InitialImage = My.Resources.uparrow
        Me.upf.Location = New System.Drawing.Point(202, 423)
        Me.upf.Name = "upf"
        Me.upf.Size = New System.Drawing.Size(25, 24)
        Me.upf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.upf.TabIndex = 56
        Me.upf.TabStop = False
        '
        'sbar
        '
        Me.sbar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sbar.Image = My.Resources.bar
        Me.sbar.InitialImage = My.Resources.bar
        Me.sbar.Location = New System.Drawing.Point(192, 317)
        Me.sbar.Name = "sbar"
        Me.sbar.Size = New System.Drawing.Size(44, 41)
        Me.sbar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.sbar.TabIndex = 49
        Me.sbar.TabStop = False
        '
        'bars
        '
        Me.bars.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bars.Image = My.Resources.bar
        Me.bars.InitialImage = My.Resources.bar
        Me.bars.Location = New System.Drawing.Point(192, 270)
        Me.bars.Name = "bars"
        Me.bars.Size = New System.Drawing.Size(44, 41)
        Me.bars.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bars.TabIndex = 48
        Me.bars.TabStop = False
        '
        'xtbar
        '
        Me.xtbar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xtbar.Image = My.Resources.xtremebar1
        Me.xtbar.InitialImage = My.Resources.xtremebar1
        Me.xtbar.Location = New System.Drawing.Point(192, 223)
        Me.xtbar.Name = "xtbar"
        Me.xtbar.Size = New System.Drawing.Size(44, 41)
        Me.xtbar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.xtbar.TabIndex = 47
        Me.xtbar.TabStop = False
        '
        'ex
        '
        Me.ex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ex.Image = My.Resources.desktops
        Me.ex.InitialImage = My.Resources.desktops
        Me.ex.Location = New System.Drawing.Point(192, 125)
        Me.ex.Name = "ex"
        Me.ex.Size = New System.Drawing.Size(44, 41)
        Me.ex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ex.TabIndex = 5
        Me.ex.TabStop = False
        '
        'theme
        '
        Me.theme.Cursor = System.Windows.Forms.Cursors.Hand
        Me.theme.Image = My.Resources.paint
        Me.theme.InitialImage = My.Resources.paint
        Me.theme.Location = New System.Drawing.Point(192, 176)
        Me.theme.Name = "theme"
        Me.theme.Size = New System.Drawing.Size(44, 41)
        Me.theme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.theme.TabIndex = 4
        Me.theme.TabStop = False
        '
        'contr
        '
        Me.contr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.contr.Image = My.Resources.system
        Me.contr.InitialImage = My.Resources.system
        Me.contr.Location = New System.Drawing.Point(0, 129)
        Me.contr.Name = "contr"
        Me.contr.Size = New System.Drawing.Size(44, 41)
        Me.contr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.contr.TabIndex = 3
        Me.contr.TabStop = False
        '
        'lock
        '
        Me.[lock].Cursor = System.Windows.Forms.Cursors.Hand
        Me.[lock].Image = My.Resources.lock
        Me.[lock].InitialImage = My.Resources.lock
        Me.[lock].Location = New System.Drawing.Point(192, 71)
        Me.[lock].Name = "lock"
        Me.[lock].Size = New System.Drawing.Size(44, 41)
        Me.[lock].SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.[lock].TabIndex = 2
        Me.[lock].TabStop = False
        '
        'exp
        '
        Me.exp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.exp.Image = My.Resources.explorer
        Me.exp.InitialImage = My.Resources.explorer
        Me.exp.Location = New System.Drawing.Point(192, 24)
        Me.exp.Name = "exp"
        Me.exp.Size = New System.Drawing.Size(44, 41)
        Me.exp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.exp.TabIndex = 26
        Me.exp.TabStop = False
        '
        'webs
        '
        Me.webs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.webs.Image = My.Resources.browsers
        Me.webs.InitialImage = My.Resources.browsers
        Me.webs.Location = New System.Drawing.Point(0, 364)
        Me.webs.Name = "webs"
        Me.webs.Size = New System.Drawing.Size(44, 41)
        Me.webs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.webs.TabIndex = 25
        Me.webs.TabStop = False
        '
        'musics
        '
        Me.musics.BackColor = System.Drawing.Color.Transparent
        Me.musics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.musics.Image = My.Resources.music
        Me.musics.InitialImage = My.Resources.music
        Me.musics.Location = New System.Drawing.Point(0, 317)
        Me.musics.Name = "musics"
        Me.musics.Size = New System.Drawing.Size(44, 41)
        Me.musics.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.musics.TabIndex = 15
        Me.musics.TabStop = False
        '
        'sshot
        '
        Me.sshot.BackColor = System.Drawing.Color.Transparent
        Me.sshot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sshot.Image = My.Resources.sshot
        Me.sshot.InitialImage = My.Resources.sshot
        Me.sshot.Location = New System.Drawing.Point(0, 223)
        Me.sshot.Name = "sshot"
        Me.sshot.Size = New System.Drawing.Size(44, 41)
        Me.sshot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.sshot.TabIndex = 16
        Me.sshot.TabStop = False
        '
        'restor
        '
        Me.restor.BackColor = System.Drawing.Color.Transparent
        Me.restor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.restor.Image = My.Resources.closeallbtn
        Me.restor.InitialImage = My.Resources.closeallbtn
        Me.restor.Location = New System.Drawing.Point(6, 94)
        Me.restor.Name = "restor"
        Me.restor.Size = New System.Drawing.Size(32, 29)
        Me.restor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.restor.TabIndex = 6
        Me.restor.TabStop = False
        '
        'tools
        '
        Me.tools.BackColor = System.Drawing.Color.Transparent
        Me.tools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tools.Image = My.Resources.controlpanel
        Me.tools.InitialImage = My.Resources.controlpanel
        Me.tools.Location = New System.Drawing.Point(0, 270)
        Me.tools.Name = "tools"
        Me.tools.Size = New System.Drawing.Size(44, 41)
        Me.tools.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tools.TabIndex = 14
        Me.tools.TabStop = False
        '
        'clos
        '
        Me.clos.BackColor = System.Drawing.Color.Transparent
        Me.clos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.clos.Image = My.Resources.closebtn
        Me.clos.InitialImage = My.Resources.closebtn
        Me.clos.Location = New System.Drawing.Point(6, 24)
        Me.clos.Name = "clos"
        Me.clos.Size = New System.Drawing.Size(32, 29)
        Me.clos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.clos.TabIndex = 5
        Me.clos.TabStop = False
        '
        'note
        '
        Me.note.BackColor = System.Drawing.Color.Transparent
        Me.note.Cursor = System.Windows.Forms.Cursors.Hand
        Me.note.Image = My.Resources.harshnote
        Me.note.InitialImage = My.Resources.harshnote
        Me.note.Location = New System.Drawing.Point(0, 176)
        Me.note.Name = "note"
        Me.note.Size = New System.Drawing.Size(44, 41)
        Me.note.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.note.TabIndex = 12
        Me.note.TabStop = False
        '
        'minim
        '
        Me.minim.BackColor = System.Drawing.Color.Transparent
        Me.minim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.minim.Image = My.Resources.minbtn
        Me.minim.InitialImage = My.Resources.minbtn
        Me.minim.Location = New System.Drawing.Point(6, 59)
        Me.minim.Name = "minim"
        Me.minim.Size = New System.Drawing.Size(32, 29)
        Me.minim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.minim.TabIndex = 4
        Me.minim.TabStop = False
        '
        'themez
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 600)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "themez"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Your Themes"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.musik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.downf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.upf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.theme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.contr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.[lock], System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.exp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.webs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.musics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sshot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.restor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.note, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents restor As System.Windows.Forms.PictureBox
    Friend WithEvents clos As System.Windows.Forms.PictureBox
    Friend WithEvents minim As System.Windows.Forms.PictureBox
    Friend WithEvents musics As System.Windows.Forms.PictureBox
    Friend WithEvents sshot As System.Windows.Forms.PictureBox
    Friend WithEvents tools As System.Windows.Forms.PictureBox
    Friend WithEvents note As System.Windows.Forms.PictureBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents webs As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents exp As System.Windows.Forms.PictureBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents ex As System.Windows.Forms.PictureBox
    Friend WithEvents theme As System.Windows.Forms.PictureBox
    Friend WithEvents contr As System.Windows.Forms.PictureBox
    Friend WithEvents [lock] As System.Windows.Forms.PictureBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents sbar As System.Windows.Forms.PictureBox
    Friend WithEvents bars As System.Windows.Forms.PictureBox
    Friend WithEvents xtbar As System.Windows.Forms.PictureBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents upf As System.Windows.Forms.PictureBox
    Friend WithEvents downf As System.Windows.Forms.PictureBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents ope As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cd As System.Windows.Forms.ColorDialog
    Friend WithEvents musik As System.Windows.Forms.PictureBox
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
End Namespace
