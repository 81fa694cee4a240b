Namespace CyreRia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class catbar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catbar))
        Me.applic = New System.Windows.Forms.ListBox()
        Me.anima = New System.Windows.Forms.Timer(Me.components)
        Me.animab = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.applico = New System.Windows.Forms.ListBox()
        Me.filemenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePictureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ope = New System.Windows.Forms.OpenFileDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.rowa = New CyreRia.DoubleBufferPanel()
        Me.upf = New System.Windows.Forms.PictureBox()
        Me.downf = New System.Windows.Forms.PictureBox()
        Me.apps = New CyreRia.DoubleBufferPanel()
        Me.filemenu.SuspendLayout()
        Me.rowa.SuspendLayout()
        CType(Me.upf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.downf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'applic
        '
        Me.applic.FormattingEnabled = True
        Me.applic.ItemHeight = 21
        Me.applic.Location = New System.Drawing.Point(95, 93)
        Me.applic.Name = "applic"
        Me.applic.Size = New System.Drawing.Size(17, 25)
        Me.applic.TabIndex = 1
        Me.applic.Visible = False
        '
        'anima
        '
        Me.anima.Interval = 1
        '
        'animab
        '
        Me.animab.Interval = 1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'applico
        '
        Me.applico.FormattingEnabled = True
        Me.applico.Location = New System.Drawing.Point(136, 93)
        Me.applico.Name = "applico"
        Me.applico.Size = New System.Drawing.Size(17, 17)
        Me.applico.TabIndex = 2
        Me.applico.Visible = False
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
        'ope
        '
        Me.ope.FileName = "OpenFileDialog1"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'Timer3
        '
        Me.Timer3.Interval = 1
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 1
        '
        'rowa
        '
        Me.rowa.BackgroundImage = My.Resources.Resources.xtremebar1
        Me.rowa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rowa.Controls.Add(Me.upf)
        Me.rowa.Controls.Add(Me.downf)
        Me.rowa.Location = New System.Drawing.Point(2, 47)
        Me.rowa.Name = "rowa"
        Me.rowa.Size = New System.Drawing.Size(41, 24)
        Me.rowa.TabIndex = 2
        '
        'upf
        '
        Me.upf.BackColor = System.Drawing.Color.Transparent
        Me.upf.BackgroundImage = My.Resources.Resources.xtremebar1
        Me.upf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.upf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.upf.Image = My.Resources.Resources.up
        Me.upf.InitialImage = My.Resources.Resources.up
        Me.upf.Location = New System.Drawing.Point(0, 0)
        Me.upf.Name = "upf"
        Me.upf.Size = New System.Drawing.Size(18, 20)
        Me.upf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.upf.TabIndex = 14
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
        Me.downf.Location = New System.Drawing.Point(18, 1)
        Me.downf.Name = "downf"
        Me.downf.Size = New System.Drawing.Size(18, 20)
        Me.downf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.downf.TabIndex = 13
        Me.downf.TabStop = False
        '
        'apps
        '
        Me.apps.AllowDrop = True
        Me.apps.BackColor = System.Drawing.Color.Transparent
        Me.apps.Location = New System.Drawing.Point(2, 0)
        Me.apps.Name = "apps"
        Me.apps.Size = New System.Drawing.Size(42, 41)
        Me.apps.TabIndex = 0
        '
        'catbar
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(116, 74)
        Me.Controls.Add(Me.rowa)
        Me.Controls.Add(Me.applic)
        Me.Controls.Add(Me.apps)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "catbar"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.filemenu.ResumeLayout(False)
        Me.rowa.ResumeLayout(False)
        CType(Me.upf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.downf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents apps As CyreRia.DoubleBufferPanel
    Friend WithEvents applic As System.Windows.Forms.ListBox
    Friend WithEvents applico As System.Windows.Forms.ListBox
    Friend WithEvents anima As System.Windows.Forms.Timer
    Friend WithEvents animab As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents filemenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePictureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ope As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents rowa As CyreRia.DoubleBufferPanel
    Friend WithEvents upf As System.Windows.Forms.PictureBox
    Friend WithEvents downf As System.Windows.Forms.PictureBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
End Class
End Namespace
