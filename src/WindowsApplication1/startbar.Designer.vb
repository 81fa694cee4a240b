Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class startbar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(startbar))
        Me.checks = New System.Windows.Forms.Timer(Me.components)
        Me.anima = New System.Windows.Forms.Timer(Me.components)
        Me.animab = New System.Windows.Forms.Timer(Me.components)
        Me.addition = New System.Windows.Forms.Panel()
        Me.ex = New System.Windows.Forms.PictureBox()
        Me.theme = New System.Windows.Forms.PictureBox()
        Me.contr = New System.Windows.Forms.PictureBox()
        Me.lock = New System.Windows.Forms.PictureBox()
        Me.exp = New System.Windows.Forms.PictureBox()
        Me.webs = New System.Windows.Forms.PictureBox()
        Me.weba = New System.Windows.Forms.ListBox()
        Me.addition.SuspendLayout()
        CType(Me.ex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.theme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.exp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.webs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'checks
        '
        Me.checks.Enabled = True
        Me.checks.Interval = 1
        '
        'anima
        '
        Me.anima.Interval = 1
        '
        'animab
        '
        Me.animab.Interval = 1
        '
        'addition
        '
        Me.addition.BackColor = System.Drawing.Color.Transparent
        Me.addition.Controls.Add(Me.ex)
        Me.addition.Controls.Add(Me.theme)
        Me.addition.Controls.Add(Me.contr)
        Me.addition.Controls.Add(Me.lock)
        Me.addition.Controls.Add(Me.exp)
        Me.addition.Controls.Add(Me.webs)
        Me.addition.Location = New System.Drawing.Point(12, 3)
        Me.addition.Name = "addition"
        Me.addition.Size = New System.Drawing.Size(316, 50)
        Me.addition.TabIndex = 0
        '
        'ex
        '
        Me.ex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ex.Image = My.Resources.Resources.desktops
        Me.ex.InitialImage = My.Resources.Resources.desktops
        Me.ex.Location = New System.Drawing.Point(262, 3)
        Me.ex.Name = "ex"
        Me.ex.Size = New System.Drawing.Size(44, 41)
        Me.ex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ex.TabIndex = 5
        Me.ex.TabStop = False
        '
        'theme
        '
        Me.theme.Cursor = System.Windows.Forms.Cursors.Hand
        Me.theme.Image = My.Resources.Resources.paint
        Me.theme.InitialImage = My.Resources.Resources.paint
        Me.theme.Location = New System.Drawing.Point(212, 3)
        Me.theme.Name = "theme"
        Me.theme.Size = New System.Drawing.Size(44, 41)
        Me.theme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.theme.TabIndex = 4
        Me.theme.TabStop = False
        '
        'contr
        '
        Me.contr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.contr.Image = My.Resources.Resources.system
        Me.contr.InitialImage = My.Resources.Resources.system
        Me.contr.Location = New System.Drawing.Point(162, 3)
        Me.contr.Name = "contr"
        Me.contr.Size = New System.Drawing.Size(44, 41)
        Me.contr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.contr.TabIndex = 3
        Me.contr.TabStop = False
        '
        'lock
        '
        Me.lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lock.Image = My.Resources.Resources.lock
        Me.lock.InitialImage = My.Resources.Resources.lock
        Me.lock.Location = New System.Drawing.Point(112, 3)
        Me.lock.Name = "lock"
        Me.lock.Size = New System.Drawing.Size(44, 41)
        Me.lock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lock.TabIndex = 2
        Me.lock.TabStop = False
        '
        'exp
        '
        Me.exp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.exp.Image = My.Resources.Resources.explorer
        Me.exp.InitialImage = My.Resources.Resources.explorer
        Me.exp.Location = New System.Drawing.Point(62, 3)
        Me.exp.Name = "exp"
        Me.exp.Size = New System.Drawing.Size(44, 41)
        Me.exp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.exp.TabIndex = 1
        Me.exp.TabStop = False
        '
        'webs
        '
        Me.webs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.webs.Image = My.Resources.Resources.browsers
        Me.webs.InitialImage = My.Resources.Resources.browsers
        Me.webs.Location = New System.Drawing.Point(12, 3)
        Me.webs.Name = "webs"
        Me.webs.Size = New System.Drawing.Size(44, 41)
        Me.webs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.webs.TabIndex = 0
        Me.webs.TabStop = False
        '
        'weba
        '
        Me.weba.FormattingEnabled = True
        Me.weba.Location = New System.Drawing.Point(0, 0)
        Me.weba.Name = "weba"
        Me.weba.Size = New System.Drawing.Size(10, 30)
        Me.weba.TabIndex = 1
        Me.weba.Visible = False
        '
        'startbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(339, 57)
        Me.Controls.Add(Me.weba)
        Me.Controls.Add(Me.addition)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "startbar"
        Me.ShowInTaskbar = False
        Me.addition.ResumeLayout(False)
        CType(Me.ex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.theme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.contr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.exp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.webs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents checks As System.Windows.Forms.Timer
    Friend WithEvents anima As System.Windows.Forms.Timer
    Friend WithEvents animab As System.Windows.Forms.Timer
    Friend WithEvents addition As System.Windows.Forms.Panel
    Friend WithEvents webs As System.Windows.Forms.PictureBox
    Friend WithEvents exp As System.Windows.Forms.PictureBox
    Friend WithEvents lock As System.Windows.Forms.PictureBox
    Friend WithEvents contr As System.Windows.Forms.PictureBox
    Friend WithEvents theme As System.Windows.Forms.PictureBox
    Friend WithEvents ex As System.Windows.Forms.PictureBox
    Friend WithEvents weba As System.Windows.Forms.ListBox
End Class
End Namespace
