' Windows Forms host declaring its designer controls, Win32 window functions and a set of public
' state fields. The controls include two menu items, file and folder dialogs, four timers, two
' picture boxes and a double-buffered panel. The user32 imports find windows, post messages, read
' the foreground window and its maximized state, and move windows. The public fields hold state
' readable and writable from outside the form.
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Threading

Namespace CyreRia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class bar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose runs even if releasing the component container
        ' throws.
        Try
            ' Components are released only on explicit disposal (disposing True), and the
            ' container can be Nothing when no designer component was added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AddFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ani As System.Windows.Forms.Timer
    Friend WithEvents anik As System.Windows.Forms.Timer
    Friend WithEvents ref As System.Windows.Forms.PictureBox
    Friend WithEvents cate As System.Windows.Forms.PictureBox
    Friend WithEvents applic As CyreRia.DoubleBufferPanel

    'ini buat fungsi
    Private Const WM_COMMAND As Integer = &H111
    Private Const MIN As Integer = 419
    Private Const CLS As Integer = &H3
    Private Const RESTORE As Integer = 416

    ''' <summary>
    ''' The "A" aliases make string arguments marshal as ANSI, and window handles are typed as
    ''' 32-bit Integer.
    ''' </summary>
    Private Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer, ByVal lpsz1 As String, ByVal lpsz2 As String) As Integer
    ''' <summary>
    ''' PostMessage queues the message and returns at once, without waiting for the target window to
    ''' handle it.
    ''' </summary>
    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function GetForegroundWindow Lib "user32" () As Integer
    ''' <summary>
    ''' IsZoomed returns nonzero when the given window is maximized.
    ''' </summary>
    Private Declare Function IsZoomed Lib "user32" (ByVal hwnd As Integer) As Integer
    ''' <summary>
    ''' Unlike the other imports, MoveWindow is Public, so code outside this class can call it; a
    ''' True bRepaint makes the window redraw after moving.
    ''' </summary>
    Public Declare Function MoveWindow Lib "user32" (ByVal hwnd As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal bRepaint As Boolean) As Boolean
    Public bartipe As Integer
    Public warnaku As Color
    Public catb As Boolean
    Public mshow As Boolean
    Public isnote As Boolean
    Public ownt As Boolean
    Public hider As Boolean
    Private isright As Boolean
    Public isclicked As Boolean
    Public skr As Integer
    Public sekarang As Integer
    Public tags As Integer
    Public tmost As Boolean
    Public kawal As Integer
    Public fawal As Integer
    Public tipes As Boolean
    Public ismusic As Boolean
    Public samping As Integer
    Public bawah As Integer
    Public posisi As String
    Public tema As String
    Public kecepatan As Integer
    Public ukuran As Integer
    Public magnis As Boolean
    Public model As Integer
    Public berapa As Integer
    Public sama As Integer
    Public kiri As Integer
    Public atas As Integer
    Public brp As Integer
    Public sm As Integer
    Public speed As Integer
    Public ahide As Boolean
    Public iconku As Integer
End Class
End Namespace
