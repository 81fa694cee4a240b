Namespace CyreRia
Partial Class bar
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bar))
        Me.anib = New System.Windows.Forms.Timer(Me.components)
        Me.anis = New System.Windows.Forms.Timer(Me.components)
        Me.fold = New System.Windows.Forms.ListBox()
        Me.fil = New System.Windows.Forms.ListBox()
        Me.jam = New System.Windows.Forms.Timer(Me.components)
        Me.filo = New System.Windows.Forms.ListBox()
        Me.fila1 = New System.Windows.Forms.Timer(Me.components)
        Me.fila2 = New System.Windows.Forms.Timer(Me.components)
        Me.fol1 = New System.Windows.Forms.Timer(Me.components)
        Me.fol2 = New System.Windows.Forms.Timer(Me.components)
        Me.filemenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePictureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ope = New System.Windows.Forms.OpenFileDialog()
        Me.check = New System.Windows.Forms.Timer(Me.components)
        Me.menu2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RenameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePictureToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ani = New System.Windows.Forms.Timer(Me.components)
        Me.anik = New System.Windows.Forms.Timer(Me.components)
        Me.fdown = New System.Windows.Forms.PictureBox()
        Me.fup = New System.Windows.Forms.PictureBox()
        Me.upf = New System.Windows.Forms.PictureBox()
        Me.downf = New System.Windows.Forms.PictureBox()
        Me.xtbar = New System.Windows.Forms.Panel()
        Me.namaapp = New System.Windows.Forms.Label()
        Me.musik = New System.Windows.Forms.Label()
        Me.waktu = New System.Windows.Forms.Label()
        Me.restor = New System.Windows.Forms.PictureBox()
        Me.clos = New System.Windows.Forms.PictureBox()
        Me.minim = New System.Windows.Forms.PictureBox()
        Me.tabs = New CyreRia.DoubleBufferPanel()
        Me.applic = New CyreRia.DoubleBufferPanel()
        Me.acc = New CyreRia.DoubleBufferPanel()
        Me.ref = New System.Windows.Forms.PictureBox()
        Me.cate = New System.Windows.Forms.PictureBox()
        Me.sshot = New System.Windows.Forms.PictureBox()
        Me.musics = New System.Windows.Forms.PictureBox()
        Me.tools = New System.Windows.Forms.PictureBox()
        Me.home = New System.Windows.Forms.PictureBox()
        Me.note = New System.Windows.Forms.PictureBox()
        Me.filemenu.SuspendLayout()
        Me.menu2.SuspendLayout()
        CType(Me.fdown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.upf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.downf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtbar.SuspendLayout()
        CType(Me.restor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.acc.SuspendLayout()
        CType(Me.ref, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sshot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.musics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.home, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.note, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'anib
        '
        Me.anib.Interval = 1
        '
        'anis
        '
        Me.anis.Interval = 1
        '
        'fold
        '
        Me.fold.FormattingEnabled = True
        Me.fold.Location = New System.Drawing.Point(678, 3)
        Me.fold.Name = "fold"
        Me.fold.Size = New System.Drawing.Size(19, 30)
        Me.fold.TabIndex = 5
        Me.fold.Visible = False
        '
        'fil
        '
        Me.fil.FormattingEnabled = True
        Me.fil.Location = New System.Drawing.Point(703, 5)
        Me.fil.Name = "fil"
        Me.fil.ScrollAlwaysVisible = True
        Me.fil.Size = New System.Drawing.Size(26, 43)
        Me.fil.TabIndex = 6
        Me.fil.Visible = False
        '
        'jam
        '
        Me.jam.Enabled = True
        '
        'filo
        '
        Me.filo.FormattingEnabled = True
        Me.filo.Location = New System.Drawing.Point(735, 2)
        Me.filo.Name = "filo"
        Me.filo.ScrollAlwaysVisible = True
        Me.filo.Size = New System.Drawing.Size(26, 43)
        Me.filo.TabIndex = 11
        Me.filo.Visible = False
        '
        'fila1
        '
        Me.fila1.Interval = 1
        '
        'fila2
        '
        Me.fila2.Interval = 1
        '
        'fol1
        '
        Me.fol1.Interval = 1
        '
        'fol2
        '
        Me.fol2.Interval = 1
        '
        'filemenu
        '
        Me.filemenu.BackColor = System.Drawing.SystemColors.Control
        Me.filemenu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filemenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.OpenFolderToolStripMenuItem, Me.ChangePictureToolStripMenuItem, Me.RenameToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.filemenu.Name = "filemenu"
        Me.filemenu.Size = New System.Drawing.Size(169, 114)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.OpenToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'OpenFolderToolStripMenuItem
        '
        Me.OpenFolderToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenFolderToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenFolderToolStripMenuItem.Name = "OpenFolderToolStripMenuItem"
        Me.OpenFolderToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OpenFolderToolStripMenuItem.Text = "Open Folder"
        '
        'ChangePictureToolStripMenuItem
        '
        Me.ChangePictureToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangePictureToolStripMenuItem.Name = "ChangePictureToolStripMenuItem"
        Me.ChangePictureToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ChangePictureToolStripMenuItem.Text = "Change Picture"
        '
        'RenameToolStripMenuItem
        '
        Me.RenameToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RenameToolStripMenuItem.Name = "RenameToolStripMenuItem"
        Me.RenameToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.RenameToolStripMenuItem.Text = "Rename"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'check
        '
        Me.check.Enabled = True
        Me.check.Interval = 1
        '
        'menu2
        '
        Me.menu2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenameToolStripMenuItem1, Me.ChangePictureToolStripMenuItem1, Me.AddFileToolStripMenuItem, Me.AddFolderToolStripMenuItem, Me.RemoveToolStripMenuItem1})
        Me.menu2.Name = "menu2"
        Me.menu2.Size = New System.Drawing.Size(170, 114)
        '
        'RenameToolStripMenuItem1
        '
        Me.RenameToolStripMenuItem1.Name = "RenameToolStripMenuItem1"
        Me.RenameToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.RenameToolStripMenuItem1.Text = "Rename"
        '
        'ChangePictureToolStripMenuItem1
        '
        Me.ChangePictureToolStripMenuItem1.Name = "ChangePictureToolStripMenuItem1"
        Me.ChangePictureToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ChangePictureToolStripMenuItem1.Text = "Change Picture"
        '
        'AddFileToolStripMenuItem
        '
        Me.AddFileToolStripMenuItem.Name = "AddFileToolStripMenuItem"
        Me.AddFileToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AddFileToolStripMenuItem.Text = "Add File"
        '
        'AddFolderToolStripMenuItem
        '
        Me.AddFolderToolStripMenuItem.Name = "AddFolderToolStripMenuItem"
        Me.AddFolderToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AddFolderToolStripMenuItem.Text = "Add Folder"
        '
        'RemoveToolStripMenuItem1
        '
        Me.RemoveToolStripMenuItem1.Name = "RemoveToolStripMenuItem1"
        Me.RemoveToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.RemoveToolStripMenuItem1.Text = "Remove"
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1
        '
        'fdown
        '
        Me.fdown.BackColor = System.Drawing.Color.Transparent
        Me.fdown.BackgroundImage = My.Resources.Resources.xtremebar1
        Me.fdown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fdown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fdown.Image = My.Resources.Resources.down
        Me.fdown.InitialImage = My.Resources.Resources.down
        Me.fdown.Location = New System.Drawing.Point(858, 20)
        Me.fdown.Name = "fdown"
        Me.fdown.Size = New System.Drawing.Size(16, 16)
        Me.fdown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fdown.TabIndex = 14
        Me.fdown.TabStop = False
        '
        'fup
        '
        Me.fup.BackColor = System.Drawing.Color.Transparent
        Me.fup.BackgroundImage = My.Resources.Resources.xtremebar1
        Me.fup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fup.Image = My.Resources.Resources.up
        Me.fup.InitialImage = My.Resources.Resources.up
        Me.fup.Location = New System.Drawing.Point(858, 2)
        Me.fup.Name = "fup"
        Me.fup.Size = New System.Drawing.Size(16, 16)
        Me.fup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fup.TabIndex = 13
        Me.fup.TabStop = False
        '
        'upf
        '
        Me.upf.BackColor = System.Drawing.Color.Transparent
        Me.upf.BackgroundImage = My.Resources.Resources.xtremebar1
        Me.upf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.upf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.upf.Image = My.Resources.Resources.up
        Me.upf.InitialImage = My.Resources.Resources.up
        Me.upf.Location = New System.Drawing.Point(783, 2)
        Me.upf.Name = "upf"
        Me.upf.Size = New System.Drawing.Size(15, 16)
        Me.upf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.upf.TabIndex = 10
        Me.upf.TabStop = False
        '
        'downf
        '
        Me.downf.BackColor = System.Drawing.Color.Transparent
        Me.downf.BackgroundImage = My.Resources.Resources.xtremebar1
        Me.downf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.downf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.downf.Image = My.Resources.Resources.down
        Me.downf.InitialImage = My.Resources.Resources.down
        Me.downf.Location = New System.Drawing.Point(783, 20)
        Me.downf.Name = "downf"
        Me.downf.Size = New System.Drawing.Size(15, 16)
        Me.downf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.downf.TabIndex = 9
        Me.downf.TabStop = False
        '
        'xtbar
        '
        Me.xtbar.BackColor = System.Drawing.Color.Transparent
        Me.xtbar.BackgroundImage = My.Resources.Resources.xtremebar1
        Me.xtbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.xtbar.Controls.Add(Me.namaapp)
        Me.xtbar.Controls.Add(Me.musik)
        Me.xtbar.Controls.Add(Me.waktu)
        Me.xtbar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xtbar.Location = New System.Drawing.Point(378, 1)
        Me.xtbar.Name = "xtbar"
        Me.xtbar.Size = New System.Drawing.Size(213, 33)
        Me.xtbar.TabIndex = 4
        '
        'namaapp
        '
        Me.namaapp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.namaapp.Font = New System.Drawing.Font("Maiandra GD", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namaapp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.namaapp.Location = New System.Drawing.Point(3, 7)
        Me.namaapp.Name = "namaapp"
        Me.namaapp.Size = New System.Drawing.Size(207, 26)
        Me.namaapp.TabIndex = 3
        Me.namaapp.Text = "CyreRia version 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.namaapp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.namaapp.Visible = False
        '
        'musik
        '
        Me.musik.Cursor = System.Windows.Forms.Cursors.Hand
        Me.musik.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.musik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.musik.Location = New System.Drawing.Point(5, 5)
        Me.musik.Name = "musik"
        Me.musik.Size = New System.Drawing.Size(207, 30)
        Me.musik.TabIndex = 2
        Me.musik.Text = "Now Playing"
        Me.musik.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'waktu
        '
        Me.waktu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.waktu.Font = New System.Drawing.Font("MS Reference Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.waktu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.waktu.Location = New System.Drawing.Point(3, 5)
        Me.waktu.Name = "waktu"
        Me.waktu.Size = New System.Drawing.Size(207, 29)
        Me.waktu.TabIndex = 1
        Me.waktu.Text = "00 : 00"
        Me.waktu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'restor
        '
        Me.restor.BackColor = System.Drawing.Color.Transparent
        Me.restor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.restor.Image = My.Resources.Resources.closeallbtn
        Me.restor.InitialImage = My.Resources.Resources.closeallbtn
        Me.restor.Location = New System.Drawing.Point(69, 8)
        Me.restor.Name = "restor"
        Me.restor.Size = New System.Drawing.Size(22, 21)
        Me.restor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.restor.TabIndex = 2
        Me.restor.TabStop = False
        '
        'clos
        '
        Me.clos.BackColor = System.Drawing.Color.Transparent
        Me.clos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.clos.Image = My.Resources.Resources.closebtn
        Me.clos.InitialImage = My.Resources.Resources.closebtn
        Me.clos.Location = New System.Drawing.Point(12, 8)
        Me.clos.Name = "clos"
        Me.clos.Size = New System.Drawing.Size(23, 21)
        Me.clos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.clos.TabIndex = 1
        Me.clos.TabStop = False
        '
        'minim
        '
        Me.minim.BackColor = System.Drawing.Color.Transparent
        Me.minim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.minim.Image = My.Resources.Resources.minbtn
        Me.minim.InitialImage = My.Resources.Resources.minbtn
        Me.minim.Location = New System.Drawing.Point(41, 8)
        Me.minim.Name = "minim"
        Me.minim.Size = New System.Drawing.Size(22, 21)
        Me.minim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.minim.TabIndex = 0
        Me.minim.TabStop = False
        '
        'tabs
        '
        Me.tabs.AllowDrop = True
        Me.tabs.BackColor = System.Drawing.Color.Transparent
        Me.tabs.Location = New System.Drawing.Point(952, 8)
        Me.tabs.Name = "tabs"
        Me.tabs.Size = New System.Drawing.Size(16, 27)
        Me.tabs.TabIndex = 12
        Me.tabs.Visible = False
        '
        'applic
        '
        Me.applic.AllowDrop = True
        Me.applic.BackColor = System.Drawing.Color.Transparent
        Me.applic.Location = New System.Drawing.Point(761, 9)
        Me.applic.Name = "applic"
        Me.applic.Size = New System.Drawing.Size(16, 27)
        Me.applic.TabIndex = 8
        '
        'acc
        '
        Me.acc.BackColor = System.Drawing.Color.Transparent
        Me.acc.Controls.Add(Me.ref)
        Me.acc.Controls.Add(Me.cate)
        Me.acc.Controls.Add(Me.sshot)
        Me.acc.Controls.Add(Me.musics)
        Me.acc.Controls.Add(Me.tools)
        Me.acc.Controls.Add(Me.home)
        Me.acc.Controls.Add(Me.note)
        Me.acc.Location = New System.Drawing.Point(97, 2)
        Me.acc.Name = "acc"
        Me.acc.Size = New System.Drawing.Size(285, 33)
        Me.acc.TabIndex = 7
        '
        'ref
        '
        Me.ref.BackColor = System.Drawing.Color.Transparent
        Me.ref.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ref.Image = My.Resources.Resources.Refresh
        Me.ref.InitialImage = My.Resources.Resources.Refresh
        Me.ref.Location = New System.Drawing.Point(242, 1)
        Me.ref.Name = "ref"
        Me.ref.Size = New System.Drawing.Size(33, 32)
        Me.ref.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ref.TabIndex = 18
        Me.ref.TabStop = False
        '
        'cate
        '
        Me.cate.BackColor = System.Drawing.Color.Transparent
        Me.cate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cate.Image = My.Resources.Resources.add
        Me.cate.InitialImage = My.Resources.Resources.add
        Me.cate.Location = New System.Drawing.Point(203, 0)
        Me.cate.Name = "cate"
        Me.cate.Size = New System.Drawing.Size(33, 32)
        Me.cate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cate.TabIndex = 17
        Me.cate.TabStop = False
        '
        'sshot
        '
        Me.sshot.BackColor = System.Drawing.Color.Transparent
        Me.sshot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sshot.Image = My.Resources.Resources.sshot
        Me.sshot.InitialImage = My.Resources.Resources.sshot
        Me.sshot.Location = New System.Drawing.Point(86, -1)
        Me.sshot.Name = "sshot"
        Me.sshot.Size = New System.Drawing.Size(34, 32)
        Me.sshot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.sshot.TabIndex = 16
        Me.sshot.TabStop = False
        '
        'musics
        '
        Me.musics.BackColor = System.Drawing.Color.Transparent
        Me.musics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.musics.Image = My.Resources.Resources.music
        Me.musics.InitialImage = My.Resources.Resources.music
        Me.musics.Location = New System.Drawing.Point(164, 0)
        Me.musics.Name = "musics"
        Me.musics.Size = New System.Drawing.Size(33, 32)
        Me.musics.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.musics.TabIndex = 15
        Me.musics.TabStop = False
        '
        'tools
        '
        Me.tools.BackColor = System.Drawing.Color.Transparent
        Me.tools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tools.Image = My.Resources.Resources.controlpanel
        Me.tools.InitialImage = My.Resources.Resources.controlpanel
        Me.tools.Location = New System.Drawing.Point(126, 1)
        Me.tools.Name = "tools"
        Me.tools.Size = New System.Drawing.Size(32, 30)
        Me.tools.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tools.TabIndex = 14
        Me.tools.TabStop = False
        '
        'home
        '
        Me.home.BackColor = System.Drawing.Color.Transparent
        Me.home.Cursor = System.Windows.Forms.Cursors.Hand
        Me.home.Image = My.Resources.Resources.startlogo
        Me.home.InitialImage = My.Resources.Resources.startlogo
        Me.home.Location = New System.Drawing.Point(12, 1)
        Me.home.Name = "home"
        Me.home.Size = New System.Drawing.Size(31, 30)
        Me.home.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.home.TabIndex = 13
        Me.home.TabStop = False
        '
        'note
        '
        Me.note.BackColor = System.Drawing.Color.Transparent
        Me.note.Cursor = System.Windows.Forms.Cursors.Hand
        Me.note.Image = My.Resources.Resources.harshnote
        Me.note.InitialImage = My.Resources.Resources.harshnote
        Me.note.Location = New System.Drawing.Point(49, 0)
        Me.note.Name = "note"
        Me.note.Size = New System.Drawing.Size(31, 31)
        Me.note.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.note.TabIndex = 12
        Me.note.TabStop = False
        '
        'bar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1147, 36)
        Me.Controls.Add(Me.fdown)
        Me.Controls.Add(Me.fup)
        Me.Controls.Add(Me.tabs)
        Me.Controls.Add(Me.filo)
        Me.Controls.Add(Me.fil)
        Me.Controls.Add(Me.upf)
        Me.Controls.Add(Me.downf)
        Me.Controls.Add(Me.applic)
        Me.Controls.Add(Me.fold)
        Me.Controls.Add(Me.xtbar)
        Me.Controls.Add(Me.restor)
        Me.Controls.Add(Me.clos)
        Me.Controls.Add(Me.minim)
        Me.Controls.Add(Me.acc)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "bar"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.filemenu.ResumeLayout(False)
        Me.menu2.ResumeLayout(False)
        CType(Me.fdown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.upf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.downf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtbar.ResumeLayout(False)
        CType(Me.restor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.acc.ResumeLayout(False)
        CType(Me.ref, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sshot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.musics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.home, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.note, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
