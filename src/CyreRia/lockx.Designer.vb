Namespace CyreRia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lockx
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lockx))
        Me.anima = New System.Windows.Forms.Timer(Me.components)
        Me.animab = New System.Windows.Forms.Timer(Me.components)
        Me.animap = New System.Windows.Forms.Timer(Me.components)
        Me.animax = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.back = New System.Windows.Forms.PictureBox()
        CType(Me.back, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'anima
        '
        Me.anima.Interval = 1
        '
        'animab
        '
        Me.animab.Interval = 1
        '
        'animap
        '
        Me.animap.Interval = 1
        '
        'animax
        '
        Me.animax.Interval = 1
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Wingdings", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(190, 347)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TextBox1.Size = New System.Drawing.Size(318, 31)
        Me.TextBox1.TabIndex = 1
        '
        'back
        '
        Me.back.Location = New System.Drawing.Point(213, 65)
        Me.back.Name = "back"
        Me.back.Size = New System.Drawing.Size(100, 50)
        Me.back.TabIndex = 5
        Me.back.TabStop = False
        '
        'lockx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(670, 421)
        Me.Controls.Add(Me.back)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "lockx"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        CType(Me.back, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents anima As System.Windows.Forms.Timer
    Friend WithEvents animab As System.Windows.Forms.Timer
    Friend WithEvents animap As System.Windows.Forms.Timer
    Friend WithEvents animax As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents back As System.Windows.Forms.PictureBox
End Class
End Namespace
