' Docks the bar form along one edge of the primary screen and runs its auto-hide and popup
' behaviour. loader reads settings from small text files under Resource and Themes, picks the edge
' from posisi, and sizes and places the form. check_Tick then polls the mouse and starts either
' anis to slide the bar in or anib to slide it out, and each of those timers turns the other off.
' The flags isclicked, isright and mshow are set by the handlers that open the start bar, the
' category prompt and the music panel, and they stop check_Tick from hiding the bar while those
' are in use. When auto-hide is off, check_Tick instead moves a maximized foreground window so
' that it leaves room for the bar.
Imports System.IO
Imports System.IO.File
Imports System.Environment
Imports Microsoft.VisualBasic.MsgBoxResult

Namespace CyreRia
Partial Public Class bar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run before the timers rely on posisi and kecepatan. Each setting file is read whole
    ''' with ReadToEnd and converted implicitly to the field's type, and a missing file leaves a
    ''' fixed default. For two flags only the file's presence matters: ah1.src turns auto-hide off
    ''' and tm1.src turns tmost off.
    ''' </summary>
    Public Sub loader()
        Dim b As Image
        If System.IO.File.Exists(App_Path() & "Resource\" & "btipe.src") = True Then
            Dim stra As System.IO.StreamReader
            stra = New StreamReader(App_Path() & "Resource\" & "btipe.src")
            bartipe = stra.ReadToEnd
            stra.Close()
        Else
            bartipe = 5
        End If
        If System.IO.File.Exists(App_Path() & "Resource\" & "icon.src") = True Then
            Dim stra As System.IO.StreamReader
            stra = New StreamReader(App_Path() & "Resource\" & "icon.src")
            iconku = stra.ReadToEnd
            stra.Close()
        Else
            iconku = 1
        End If
        ' hider.src holds a number. A value of 0 gives hider True and any other number gives
        ' False; a missing file also gives True.
        If System.IO.File.Exists(App_Path() & "Resource\" & "hider.src") = True Then
            Dim ahides As System.IO.StreamReader
            Dim kecepat As Integer
            ahides = New StreamReader(App_Path() & "Resource\" & "hider.src")
            kecepat = ahides.ReadToEnd
            ahides.Close()
            If kecepat = 0 Then
                hider = True
            Else
                hider = False
            End If
        Else
            hider = True
        End If
        ' mode.src is the same file that modek rewrites, so the mode chosen there is picked up on
        ' the next load; without the file model starts at 2.
        If System.IO.File.Exists(App_Path() & "Resource\" & "mode.src") = True Then
            Dim stra As System.IO.StreamReader
            stra = New StreamReader(App_Path() & "Resource\" & "mode.src")
            model = stra.ReadToEnd
            stra.Close()
        Else
            model = 2
        End If
        If System.IO.File.Exists(App_Path() & "Resource\" & "speed.src") = True Then
            Dim stras As System.IO.StreamReader
            stras = New StreamReader(App_Path() & "Resource\" & "speed.src")
            speed = stras.ReadToEnd
            stras.Close()
        Else
            speed = 8
        End If
        ' Only the file's existence is checked here; the contents of ah1.src are never read.
        If System.IO.File.Exists(App_Path() & "Resource\" & "ah1.src") = True Then
            ahide = False
        Else
            ahide = True
        End If
        If System.IO.File.Exists(App_Path() & "Resource\" & "tm1.src") = True Then
            tmost = False
        Else
            tmost = True
        End If
        If System.IO.File.Exists(App_Path() & "Resource\" & "posisi.src") = True Then
            Dim stras As System.IO.StreamReader
            stras = New StreamReader(App_Path() & "Resource\" & "posisi.src")
            posisi = stras.ReadToEnd
            stras.Close()
        Else
            posisi = "atas"
        End If
        ' speed.src is read a second time, into kecepatan, which is the number of pixels that anib
        ' and anis move the form per tick. Without the file kecepatan falls back to 5, while speed
        ' falls back to 8.
        If System.IO.File.Exists(App_Path() & "Resource\" & "speed.src") = True Then
            Dim stras As System.IO.StreamReader
            stras = New StreamReader(App_Path() & "Resource\" & "speed.src")
            kecepatan = stras.ReadToEnd
            stras.Close()
        Else
            kecepatan = 5
        End If
        ' atas and bawah give a horizontal bar 36 pixels tall across the full primary screen
        ' width; kiri and every other value give a vertical bar of full screen height. Example: on
        ' a 1366 by 768 screen with posisi bawah, the form is 1366 by 36 with Top 768 - 36 = 732.
        If posisi = "atas" Or posisi = "bawah" Then
            Me.Width = Screen.PrimaryScreen.Bounds.Width
            Me.Left = 0
            Me.Height = 36
            If posisi = "atas" Then
                Me.Top = 0
                b = My.Resources.bar
            Else
                Me.Top = Screen.PrimaryScreen.Bounds.Height - Me.Height
                b = My.Resources.bar
            End If
        Else
            Me.Height = Screen.PrimaryScreen.Bounds.Height
            ' Only vertical bars read width.src; a horizontal bar always keeps its height of 36.
            If System.IO.File.Exists(App_Path() & "Resource\" & "width.src") = True Then
                Dim stras As System.IO.StreamReader
                Dim lebar As Integer
                stras = New StreamReader(App_Path() & "Resource\" & "width.src")
                lebar = stras.ReadToEnd
                stras.Close()
                Me.Width = lebar
            Else
                Me.Width = 36
            End If
            If posisi = "kiri" Then
                Me.Left = 0
                Me.Top = 0
                b = My.Resources.bar
            Else
                ' Any posisi other than kiri docks the vertical bar on the right, so its Left is
                ' the screen width minus the form width.
                Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width
                Me.Top = 0
                b = My.Resources.bar
            End If
        End If
        ' Themes\bar.src holds the path of an image that replaces the built-in bar picture. The
        ' image is loaded in the Try below, so a path that fails falls back to the built-in one.
        Dim barsrc As String = Nothing
        If System.IO.File.Exists(App_Path() & "Themes\" & "bar.src") = True Then
            Dim stras As System.IO.StreamReader
            stras = New StreamReader(App_Path() & "Themes\" & "bar.src")
            barsrc = stras.ReadToEnd

            stras.Close()
        End If
        ' Pixels in the form's back colour become see-through, so only the bar image drawn as the
        ' background shows.
        Me.TransparencyKey = Me.BackColor
        Try
            If barsrc IsNot Nothing Then b = Image.FromFile(barsrc)
            Me.BackgroundImage = b
        Catch

            Me.BackgroundImage = My.Resources.bar
            MsgBox("The source file had been removed. Please fix the spesific path", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error Loading")
        End Try

    End Sub
    ''' <summary>
    ''' Slides the bar off its edge by kecepatan pixels per tick until it is fully hidden, then
    ''' clamps it and stops. anis is switched off first so the two timers never move the form at
    ''' once. Example: posisi atas, Height 36, kecepatan 5: Top goes 0, -5, ... -35, then -40, which
    ''' is clamped to -36 before the timer stops. The final Else covers kiri and any value other
    ''' than the three named ones.
    ''' </summary>
    Private Sub anib_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles anib.Tick
        anis.Enabled = False
        If posisi = "atas" Then
            Me.Top = Me.Top - kecepatan
            If Me.Top <= (0 - Me.Height) Then
                Me.Top = 0 - Me.Height
                anib.Enabled = False
            End If
        ElseIf posisi = "bawah" Then
            Me.Top = Me.Top + kecepatan
            ' The bottom bar counts as hidden once its Top reaches the screen height, which puts
            ' the whole form below the screen.
            If Me.Top >= Screen.PrimaryScreen.Bounds.Height Then
                Me.Top = Screen.PrimaryScreen.Bounds.Height
                anib.Enabled = False
            End If
        ElseIf posisi = "kanan" Then
            Me.Left = Me.Left + kecepatan
            If Me.Left >= Screen.PrimaryScreen.Bounds.Width Then
                Me.Left = Screen.PrimaryScreen.Bounds.Width
                anib.Enabled = False
            End If
        Else
            Me.Left = Me.Left - kecepatan
            If Me.Left <= (0 - Me.Width) Then
                Me.Left = 0 - Me.Width
                anib.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Slides the bar back in. It moves only while the bar is still outside its docked position,
    ''' and it clamps to that position before stopping. If the bar is already docked, a tick only
    ''' stops the timer, so that anib can slide the bar out again.
    ''' </summary>
    Private Sub anis_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anis.Tick
        ' Stopping anib first means that a slide-out already under way is cancelled as soon as a
        ' slide-in begins.
        anib.Enabled = False
        If posisi = "atas" Then
            If Me.Top < 0 Then
                Me.Top = Me.Top + kecepatan
                If Me.Top >= 0 Then
                    Me.Top = 0
                    anis.Enabled = False
                End If
            Else
                anis.Enabled = False
            End If
        ElseIf posisi = "bawah" Then
            If Me.Top > (Screen.PrimaryScreen.Bounds.Height - Me.Height) Then
                ' Example: screen height 768, Height 36, kecepatan 5: from Top 768 the bar steps
                ' to 763, 758 and so on, and the step that reaches 732 or less is clamped to
                ' exactly 732.
                Me.Top = Me.Top - kecepatan
                If Me.Top <= (Screen.PrimaryScreen.Bounds.Height - Me.Height) Then
                    Me.Top = Screen.PrimaryScreen.Bounds.Height - Me.Height
                    anis.Enabled = False
                End If
            Else
                anis.Enabled = False
            End If
        ElseIf posisi = "kiri" Then
            If Me.Left < 0 Then
                Me.Left = Me.Left + kecepatan
                If Me.Left >= 0 Then
                    Me.Left = 0
                    anis.Enabled = False
                End If
            Else
                anis.Enabled = False
            End If
        Else
            If Me.Left > (Screen.PrimaryScreen.Bounds.Width - Me.Width) Then
                Me.Left = Me.Left - kecepatan
                If Me.Left <= (Screen.PrimaryScreen.Bounds.Width - Me.Width) Then
                    Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width
                    anis.Enabled = False
                End If
            Else
                anis.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Polled by the check timer. With auto-hide on, it acts only when isright, isclicked, isnote,
    ''' mshow and catb are all False, so the bar stays put while one of its prompts or popups is
    ''' open. A pointer at the screen edge starts anis, and a pointer past the bar's inner side
    ''' starts anib. In the zone between those two, neither timer is started and the bar keeps its
    ''' current state.
    ''' </summary>
    Private Sub check_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles check.Tick
        If ahide = True Then
            If isright = False Then
                If isclicked = False Then
                    If isnote = False Then
                        If mshow = False Then
                            If catb = False Then
                                If posisi = "kiri" Then
                                    ' On the left edge the pointer must be at exactly X 0, while
                                    ' the other three edges accept a 5 pixel band.
                                    If Control.MousePosition.X = 0 Then
                                        anis.Enabled = True
                                    End If
                                    If Control.MousePosition.X > Me.Width Then
                                        anib.Enabled = True
                                    End If
                                ElseIf posisi = "atas" Then
                                    If Control.MousePosition.Y <= 5 Then
                                        anis.Enabled = True
                                    End If
                                    If Control.MousePosition.Y > Me.Height Then
                                        anib.Enabled = True
                                    End If
                                ElseIf posisi = "bawah" Then
                                    If Control.MousePosition.Y >= Screen.PrimaryScreen.Bounds.Height - 5 Then
                                        anis.Enabled = True
                                    End If
                                    If Control.MousePosition.Y < Screen.PrimaryScreen.Bounds.Height - Me.Height Then
                                        anib.Enabled = True
                                    End If
                                Else
                                    If Control.MousePosition.X >= Screen.PrimaryScreen.Bounds.Width - 5 Then
                                        anis.Enabled = True
                                    End If
                                    If Control.MousePosition.X < Screen.PrimaryScreen.Bounds.Width - Me.Width Then
                                        anib.Enabled = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' With auto-hide off the bar stays in view, so on every tick a maximized foreground
            ' window is moved into the space beside the bar. Example: a top bar 36 tall with a
            ' working area 728 high places the window at Y 36 with a height of 728 - 36 = 692.
            If posisi = "atas" Then
                If IsZoomed(GetForegroundWindow) Then

                    MoveWindow(GetForegroundWindow, 0, Me.Height, Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.WorkingArea.Height - Me.Height, True)
                End If
            ElseIf posisi = "bawah" Then
                If IsZoomed(GetForegroundWindow) Then

                    MoveWindow(GetForegroundWindow, 0, 0, Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.WorkingArea.Height - Me.Height, True)
                End If
            ElseIf posisi = "kiri" Then
                If IsZoomed(GetForegroundWindow) Then

                    MoveWindow(GetForegroundWindow, Me.Width, 0, Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height, True)
                End If
            Else
                If IsZoomed(GetForegroundWindow) Then

                    MoveWindow(GetForegroundWindow, 0, 0, Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height, True)
                End If
            End If
        End If


        ' Hides the name label once the pointer leaves the bar's strip, whatever the auto-hide
        ' state; the MouseMove handlers below show it again over each button.
        If posisi = "atas" Then
            If Control.MousePosition.Y > Me.Height Then
                namaapp.Visible = False
            End If
        ElseIf posisi = "bawah" Then
            If Control.MousePosition.Y < Screen.PrimaryScreen.Bounds.Height - Me.Height Then
                namaapp.Visible = False
            End If
        ElseIf posisi = "kiri" Then
            If Control.MousePosition.X > Me.Width Then
                namaapp.Visible = False
            End If
        Else
            If Control.MousePosition.X < Screen.PrimaryScreen.Bounds.Width - Me.Width Then
                namaapp.Visible = False
            End If
        End If

    End Sub
    Private Sub minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minim.Click
        MinimizeWindows()
    End Sub
    Private Sub clos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clos.Click
        ' Kills every running process whose main window has a non-empty title, without asking
        ' first; processes that have no titled window are left running.
        Dim proses() As Process = Process.GetProcesses
        For ix As Integer = 0 To proses.Length - 1
            Dim prc As Process = proses(ix)
            If Not prc.MainWindowTitle = String.Empty Then
                prc.Kill()
            End If
        Next
    End Sub
    Private Sub restor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restor.Click
        restorewindows()
    End Sub
    ''' <summary>
    ''' Cycles model through 1, 2, 3 and back to 1, so 3 becomes 4 and wraps to 1, and a model of 0
    ''' becomes 1. It then stores the new value in mode.src, resets sekarang and skr to 1, and
    ''' refreshes through explore and tabexplore, so the stored mode and the displayed one stay the
    ''' same.
    ''' </summary>
    Sub modek()
        model = model + 1
        If model > 3 Then
            model = 1
        End If
        If System.IO.File.Exists(App_Path() & "Resource\" & "mode.src") = True Then
            ' File.Decrypt removes file-system encryption from mode.src before the StreamWriter
            ' replaces its contents. A platform without file encryption has none to remove.
            Try
                System.IO.File.Decrypt(App_Path() & "Resource\" & "mode.src")
            Catch ex As PlatformNotSupportedException
            End Try
        End If
        Dim b As StreamWriter
        ' A StreamWriter given only a path overwrites mode.src, or creates it if it is missing, so
        ' the file ends up holding just the new number.
        b = New StreamWriter(App_Path() & "Resource\" & "mode.src")
        b.Write(model)
        b.Close()
        sekarang = 1
        skr = 1
        explore(applic)
        tabexplore()

    End Sub
    Private Sub xtbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xtbar.Click
        modek()
    End Sub

    Private Sub xtbar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles xtbar.MouseMove
        namaapp.Visible = False
    End Sub

    ''' <summary>
    ''' Moving over the bar's own surface clears the label that a button's MouseMove showed.
    ''' </summary>
    Private Sub bar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        namaapp.Visible = False
    End Sub

    Private Sub musics_LoadCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles musics.LoadCompleted

    End Sub
    ''' <summary>
    ''' A left click toggles the musikal panel, with mshow recording whether it is open; a right
    ''' click opens mymusics instead. On opening, the panel is sized to its controller plus Label1,
    ''' placed just beyond the screen edge the bar sits on and centred along that edge, and anima
    ''' slides it in. Closing starts animab.
    ''' </summary>
    Private Sub musics_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles musics.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If mshow = False Then
                mshow = True
                Me.BringToFront()
                musikal.TopMost = False
                startbar.TopMost = False
                musikal.Width = musikal.controller.Width
                musikal.Height = musikal.controller.Height + musikal.Label1.Height
                musikal.musicer()
                If posisi = "atas" Then
                    musikal.Top = 0 - musikal.Height
                    ' Example: on a 1366 wide screen a panel 300 wide gets Left 683 - 150 = 533.
                    musikal.Left = Screen.PrimaryScreen.Bounds.Width / 2 - musikal.Width / 2
                ElseIf posisi = "bawah" Then
                    musikal.Top = Screen.PrimaryScreen.Bounds.Height
                    musikal.Left = Screen.PrimaryScreen.Bounds.Width / 2 - musikal.Width / 2
                ElseIf posisi = "kiri" Then
                    musikal.Top = Screen.PrimaryScreen.Bounds.Height / 2 - musikal.Height / 2
                    musikal.Left = 0 - musikal.Width
                Else
                    musikal.Left = Screen.PrimaryScreen.Bounds.Width
                    musikal.Top = Screen.PrimaryScreen.Bounds.Height / 2 - musikal.Height / 2
                End If

                musikal.anima.Enabled = True
            Else
                mshow = False
                musikal.animab.Enabled = True
            End If
        Else
            mymusics.Show()
        End If

    End Sub

    Private Sub musics_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles musics.MouseMove
        ' Each button's MouseMove shows that button's name in namaapp as a hover caption;
        ' check_Tick and the bar's own MouseMove hide it again.
        namaapp.Visible = True
        namaapp.Text = "My Music"
    End Sub

    Private Sub tools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub tools_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tools.MouseClick
        ' Only a left click opens setr, which is shown before setload and normal run on it; its
        ' GroupBox1 is made visible last.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            setr.Show()
            setr.setload()
            setr.normal()
            setr.GroupBox1.Visible = True
        End If
    End Sub
    Private Sub tools_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tools.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Settings"
    End Sub

    Private Sub restor_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles restor.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Last Restore"
    End Sub
    Private Sub minim_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles minim.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Minimize All"
    End Sub
    Private Sub clos_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles clos.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Close All"
    End Sub

    ''' <summary>
    ''' Parks notepad and startbar at -900, -900, outside the visible screen, without closing either
    ''' form.
    ''' </summary>
    Sub normali()
        notepad.Left = -900
        notepad.Top = -900
        startbar.Left = -900
        startbar.Top = -900
    End Sub

    Private Sub home_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles home.MouseCaptureChanged

    End Sub
    ''' <summary>
    ''' Builds and opens the start bar. isclicked is set first so that check_Tick will not hide the
    ''' bar while the start bar is out. A horizontal bar gets a start bar 36 tall laid out as a row,
    ''' and a vertical bar gets one 36 wide laid out as a column, with the buttons 3 pixels apart in
    ''' both cases; anima then slides it in.
    ''' </summary>
    Sub stshow()
        isclicked = True
        If posisi = "atas" Or posisi = "bawah" Then
            startbar.Height = 36
            startbar.Width = startbar.addition.Width
        Else
            startbar.Width = 36
            ' The vertical start bar takes its height from addition.Width, the same measure the
            ' horizontal one uses as its width.
            startbar.Height = startbar.addition.Width
        End If
        If posisi = "atas" Or posisi = "bawah" Then
            startbar.Left = Me.Width / 2 - startbar.Width / 2
            If posisi = "atas" Then
                startbar.Top = 0 - Me.Height
            Else
                startbar.Top = Screen.PrimaryScreen.Bounds.Height
            End If
            startbar.addition.Left = 3
            startbar.addition.Top = 0
            startbar.webs.Left = 3
            startbar.webs.Top = 1
            ' Each button starts 3 pixels after the previous one ends; for example, webs at Left 3
            ' and 32 pixels wide puts exp at Left 38.
            startbar.exp.Left = startbar.webs.Left + startbar.webs.Width + 3
            startbar.lock.Left = startbar.exp.Left + startbar.exp.Width + 3
            startbar.contr.Left = startbar.lock.Left + startbar.lock.Width + 3
            startbar.theme.Left = startbar.contr.Left + startbar.contr.Width + 3
            startbar.ex.Left = startbar.theme.Left + startbar.theme.Width + 3
            startbar.exp.Top = startbar.webs.Top
            startbar.lock.Top = startbar.webs.Top
            startbar.contr.Top = startbar.webs.Top
            startbar.theme.Top = startbar.webs.Top
            startbar.ex.Top = startbar.webs.Top
        Else
            If posisi = "kiri" Then
                startbar.Left = 0 - Me.Width
            Else
                startbar.Left = Screen.PrimaryScreen.Bounds.Width
            End If

            startbar.addition.Left = 0
            startbar.Top = 3
            startbar.webs.Top = 3
            startbar.exp.Top = startbar.webs.Top + startbar.webs.Height + 3
            startbar.lock.Top = startbar.exp.Top + startbar.exp.Height + 3
            startbar.contr.Top = startbar.lock.Top + startbar.lock.Height + 3
            startbar.theme.Top = startbar.contr.Top + startbar.contr.Height + 3
            startbar.ex.Top = startbar.theme.Top + startbar.theme.Height + 3
            ' addition is stretched to end 3 pixels below ex, the last button in the column.
            startbar.addition.Height = startbar.ex.Top + startbar.ex.Height + 3
            startbar.webs.Left = 0
            Dim y As Integer
            y = startbar.webs.Left
            startbar.exp.Left = y
            startbar.ex.Left = y
            startbar.lock.Left = y
            startbar.contr.Left = y
            startbar.theme.Left = y


            ' Only vertical bars run startbar.loader and webster here, after which the start bar
            ' is centred on the bar's height. For kiri its Left is set to 0, replacing the
            ' off-screen value set above, while a right-side start bar stays just past the screen
            ' edge.
            startbar.loader()
            startbar.webster()
            startbar.Top = Me.Height / 2 - startbar.Height / 2
            If posisi = "kiri" Then
                startbar.Left = 0
            Else
                startbar.Left = Screen.PrimaryScreen.Bounds.Width
            End If
        End If
        startbar.anima.Enabled = True
    End Sub
    ''' <summary>
    ''' A left click toggles the start bar: when it is closed, stshow opens it; when it is open,
    ''' isclicked is cleared and animab closes it. A right click asks for a category name, creates a
    ''' folder with that name under both Tab and Tab Picture, and refreshes the view through
    ''' tabexplore.
    ''' </summary>
    Private Sub home_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles home.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If isclicked = False Then
                Me.BringToFront()
                stshow()
            Else
                Me.BringToFront()
                ' Both popups lose TopMost before the start bar closes, so neither stays above
                ' other windows afterwards.
                startbar.TopMost = False
                musikal.TopMost = False
                isclicked = False
                startbar.animab.Enabled = True
            End If
        Else
            ' isright stays True while the InputBox is open, so check_Tick does not hide the bar
            ' during the prompt; it is cleared at the end whatever the outcome.
            isright = True
            Dim names As String = InputBox("Please insert new category name", "Category Express Creation", "")
            ' An empty name, which is also what InputBox returns on Cancel, creates nothing.
            If Not names = "" Then
                Try
                    ' Only the Tab folder is checked for an existing category; the matching Tab
                    ' Picture folder is created alongside it without its own check.
                    If Not System.IO.Directory.Exists(App_Path() & "Tab" & "\" & names) Then
                        System.IO.Directory.CreateDirectory(App_Path() & "Tab" & "\" & names)
                        System.IO.Directory.CreateDirectory(App_Path() & "Tab Picture" & "\" & names)
                        catbar.animab.Enabled = True
                        tabexplore()
                    Else
                        MsgBox("Category with that name is already exists", MsgBoxStyle.Information, "Error")
                    End If
                Catch
                    MsgBox("Category name cannot include special characther", MsgBoxStyle.Exclamation, "Error")
                End Try
            End If
            isright = False
        End If

    End Sub

    Private Sub home_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles home.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Home Bar"
    End Sub
End Class

End Namespace
