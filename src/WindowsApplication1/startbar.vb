' A slide-out panel of shortcut buttons that docks beside the form bar and takes its theme, edge
' and speed from it. The checks timer copies bar's settings into fields, which the anima timer
' then reads to slide the panel in and the animab timer reads to slide it back off-screen. The two
' timers switch each other off, so only the latest slide runs. On load the panel picks background
' art for the theme and reads web addresses from text files. Hovering a button shows its name in
' bar.namaapp, and left clicks launch a target and slide the panel away when auto-hide is on.
Imports System.IO
Namespace WindowsApplication1
Public Class startbar
    ''' <summary>
    ''' These three fields are copies of bar's posisi, kecepatan and hider, refreshed only by the
    ''' checks timer. Before its first tick posisi is Nothing, which VB compares as an empty string,
    ''' so the slide code takes its right-edge branch, and speed 0 makes it move nothing.
    ''' </summary>
    Dim posisi As String
    Dim speed As Integer
    Dim hides As Boolean
    Public kir As Integer
    Public ata As Integer

    ''' <summary>
    ''' Drops one leading character per pass until no backslash is left, so "C:\a\b.txt" becomes
    ''' "b.txt". Input with no backslash still loses one character, so "abc" gives "bc". An empty
    ''' string stays empty because Mid past the end returns "".
    ''' </summary>
    Function namain(ByVal path As String) As String
        Do
            path = Mid(path, 2)
        Loop Until InStr(path, "\") <= 0
        namain = path
    End Function
    ''' <summary>
    ''' BaseDirectory normally ends with a separator, which is why webster appends "Resource\Web"
    ''' with no backslash of its own.
    ''' </summary>
    Public Function App_Path() As String
        App_Path = System.AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Top and bottom bars get the horizontal art, and any other position gets the "2" art. A theme
    ''' other than these two leaves the current background in place.
    ''' </summary>
    Sub loader()
        If bar.tema = "digital" Then
            If bar.posisi = "atas" Or bar.posisi = "bawah" Then
                Me.BackgroundImage = My.Resources.digitalmenus
            Else
                Me.BackgroundImage = My.Resources.digitalmenus2
            End If
        ElseIf bar.tema = "natural leaf" Then
            If bar.posisi = "atas" Or bar.posisi = "bawah" Then
                Me.BackgroundImage = My.Resources.natureleafmenus
            Else
                Me.BackgroundImage = My.Resources.natureleafmenus2
            End If
        End If

    End Sub
    Private Sub startbar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pixels painted in the form's own back colour become see-through, so only the artwork
        ' shows.
        Me.TransparencyKey = Me.BackColor
        addition.Top() = 0
        addition.Left() = 0
        ' The background is set before webster fills the address list, though neither step depends
        ' on the other.
        loader()

        webster()
    End Sub

    Private Sub checks_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checks.Tick
        posisi = bar.posisi
        speed = bar.kecepatan
        hides = bar.hider
    End Sub

    ''' <summary>
    ''' Slides the panel onto the screen by speed pixels per tick, then snaps to its resting place
    ''' and stops. Stopping animab first keeps an unfinished slide-out from pulling the panel back.
    ''' When bar.mshow is set, musikal's own slide-out timer is started so that panel gets out of
    ''' the way.
    ''' </summary>
    Private Sub anima_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anima.Tick

        animab.Enabled = False
        If bar.mshow = True Then
            musikal.animab.Enabled = True
        End If
        bar.BringToFront()
        ' "atas" assumes the bar sits at the top edge, so the panel comes to rest with its top at
        ' bar.Height.
        If posisi = "atas" Then
            Me.Top += speed
            If Me.Top >= bar.Height Then
                Me.Top = bar.Height
                Me.TopMost = True
                anima.Enabled = False
            Else

            End If
        ElseIf posisi = "bawah" Then

            Me.Top -= speed

            ' The panel stops just above the bar. With a screen height of 768, a bar height of 40
            ' and a panel height of 300, it moves up until Top ≤ 428, then Top is set to exactly
            ' 428.
            If Me.Top <= Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height Then
                Me.Top = Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height
                Me.TopMost = True
                anima.Enabled = False
            Else

            End If
        ElseIf posisi = "kiri" Then
            Me.Left += speed
            If Me.Left >= bar.Width Then
                Me.Left = bar.Width
                Me.TopMost = True
                anima.Enabled = False
            Else

            End If
        Else

            ' Any position other than the three named ones is treated as a right-edge bar.
            Me.Left -= speed

            If Me.Left <= Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width Then

                Me.Left = Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width
                Me.TopMost = True
                anima.Enabled = False
            Else

            End If
        End If

    End Sub

    ''' <summary>
    ''' The reverse of anima: the panel moves away until it is fully off-screen past the same edge,
    ''' then loses TopMost. bar.isclicked is cleared on every tick, not only when the slide ends.
    ''' </summary>
    Private Sub animab_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animab.Tick


        anima.Enabled = False
        bar.BringToFront()
        If posisi = "atas" Then
            Me.Top -= speed
            ' At Top = -Height the panel's bottom edge sits exactly on the top of the screen, so
            ' none of it shows.
            If Me.Top <= 0 - Me.Height Then
                Me.Top = 0 - Me.Height
                animab.Enabled = False
                Me.TopMost = False

            Else

            End If
        ElseIf posisi = "bawah" Then
            Me.Top += speed
            If Me.Top >= Screen.PrimaryScreen.Bounds.Height Then
                Me.Top = Screen.PrimaryScreen.Bounds.Height
                animab.Enabled = False
                Me.TopMost = False

            Else

            End If
        ElseIf posisi = "kiri" Then
            Me.Left -= speed
            If Me.Left <= 0 - Me.Width Then
                Me.Left = 0 - Me.Width
                animab.Enabled = False
                Me.TopMost = False

            Else

            End If
        Else
            Me.Left += speed
            If Me.Left >= Screen.PrimaryScreen.Bounds.Width Then
                Me.Left = Screen.PrimaryScreen.Bounds.Width
                animab.Enabled = False
                Me.TopMost = False

            Else

            End If
        End If
        bar.isclicked = False
    End Sub

    ''' <summary>
    ''' Each file in Resource\Web becomes one list item holding its whole text, including any
    ''' trailing newline. The items follow the order GetFiles returns. The Count check is needed
    ''' because Do...Loop Until runs its body once before testing, so an empty folder would
    ''' otherwise index item 0.
    ''' </summary>
    Sub webster()
        weba.Items.Clear()
        Dim txtfile As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(App_Path() & "Resource\Web")
        Dim iku As String
        Dim rd As StreamReader
        Dim txt As Integer = 0
        If txtfile.Count > 0 Then

            Do
                rd = New StreamReader(txtfile(txt))
                iku = rd.ReadToEnd
                rd.Close()
                weba.Items.Add(iku)
                txt = txt + 1
            Loop Until txt >= txtfile.Count
        End If


    End Sub

    Private Sub webs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles webs.Click


    End Sub

    ''' <summary>
    ''' A left click hands every stored address in turn to Process.Start. Only when the list is
    ''' empty does it open the fixed homepage. A right click opens setr in its normal layout with
    ''' the brow part visible.
    ''' </summary>
    Private Sub webs_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles webs.MouseClick
        If e.Button = MouseButtons.Left Then
            Dim i As Integer = 0
            If weba.Items.Count > 0 Then
                Do
                    System.Diagnostics.Process.Start(weba.Items(i))
                    i = i + 1
                Loop Until i >= weba.Items.Count
            Else
                System.Diagnostics.Process.Start("www.homepage.example")
            End If
            ' When auto-hide is on, the panel slides away after its target is launched. The other
            ' buttons repeat this pattern.
            If hides = True Then
                animab.Enabled = True
            End If
        Else
            setr.Show()
            setr.normal()
            setr.brow.Visible = True
        End If
    End Sub

    Private Sub webs_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles webs.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Surf The Internet"

    End Sub

    Private Sub exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exp.Click

    End Sub

    Private Sub exp_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles exp.MouseClick


        If e.Button = MouseButtons.Left Then
            System.Diagnostics.Process.Start("explorer.exe")
            If hides = True Then
                animab.Enabled = True
            End If
        End If
    End Sub

    Private Sub exp_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles exp.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Windows Explorer"
    End Sub

    Private Sub lock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lock.Click

    End Sub

    ''' <summary>
    ''' lockx is placed one full screen height above the screen and its back part is reset to top 0.
    ''' Then mylock runs and lockx's anima timer starts, so every lock begins from that same
    ''' position.
    ''' </summary>
    Private Sub lock_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lock.MouseClick
        If e.Button = MouseButtons.Left Then
            lockx.Left = 0
            lockx.Top = 0 - Screen.PrimaryScreen.Bounds.Height
            lockx.back.Top = 0
            lockx.mylock()
            lockx.anima.Enabled = True
            If hides = True Then
                animab.Enabled = True
            End If
        Else

        End If

    End Sub

    Private Sub lock_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lock.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Lock Screen"
    End Sub

    Private Sub contr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contr.Click

    End Sub

    Private Sub contr_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles contr.MouseClick

        If e.Button = MouseButtons.Left Then
            System.Diagnostics.Process.Start("control")
            If hides = True Then
                animab.Enabled = True
            End If
        End If
    End Sub

    Private Sub contr_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles contr.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Control Panel"
    End Sub

    Private Sub theme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theme.Click

    End Sub

    Private Sub ex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex.Click

    End Sub

    ''' <summary>
    ''' Only the left button acts here: it closes the launcher form, and this panel is not slid away
    ''' first.
    ''' </summary>
    Private Sub ex_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ex.MouseClick
        If e.Button = MouseButtons.Left Then
            launcher.Close()
        Else

        End If
    End Sub

    Private Sub ex_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ex.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Exit Alleza-Bar"
    End Sub

    ''' <summary>
    ''' The slide-out starts before themez is shown, so the panel moves off while the theme window
    ''' loads.
    ''' </summary>
    Private Sub theme_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles theme.MouseClick
        If e.Button = MouseButtons.Left Then
            If hides = True Then
                animab.Enabled = True
            End If
            themez.Show()
            themez.themeloader()
        Else

        End If
    End Sub

    Private Sub theme_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles theme.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Modify Themes"

    End Sub

    ''' <summary>
    ''' Moving over the empty area or over the form itself hides the label that the buttons'
    ''' MouseMove handlers turn on.
    ''' </summary>
    Private Sub addition_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles addition.MouseMove
        bar.namaapp.Visible = False
    End Sub

    Private Sub addition_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles addition.Paint

    End Sub

    Private Sub startbar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        bar.namaapp.Visible = False
    End Sub
End Class
End Namespace
