Namespace CyreRia
Partial Class bar
    Inherits System.Windows.Forms.Form

    Friend WithEvents anib As System.Windows.Forms.Timer
    Friend WithEvents anis As System.Windows.Forms.Timer
    Friend WithEvents minim As System.Windows.Forms.PictureBox
    Friend WithEvents clos As System.Windows.Forms.PictureBox
    Friend WithEvents restor As System.Windows.Forms.PictureBox
    Friend WithEvents xtbar As System.Windows.Forms.Panel
    Friend WithEvents namaapp As System.Windows.Forms.Label
    Friend WithEvents musik As System.Windows.Forms.Label
    Friend WithEvents waktu As System.Windows.Forms.Label
    Friend WithEvents fold As System.Windows.Forms.ListBox
    Friend WithEvents fil As System.Windows.Forms.ListBox
    Friend WithEvents acc As CyreRia.DoubleBufferPanel
    Friend WithEvents sshot As System.Windows.Forms.PictureBox
    Friend WithEvents musics As System.Windows.Forms.PictureBox
    Friend WithEvents tools As System.Windows.Forms.PictureBox
    Friend WithEvents home As System.Windows.Forms.PictureBox
    Friend WithEvents note As System.Windows.Forms.PictureBox
    Friend WithEvents jam As System.Windows.Forms.Timer
    Friend WithEvents downf As System.Windows.Forms.PictureBox
    Friend WithEvents upf As System.Windows.Forms.PictureBox
    Friend WithEvents filo As System.Windows.Forms.ListBox
    Friend WithEvents tabs As CyreRia.DoubleBufferPanel
    Friend WithEvents fila1 As System.Windows.Forms.Timer
    Friend WithEvents fila2 As System.Windows.Forms.Timer
    Friend WithEvents fup As System.Windows.Forms.PictureBox
    Friend WithEvents fdown As System.Windows.Forms.PictureBox
    Friend WithEvents fol1 As System.Windows.Forms.Timer
    Friend WithEvents fol2 As System.Windows.Forms.Timer
    Friend WithEvents filemenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePictureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ope As System.Windows.Forms.OpenFileDialog
    Friend WithEvents check As System.Windows.Forms.Timer
    Friend WithEvents menu2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RenameToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePictureToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
