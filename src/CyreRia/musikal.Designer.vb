Namespace CyreRia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class musikal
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
        Me.anima = New System.Windows.Forms.Timer(Me.components)
        Me.animab = New System.Windows.Forms.Timer(Me.components)
        Me.controller = New System.Windows.Forms.Panel()
        Me.backward = New System.Windows.Forms.PictureBox()
        Me.play = New System.Windows.Forms.PictureBox()
        Me.stops = New System.Windows.Forms.PictureBox()
        Me.forward = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.controller.SuspendLayout()
        CType(Me.backward, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.play, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stops, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.forward, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'controller
        '
        Me.controller.Controls.Add(Me.backward)
        Me.controller.Controls.Add(Me.play)
        Me.controller.Controls.Add(Me.stops)
        Me.controller.Controls.Add(Me.forward)
        Me.controller.BackColor = System.Drawing.Color.Transparent
        Me.controller.Location = New System.Drawing.Point(0, 0)
        Me.controller.Size = New System.Drawing.Size(160, 40)
        Me.controller.Name = "controller"
        '
        'backward
        '
        Me.backward.BackColor = System.Drawing.Color.Transparent
        Me.backward.Cursor = System.Windows.Forms.Cursors.Hand
        Me.backward.Image = My.Resources.backward
        Me.backward.Location = New System.Drawing.Point(4, 4)
        Me.backward.Size = New System.Drawing.Size(32, 32)
        Me.backward.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.backward.TabStop = False
        Me.backward.Name = "backward"
        '
        'play
        '
        Me.play.BackColor = System.Drawing.Color.Transparent
        Me.play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.play.Image = My.Resources.play
        Me.play.Location = New System.Drawing.Point(44, 4)
        Me.play.Size = New System.Drawing.Size(32, 32)
        Me.play.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.play.TabStop = False
        Me.play.Name = "play"
        '
        'stops
        '
        Me.stops.BackColor = System.Drawing.Color.Transparent
        Me.stops.Cursor = System.Windows.Forms.Cursors.Hand
        Me.stops.Image = My.Resources.stops
        Me.stops.Location = New System.Drawing.Point(84, 4)
        Me.stops.Size = New System.Drawing.Size(32, 32)
        Me.stops.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.stops.TabStop = False
        Me.stops.Name = "stops"
        '
        'forward
        '
        Me.forward.BackColor = System.Drawing.Color.Transparent
        Me.forward.Cursor = System.Windows.Forms.Cursors.Hand
        Me.forward.Image = My.Resources.forward
        Me.forward.Location = New System.Drawing.Point(124, 4)
        Me.forward.Size = New System.Drawing.Size(32, 32)
        Me.forward.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.forward.TabStop = False
        Me.forward.Name = "forward"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 40)
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Name = "Label1"
        '
        'musikal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(160, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Now Playing"
        Me.Controls.Add(Me.controller)
        Me.Controls.Add(Me.Label1)
        Me.Name = "musikal"
        Me.controller.ResumeLayout(False)
        CType(Me.backward, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.play, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stops, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.forward, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents anima As System.Windows.Forms.Timer
    Friend WithEvents animab As System.Windows.Forms.Timer
    Friend WithEvents controller As System.Windows.Forms.Panel
    Friend WithEvents backward As System.Windows.Forms.PictureBox
    Friend WithEvents play As System.Windows.Forms.PictureBox
    Friend WithEvents stops As System.Windows.Forms.PictureBox
    Friend WithEvents forward As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
