' Loads the theme images for the bar form and its companion forms, and handles mouse events for
' the category tabs, app icons and toolbar icons. themes treats each Themes\*.src file as a text
' file holding an image path, and falls back to the embedded bar resource when the image cannot be
' loaded. starter runs the loading steps, then shows the companion forms at -900,-900 so they sit
' off screen. bar_Load calls starter and then wires the hover handlers. Tab and icon handlers use
' each control's Tag as an index into the fold, fil and filo lists, and store it in tags for the
' context menus.
Imports System.IO
Namespace CyreRia
Partial Public Class bar
    Inherits System.Windows.Forms.Form

    Public Sub themes()
        reader(clos, "close")
        reader(minim, "minim")
        reader(restor, "restor")
        reader(note, "note")
        reader(sshot, "shot")
        reader(tools, "settings")
        reader(musics, "music")
        ' The whole file content becomes the image path, so any trailing newline or space stays in
        ' it. When xtbar.src is missing, xtbar keeps its current background, while the other image
        ' sections below assign the resource.
        If File.Exists(App_Path() & "Themes\xtbar.src") = True Then
            Dim read As New IO.StreamReader(App_Path() & "Themes\xtbar.src")
            Dim path As String
            path = read.ReadToEnd
            read.Close()

            Try
                ' Image.FromFile keeps the image file open for as long as the Image object lives.
                xtbar.BackgroundImage = Image.FromFile(path)
            Catch
                xtbar.BackgroundImage = My.Resources.xtremebar1
            End Try
        End If
        If File.Exists(App_Path() & "Themes\mbar.src") = True Then
            Dim read As New IO.StreamReader(App_Path() & "Themes\mbar.src")
            Dim path As String
            path = read.ReadToEnd
            read.Close()

            Try
                musikal.BackgroundImage = Image.FromFile(path)
            Catch
                ' Both branches assign the same resource, so the fallback is the same for every
                ' posisi value.
                If posisi = "atas" Or posisi = "bawah" Then
                    musikal.BackgroundImage = My.Resources.bar
                Else
                    musikal.BackgroundImage = My.Resources.bar
                End If
            End Try
        Else
            If posisi = "atas" Or posisi = "bawah" Then
                musikal.BackgroundImage = My.Resources.bar
            Else
                musikal.BackgroundImage = My.Resources.bar
            End If
        End If
        reader(upf, "up")
        reader(catbar.upf, "up")
        reader(catbar.downf, "down")
        reader(fup, "up")
        reader(downf, "down")



        reader(fdown, "down")

        reader(startbar.webs, "web")
        reader(startbar.lock, "lock")
        reader(startbar.exp, "explor")
        reader(startbar.contr, "control")
        reader(startbar.ex, "exit")
        reader(startbar.theme, "paint")

        If File.Exists(App_Path() & "Themes\bar.src") = True Then
            Dim read As New IO.StreamReader(App_Path() & "Themes\bar.src")
            Dim path As String
            path = read.ReadToEnd
            read.Close()

            Try
                ' The catch and else branches give the same result for "kanan", "bawah", "kiri"
                ' and any other posisi.
                Me.BackgroundImage = Image.FromFile(path)
            Catch ex As Exception
                If posisi = "kanan" Then
                    Me.BackgroundImage = My.Resources.bar
                ElseIf posisi = "bawah" Then
                    Me.BackgroundImage = My.Resources.bar
                ElseIf posisi = "kiri" Then
                    Me.BackgroundImage = My.Resources.bar
                Else
                    Me.BackgroundImage = My.Resources.bar
                End If
            End Try
        Else
            If posisi = "kanan" Then
                Me.BackgroundImage = My.Resources.bar
            ElseIf posisi = "bawah" Then
                Me.BackgroundImage = My.Resources.bar
            ElseIf posisi = "kiri" Then
                Me.BackgroundImage = My.Resources.bar
            Else
                Me.BackgroundImage = My.Resources.bar
            End If
        End If
        If File.Exists(App_Path() & "Themes\sbar.src") = True Then
            Dim read As New IO.StreamReader(App_Path() & "Themes\sbar.src")
            Dim path As String
            path = read.ReadToEnd
            read.Close()

            Try
                ' The file is loaded twice, so startbar and catbar get separate Image objects. A
                ' failure in either load sends both forms to the resource fallback.
                startbar.BackgroundImage = Image.FromFile(path)
                catbar.BackgroundImage = Image.FromFile(path)
            Catch
                If posisi = "atas" Or posisi = "bawah" Then
                    startbar.BackgroundImage = My.Resources.bar
                    catbar.BackgroundImage = My.Resources.bar
                Else
                    startbar.BackgroundImage = My.Resources.bar
                    catbar.BackgroundImage = My.Resources.bar
                End If
            End Try
        Else
            If posisi = "atas" Or posisi = "bawah" Then
                startbar.BackgroundImage = My.Resources.bar
                catbar.BackgroundImage = My.Resources.bar
            Else
                startbar.BackgroundImage = My.Resources.bar
                catbar.BackgroundImage = My.Resources.bar
            End If
        End If

        ' fc.src holds an HTML-style colour string for the label. A bad value is ignored, as in
        ' themez, and the label keeps its colour.
        If File.Exists(App_Path() & "Resource\fc.src") = True Then
            Dim read As New IO.StreamReader(App_Path() & "Resource\fc.src")
            Dim path As String
            path = read.ReadToEnd
            read.Close()

            Try
                namaapp.ForeColor = ColorTranslator.FromHtml(path)
            Catch
            End Try
        End If

    End Sub
    Private Sub cat_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        namaapp.Visible = True
        ' sender is late-bound, so Tag must hold an index that exists in fold, or the lookup
        ' throws.
        namaapp.Text = fold.Items(sender.tag)
    End Sub
    ''' <summary>
    ''' Left click toggles the category panel for the tab whose Tag indexes fold; catbar.path
    ''' names the category it shows. A right click opens menu2 at the cursor, and tags records
    ''' which tab that menu acts on.
    ''' </summary>
    Private Sub cat_MouseClick(ByVal sender As PictureBox, ByVal e As MouseEventArgs)
        ' Any button other than left, including middle, takes the menu branch.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            tags = sender.Tag

            ' catb records whether the category panel is open. When it is closed, the panel is
            ' filled from the Tab folder for this category and placed off screen before it is
            ' animated in.
            If catb = False Then
                catbar.tags = sender.Tag
                catbar.path = fold.Items(sender.Tag)
                catb = True
                catbar.Width = 36
                catbar.apps.Width = 50
                catbar.apps.Left = 3
                catbar.apps.Top = 0
                catbar.adder(App_Path() & "Tab\" & fold.Items(sender.Tag))
                catbar.pathx = App_Path() & "Tab\" & fold.Items(sender.Tag)
                ' Horizontal positions align the panel with the clicked tab, for example a tab at
                ' Left 40 inside tabs at Left 100 gives catbar.Left 140. The panel starts just
                ' past the top edge for "atas" and below the screen for "bawah".
                If posisi = "atas" Or posisi = "bawah" Then
                    catbar.Left = sender.Left + tabs.Left
                    If posisi = "atas" Then
                        catbar.Top = -catbar.Height
                    Else

                        catbar.Top = Screen.PrimaryScreen.Bounds.Height

                    End If

                Else
                    ' For side positions, the panel's bottom lines up with the tab's bottom. For
                    ' example, tabs.Top 200, tab Top 50, Height 30 and catbar.Height 120 give Top
                    ' 160. Any posisi other than "kiri" starts at the right screen edge.
                    catbar.Top = tabs.Top + sender.Top - catbar.Height + sender.Height
                    If posisi = "kiri" Then
                        catbar.Left = -catbar.Width
                    Else

                        catbar.Left = Screen.PrimaryScreen.Bounds.Width

                    End If

                End If
                ' The anima timer starts from the off-screen position set above.
                catbar.anima.Enabled = True

            Else
                ' A second click on the open category closes it through animab. A click on a
                ' different tab reloads and repositions the panel without closing it first.
                If fold.Items(sender.Tag) = catbar.path Then
                    catb = False
                    catbar.animab.Enabled = True

                Else
                    If posisi = "atas" Or posisi = "bawah" Then
                        catbar.Left = sender.Left + tabs.Left
                        If posisi = "atas" Then
                            catbar.Top = -catbar.Height
                        Else

                            catbar.Top = Screen.PrimaryScreen.Bounds.Height

                        End If
                    Else
                        catbar.Top = tabs.Top + sender.Top - catbar.Height + sender.Height
                        If posisi = "kiri" Then
                            catbar.Left = -catbar.Width
                        Else

                            catbar.Left = Screen.PrimaryScreen.Bounds.Width

                        End If
                    End If
                    catbar.tags = sender.Tag
                    catbar.path = fold.Items(sender.Tag)
                    catb = True
                    catbar.apps.Width = 50
                    catbar.apps.Left = 3
                    catbar.apps.Top = 0
                    catbar.adder(App_Path() & "Tab\" & fold.Items(sender.Tag))
                    catbar.Width = 36
                    catbar.pathx = App_Path() & "Tab\" & fold.Items(sender.Tag)
                    catbar.anima.Enabled = True
                End If
            End If
        Else
            ' The menu opens at the cursor in screen coordinates. tags records which tab the menu
            ' acts on.
            menu2.Show()
            menu2.Top = MousePosition.Y
            menu2.Left = MousePosition.X
            tags = sender.Tag
        End If
    End Sub
    ''' <summary>
    ''' For app icons, fil holds the launch target and filo holds the display name, both at the
    ''' index in the icon's Tag. bukain accepts a file or a folder, so either one is
    ''' launched.
    ''' </summary>
    Private Sub app_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Existence is checked first, so a stale entry gets cleanup instead of a launch.
            If IO.File.Exists(fil.Items(sender.tag)) = True Or IO.Directory.Exists(fil.Items(sender.tag)) = True Then
                bukain(fil.Items(sender.tag))
            Else
                MsgBox("Failed to launch because the file is no longer exists or have been moved", MsgBoxStyle.Exclamation, "Error")
                fil.Items.Remove(sender.tag)
                ' The Apps .src file is named after the display name in filo, so it must be read
                ' before the filo entry is removed below.
                If File.Exists(App_Path() & "Apps\" & filo.Items(sender.tag) & ".src") = True Then
                    File.Delete(App_Path() & "Apps\" & filo.Items(sender.tag) & ".src")
                End If
                filo.Items.Remove(sender.tag)
                ' The icon is disposed and explore rebuilds the applic view from the remaining
                ' entries.
                sender.dispose()
                explore(applic)
            End If
        Else
            ' A right click records the icon index and opens filemenu at the cursor.
            tags = sender.tag
            filemenu.Visible = True
            filemenu.Top = MousePosition.Y
            filemenu.Left = MousePosition.X
        End If
    End Sub
    Sub fonter()
        Dim fontsize As Integer
        ' The top and bottom positions get the larger 20-point clock font. The side positions and
        ' any unrecognised posisi get 10 points.
        If posisi = "atas" Or posisi = "bawah" Then

            fontsize = 20
        Else
            fontsize = 10
        End If
        ' Each call creates a new Font instance.
        Dim fonts As New Font("Segoe UI", fontsize, FontStyle.Regular)
        waktu.Font = fonts
    End Sub
    Sub TakeScreenShot(ByVal pic As PictureBox)
        ' The capture size matches the bounds of My.Computer.Screen, copied from the screen origin
        ' 0,0.
        Dim sz As New Size(My.Computer.Screen.Bounds.Width, _
           My.Computer.Screen.Bounds.Height)
        Dim bm As New Bitmap(My.Computer.Screen.Bounds.Width, _
           My.Computer.Screen.Bounds.Height)
        Dim g As System.Drawing.Graphics = Graphics.FromImage(bm)
        g.CopyFromScreen(New Point(0, 0), New Point(0, 0), sz)
        ' The Graphics object is released before the bitmap is handed over. The previous image is
        ' disposed so repeated captures do not keep old full-screen bitmaps in memory.
        g.Dispose()
        If pic.Image IsNot Nothing Then pic.Image.Dispose()
        pic.Image = bm
    End Sub

    Private Sub app_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        namaapp.Visible = True

        ' Same lookup as cat_MouseMove, but the name comes from filo at the icon's Tag index.
        namaapp.Text = filo.Items(sender.tag)
    End Sub
    Sub starter()
        ' skr and sekarang are both reset to 1 before loading.
        skr = 1
        sekarang = 1

        sloader()
        ' themes runs before explore and tabexplore build the app and tab views.
        themes()
        explore(applic)
        tabexplore()
        ' Each companion form is shown once and then moved to -900,-900, which keeps it off screen
        ' until code elsewhere moves it into view. catbar is later placed by cat_MouseClick.
        lockx.Show()
        lockx.Left = -900
        lockx.Top = -900
        catbar.Show()
        catbar.Left = -900
        catbar.Top = -900
        startbar.Show()
        startbar.Top = -900

        startbar.Left = -900
        musikal.Show()
        musikal.Top = -900
        musikal.Left = -900
        ' launcher's Timer1 starts only after all forms are loaded and placed.
        launcher.Timer1.Enabled = True
    End Sub


    Private Sub iconic_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' DirectCast requires a PictureBox sender. The animator timer works on whichever control
        ' is stored in benda.
        launcher.benda = DirectCast(sender, PictureBox)
        launcher.animator.Enabled = True

    End Sub
    Private Sub iconic_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The size is reset directly to 31 by 30, whatever size the animator left the icon at.
        sender.width = 31
        sender.height = 30

    End Sub
    Private Sub bar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' starter runs before the handlers are attached, so hover effects begin only after loading
        ' finishes.
        starter()

        ' Hover animation is wired only when iconku is 1. With any other value, these toolbar
        ' icons do not react to hovering.
        If iconku = 1 Then
            AddHandler home.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler note.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler tools.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler cate.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler ref.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler musics.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler sshot.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler home.MouseLeave, AddressOf iconic_MouseLeave
            AddHandler note.MouseLeave, AddressOf iconic_MouseLeave
            AddHandler tools.MouseLeave, AddressOf iconic_MouseLeave
            AddHandler cate.MouseLeave, AddressOf iconic_MouseLeave
            AddHandler ref.MouseLeave, AddressOf iconic_MouseLeave
            AddHandler musics.MouseLeave, AddressOf iconic_MouseLeave
            AddHandler sshot.MouseLeave, AddressOf iconic_MouseLeave
        End If
    End Sub
End Class
End Namespace
