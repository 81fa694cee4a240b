' A menu panel that slides out beside the main form bar and offers shortcuts for the web,
' Explorer, lock screen, Control Panel, themes and exit. On load it parks itself off-screen, picks
' a background from bar's theme and position, and fills the weba list from files in Resource\Web.
' The checks timer copies bar's position, speed and hide flag into fields that the two slide
' timers read. anima slides the panel out next to the bar and animab slides it back off-screen,
' and each switches the other off when it ticks. A left click on a shortcut launches its target
' and, when hiding is on, starts animab so the panel retracts.
Imports System.Collections.ObjectModel

Namespace CyreRia
Public Class startbar

    ''' <summary>
    ''' Copies of bar.posisi, bar.kecepatan and bar.hider, refreshed only by checks_Tick, so the
    ''' slide timers and click handlers see these values only after checks has ticked.
    ''' </summary>
    Dim posisi As String
    Dim speed As Integer
    Dim hides As Boolean
    Public kir As Integer
    Public ata As Integer
    ''' <summary>
    ''' Drops the first character and repeats while a backslash remains, leaving the text after the
    ''' last backslash: "C:\a\b.txt" ends as "b.txt". The body runs before the test, so a path with
    ''' no backslash still loses one character: "abc" becomes "bc".
    ''' </summary>
    Public Function namain(ByVal path As String) As String
        Do
            path = Mid(path, 2)

        Loop While InStr(path, "\") > 0

        namain = path

    End Function
    ''' <summary>
    ''' webster appends "Resource\Web" directly to this value, so it relies on the base directory
    ''' ending with a separator.
    ''' </summary>
    Public Function App_Path() As String
        App_Path = System.AppDomain.CurrentDomain.BaseDirectory()
    End Function
    ''' <summary>
    ''' "atas" and "bawah" get the horizontal image and every other position gets the "2" variant. A
    ''' theme other than the two tested leaves the background unchanged.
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

        ' Starts far off-screen so the panel stays hidden until anima moves it into place.
        Me.Top = -900
        Me.Left = -900

        ' Parts painted in the form's own back colour become see-through.
        Me.TransparencyKey = Me.BackColor
        addition.Top = 0
        addition.Left = 0
        loader()
        webster()
    End Sub

    Private Sub checks_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checks.Tick
        posisi = bar.posisi
        speed = bar.kecepatan

        hides = bar.hider

    End Sub

    ''' <summary>
    ''' Slides the panel in by speed pixels per tick and clamps it at the bar's edge. For example,
    ''' with posisi "atas", bar.Height 40, speed 10 and Top at -Height, Top grows by 10 each tick
    ''' until it reaches 40 and then stops just under the bar. If speed is 0 the position never
    ''' changes and this timer keeps running.
    ''' </summary>
    Private Sub anima_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anima.Tick
        ' Stops any retract in progress so the two timers do not move the panel in opposite
        ' directions.
        animab.Enabled = False
        If bar.mshow = True Then
            musikal.animab.Enabled = True
        End If
        bar.BringToFront()

        If posisi = "atas" Then
            Top = Top + speed
            If Top >= bar.Height Then

                Top = bar.Height
                TopMost = True
                anima.Enabled = False

            End If
        ElseIf posisi = "bawah" Then
            Top = Top - speed
            If Top <= (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height) Then

                Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height
                TopMost = True

                anima.Enabled = False

            End If
        ElseIf posisi = "kiri" Then
            Left = Left + speed
            If Left >= bar.Width Then

                Left = bar.Width
                TopMost = True
                anima.Enabled = False

            End If
        Else
            Left = Left - speed
            If Left <= (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width) Then
                Left = (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width)
                TopMost = True

                anima.Enabled = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors anima in reverse. It moves the panel until it lies fully outside the screen edge
    ''' next to the bar, then stops itself and drops TopMost.
    ''' </summary>
    Private Sub animab_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animab.Tick

        anima.Enabled = False

        bar.BringToFront()
        If posisi = "atas" Then
            Top = Top - speed
            If Top <= (0 - Me.Height) Then

                Top = 0 - Me.Height
                animab.Enabled = False
                TopMost = False
            End If
        ElseIf posisi = "bawah" Then
            Top = Top + speed
            If Top >= System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then

                Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                animab.Enabled = False
                TopMost = False
            End If
        ElseIf posisi = "kiri" Then

            Left = Left - speed
            If Left <= (0 - Me.Width) Then

                Left = 0 - Me.Width
                animab.Enabled = False
                TopMost = False
            End If
        Else
            Left = Left + speed
            If Left >= System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Then

                Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                animab.Enabled = False
                TopMost = False
            End If
        End If
        ' Runs on every tick, not only when the slide finishes.
        bar.isclicked = False
    End Sub
    ''' <summary>
    ''' Each file in Resource\Web is read whole into one weba item, so a file with several lines
    ''' still gives a single entry. GetFiles throws if the folder does not exist.
    ''' </summary>
    Public Sub webster()
        weba.Items.Clear()
        Dim theFiles As ReadOnlyCollection(Of String)
        theFiles = My.Computer.FileSystem.GetFiles(App_Path() + "Resource\Web")
        Dim Stream2 As System.IO.StreamReader
        Dim baca2 As String
        Dim i As Integer = Nothing
        ' Do...Loop While runs its body before testing, so this guard is what keeps an empty
        ' folder from indexing item 0.
        If theFiles.Count > 0 Then
            Do
                Stream2 = New System.IO.StreamReader(theFiles.Item(i))
                baca2 = Stream2.ReadToEnd()
                Stream2.Close()
                weba.Items.Add(baca2)
                i = i + 1


            Loop While i < theFiles.Count
        End If

    End Sub
    Private Sub webs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles webs.Click

    End Sub

    ''' <summary>
    ''' A left click passes every stored address to bukain in list order, and uses the built-in
    ''' address only when weba is empty. A right click opens setr with its brow control visible.
    ''' </summary>
    Private Sub webs_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles webs.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim i As Integer = Nothing

            If weba.Items.Count > 0 Then

                Do


                    bukain(weba.Items.Item(i))

                    i = i + 1


                Loop While i < weba.Items.Count
            Else
                bukain("www.toolbar-home.example")
            End If
            If hides = True Then
                animab.Enabled = True
            End If
        Else
            setr.Show()
            setr.normal()

            setr.brow.Visible = True


        End If
    End Sub

    ''' <summary>
    ''' Each shortcut's MouseMove shows its caption in bar.namaapp. Moving over addition or the form
    ''' background hides the caption again.
    ''' </summary>
    Private Sub webs_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles webs.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Surf The Internet"
    End Sub

    Private Sub exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exp.Click

    End Sub

    Private Sub exp_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles exp.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            System.Diagnostics.Process.Start("explorer.exe")
            If hides = True Then
                animab.Enabled = True
            End If
        Else

        End If
    End Sub

    Private Sub exp_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles exp.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Windows Explorer"
    End Sub

    Private Sub lock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lock.Click

    End Sub

    ''' <summary>
    ''' Places lockx one full screen height above the top of the screen before calling mylock and
    ''' enabling its anima timer.
    ''' </summary>
    Private Sub lock_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lock.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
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
        If e.Button = Windows.Forms.MouseButtons.Left Then
            System.Diagnostics.Process.Start("control")
            If hides = True Then
                animab.Enabled = True
            End If
        Else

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
    ''' Only a left click acts. It closes the launcher form and does not retract this panel.
    ''' </summary>
    Private Sub ex_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ex.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            launcher.Close()
        End If

    End Sub

    Private Sub ex_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ex.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Exit CyreRia"
    End Sub

    ''' <summary>
    ''' The retract starts before themez is shown, so both happen together.
    ''' </summary>
    Private Sub theme_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles theme.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Left Then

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

    Private Sub addition_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles addition.MouseMove
        bar.namaapp.Visible = False
    End Sub

    Private Sub addition_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles addition.Paint

    End Sub

    Private Sub startbar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        bar.namaapp.Visible = False
    End Sub
End Class
End Namespace
