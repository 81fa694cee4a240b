' Lays out the bar form for two orientations and fills its icon strips. When posisi is "atas" or
' "bawah", items run left to right; otherwise they run top to bottom. sloader places the fixed
' controls (buttons, acc, xtbar) that the rest measures from. explore turns each file in the Apps
' folder into an icon from the path the file holds. tabexplore turns each folder under Tab into an
' icon and, in model 2, places itself after upf, which explore sets. addpic builds each icon and
' wraps it to a new row or column. It reports each wrap through the shared counter berapa, and
' both builders compare it with sama to move their next position.
Imports System.IO
Namespace CyreRia
Partial Public Class bar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Callers append folder names straight onto this result, as in App_Path() &amp; "Apps", with
    ''' no separator between them.
    ''' </summary>
    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' Disposing a control also removes it from pan.Controls, so the loop walks the collection
    ''' from its end.
    ''' </summary>
    Sub clear(ByVal pan As Panel)
        For i As Integer = pan.Controls.Count - 1 To 0 Step -1
            pan.Controls(i).Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Posts WM_COMMAND with MIN to the first top-level window of class Shell_TrayWnd. PostMessage
    ''' returns without waiting for that window to handle it.
    ''' </summary>
    Public Sub MinimizeWindows()

        Dim handle As Long
        handle = FindWindowEx(0, 0, "Shell_TrayWnd", vbNullString)
        Call PostMessage(handle, WM_COMMAND, MIN, 0)

    End Sub

    Public Sub restorewindows()

        Dim handle As Long
        handle = FindWindowEx(0, 0, "Shell_TrayWnd", vbNullString)
        Call PostMessage(handle, WM_COMMAND, RESTORE, 0)

    End Sub

    ''' <summary>
    ''' SetStyle is protected on Control, so it cannot be called on another control directly. The
    ''' instance, non-public lookup finds it, and Invoke switches on OptimizedDoubleBuffer for the
    ''' control passed in.
    ''' </summary>
    Private Sub ForceDoubleBuffering(ByVal o As Object)

        Dim c As Control = TryCast(o, Control)
        Dim flags As System.Reflection.BindingFlags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic
        Dim pi = c.[GetType]().GetMethod("SetStyle", flags)
        pi.Invoke(c, New Object() {ControlStyles.OptimizedDoubleBuffer, True})

    End Sub

    Public Sub closewindows()

        Dim handle2 As Long
        handle2 = FindWindowEx(0, 0, "Shell_TrayWnd", vbNullString)
        Call PostMessage(handle2, WM_COMMAND, CLS, 0)

    End Sub

    ''' <summary>
    ''' Puts the accessory row back at normal size. Only the icons are resized; home keeps its
    ''' position, and note starts at 3.
    ''' </summary>
    Public Sub posawal()

        ' The chained positions use the widths the icons have when this runs, before the loop
        ' below sets each one back to 44 by 41. A magnified 54-wide icon therefore still spaces
        ' its right-hand neighbour by 54 on this pass.
        note.Left = 3
        home.Left = note.Left + note.Width + 3
        sshot.Left = home.Left + home.Width + 3
        tools.Left = sshot.Left + sshot.Width + 3
        musics.Left = tools.Left + tools.Width + 3
        cate.Left = musics.Left + musics.Width + 3
        ref.Left = cate.Left + cate.Width + 3
        For Each con As Control In acc.Controls
            con.Width = 44
            con.Height = 41
        Next

    End Sub

    ''' <summary>
    ''' Enlarges obj to 54 by 51 and makes room for it. Every other control in tempat shrinks to 44
    ''' by 41. Those left of obj move 10 left; obj and those right of it move 10 right; then obj
    ''' moves 20 left. Example: with obj at Left 50, it ends at 40 and spans 40 to 94, while a
    ''' neighbour at 97 moves to 107.
    ''' </summary>
    Public Sub magnify(ByVal obj As Control, ByVal tempat As Panel)

        ' If obj is already 54 wide, nothing is shifted again, so moving over the same icon
        ' repeatedly keeps the row stable.
        If obj.Width <> 54 Then

            Call Me.posawal()
            For Each con As Control In tempat.Controls
                con.Width = 44
                con.Height = 41
                If con.Left < obj.Left Then
                    con.Left = con.Left - 10
                Else
                    con.Left = con.Left + 10
                End If
            Next
            obj.Left = obj.Left - 20

        End If
        obj.Width = 54
        obj.Height = 51

    End Sub


    ''' <summary>
    ''' Drops leading characters until no backslash or slash is left, which returns the part after
    ''' the last separator: "C:\Apps\note.lnk" gives "note.lnk". The first character is always dropped, even
    ''' from a path with no backslash.
    ''' </summary>
    Function namain(ByVal path As String) As String

        Dim xy As Integer

        Do
            path = Mid(path, 2)
            ' The sum is non-zero while either kind of separator remains. For an empty path, Mid
            ' returns an empty string and the loop ends at once.
            xy = InStr(path, "\") + InStr(path, "/")
        Loop While xy > 0
        Return path

    End Function

    ''' <summary>
    ''' tipe False builds an application icon: path is the target read from an Apps file, and clicks
    ''' go to the app_ handlers. tipe True builds a tab icon with the cat_ handlers. kiri and atas
    ''' are the wanted position, and urutan is the entry's index in the caller's list.
    ''' </summary>
    Sub addpic(ByVal path As String, ByVal tipe As Boolean, ByVal tempat As Panel, ByVal kiri As Integer, ByVal atas As Integer, ByVal urutan As Integer)

        Dim nm As String
        If Not tipe Then
            Try
                ' Strips the extension, such as ".lnk", as a drop names the record. Left throws when
                ' the name has no dot, and the catch then keeps the whole name.
                nm = Microsoft.VisualBasic.Left(namain(path), InStrRev(namain(path), ".") - 1)
            Catch ex As Exception
                nm = namain(path)
            End Try
        Else : nm = namain(path)
        End If
        Dim pict As New PictureBox
        tempat.Controls.Add(pict)
        If Not tipe Then
            ' The icon comes from the shell association of the target. A target that exists but
            ' yields no icon gets fds; a missing target gets failed.
            If File.Exists(path) Or Directory.Exists(path) Then
                Try
                    pict.Image = Icon.ExtractAssociatedIcon(path).ToBitmap
                Catch ex As Exception
                    pict.Image = My.Resources.fds
                End Try
            Else
                pict.Image = My.Resources.failed
            End If

            ' An optional file "Apps Picture\<name>.src" holds the path of a replacement image.
            ' When that file exists, its image overrides the associated icon, and an unloadable
            ' path shows failed.
            If File.Exists(App_Path() & "Apps Picture\" & nm & ".src") Then
                Dim r As New StreamReader(App_Path() & "Apps Picture\" & nm & ".src")
                Dim st As String
                st = r.ReadToEnd
                r.Close()
                Try
                    pict.Image = Image.FromFile(st)
                Catch exp As Exception
                    pict.Image = My.Resources.failed
                End Try
            End If
        Else
            ' For tabs, the path is an image file. Anything else, including "none", goes to
            ' ExtractAssociatedIcon, and the catch falls back to the folder picture, as it does for
            ' a file that is no image.
            If File.Exists(path) Then
                Try
                    pict.Image = Image.FromFile(path)
                Catch ex As Exception
                    pict.Image = My.Resources.ffold
                End Try
            Else
                Try
                    pict.Image = Icon.ExtractAssociatedIcon(path).ToBitmap
                Catch ex As Exception
                    pict.Image = My.Resources.ffold
                End Try
            End If
        End If

        pict.SizeMode = PictureBoxSizeMode.StretchImage
        pict.Cursor = Cursors.Hand
        ' Wrapping: in a horizontal layout, an icon that would start within one icon width of the
        ' panel's right edge goes to Left 3. It is placed just below the panel's current height,
        ' and the panel grows by the form height. Example: form height 50, tab height 50, icon
        ' width 44 gives Top 53 and a new panel height of 100.
        If posisi = "atas" Or posisi = "bawah" Then
            pict.Left = kiri
            If pict.Left > tempat.Width - home.Width Then
                pict.Left = 3
                pict.Top = tempat.Height + 3
                tempat.Height = tempat.Height + Me.Height
                berapa = berapa + 1
            Else
                pict.Top = atas
            End If
        Else
            ' The vertical layout mirrors this. An icon past the bottom starts a new column at Top
            ' 3, one form width to the right, and the panel widens by the form width.
            pict.Top = atas
            If pict.Top > tempat.Height - home.Height Then
                pict.Top = 3
                pict.Left = kiri + Me.Width
                tempat.Width = tempat.Width + Me.Width
                berapa = berapa + 1
            Else
                pict.Left = kiri
            End If
        End If

        ' Tag keeps the index so a handler can find the matching entry in the list the caller
        ' built, such as fil in explore or fold in tabexplore.
        pict.Tag = urutan

        ' Every icon takes home's size, so the step sizes the callers add (home.Width + 5) match
        ' the icons actually placed.
        pict.Width = home.Width
        pict.Height = home.Height
        pict.BackColor = Color.Transparent
        If Not tipe Then
            AddHandler pict.MouseClick, AddressOf app_MouseClick
            AddHandler pict.MouseMove, AddressOf app_MouseMove
        Else
            AddHandler pict.MouseMove, AddressOf cat_MouseMove
            AddHandler pict.MouseClick, AddressOf cat_MouseClick
        End If

        ' The enter and leave handlers are attached only when iconku is 1; otherwise icons react
        ' just to clicks and movement.
        If iconku = 1 Then
            AddHandler pict.MouseEnter, AddressOf iconic_MouseEnter
            AddHandler pict.MouseLeave, AddressOf iconic_MouseLeave
        End If

    End Sub

    Sub explore(ByVal tab As Control)

        ' berapa and sama start equal. addpic raises berapa on a wrap, and the mismatch below
        ' moves the next position past the wrapped icon at the start of a row or column.
        berapa = 1
        sama = 1

        ' Each clear disposes every control the panel holds at that moment.
        clear(tab)
        clear(tab)
        clear(tab)
        clear(tab)
        clear(tab)
        clear(tab)
        fil.Items.Clear()
        filo.Items.Clear()

        ' Each file in the Apps folder is one entry. Its name, minus its last four characters,
        ' goes to filo, and its whole text, used as the target path, goes to fil, so both lists
        ' share an index.
        Dim fd = My.Computer.FileSystem.GetFiles(App_Path() & "Apps")

        If posisi = "atas" Or posisi = "bawah" Then
            tab.Left = xtbar.Left + xtbar.Width + 5
            tab.Top = 0
            tab.Height = Me.Height
        Else
            tab.Left = 0
            tab.Width = Me.Width
            tab.Top = xtbar.Top + xtbar.Height + 5
        End If

        ' model 1 gives the application strip all the room left after xtbar, less bartipe and the
        ' arrow buttons. model 2 gives it half of what remains so tabexplore can use the rest. Any
        ' other model hides the strip and its arrows.
        If model = 1 Then
            tab.Visible = True
            upf.Visible = True
            downf.Visible = True
            If posisi = "atas" Or posisi = "bawah" Then
                tab.Width = Me.Width - tab.Left - bartipe - upf.Width - 5
            Else
                tab.Height = Me.Height - tab.Top - bartipe - upf.Height - 3
            End If
        ElseIf model = 2 Then
            tab.Visible = True
            upf.Visible = True
            downf.Visible = True
            If posisi = "atas" Or posisi = "bawah" Then
                tab.Width = CInt((Me.Width - tab.Left) / 2)
                tab.Left = xtbar.Left + xtbar.Width + 3
            Else
                tab.Height = CInt((Me.Height - tab.Top) / 2)
            End If
        Else
            tab.Visible = False
            upf.Visible = False
            downf.Visible = False
        End If

        ' Do...Loop While runs its body before testing, so without this check an empty Apps folder
        ' would index fd(0) and throw.
        If fd.Count > 0 Then

            Call ForceDoubleBuffering(tab)
            Dim i As Integer = 0
            Do
                filo.Items.Add(Microsoft.VisualBasic.Left(namain(fd(i)), Len(namain(fd(i))) - 4))
                Dim w As New StreamReader(fd(i))
                fil.Items.Add(w.ReadToEnd)
                w.Close()
                i += 1
            Loop While i < fd.Count

            tab.BackColor = Color.Transparent
            Call ForceDoubleBuffering(tab)
            i = 0
            samping = 3
            bawah = 3

            Do
                ' Positions advance by the icon width plus 5. Example: with 44-wide icons, the
                ' first row uses 3, 52, 101 and so on until addpic wraps.
                Call addpic(fil.Items(i), False, tab, samping, bawah, i)

                If posisi = "atas" Or posisi = "bawah" Then
                    If sama <> berapa Then
                        ' addpic put the wrapped icon at 3, so the next one goes beside it.
                        samping = 3 + home.Width + 5
                        bawah = bawah + Me.Height
                        sama = berapa
                    Else
                        samping = samping + home.Width + 5
                    End If
                Else
                    ' After a vertical wrap, addpic placed the icon at Top 3 in the next column.
                    ' The next icon then goes 3 + home.Width below the top, in that same column.
                    If sama <> berapa Then
                        bawah = 3
                        samping = samping + Me.Width
                        sama = berapa
                        bawah = bawah + home.Width
                    Else
                        bawah = bawah + home.Height + 5
                    End If
                End If
                i += 1
            Loop While i <= fd.Count - 1
        End If

        ' In a horizontal layout, upf and downf split the bar height into two stacked buttons,
        ' each two pixels wider than tall, just after applic. In a vertical layout they sit side
        ' by side below the strip.
        If posisi = "atas" Or posisi = "bawah" Then
            upf.Top = 0
            upf.Height = CInt(Me.Height / 2)
            upf.Width = upf.Height + 2
            downf.Top = upf.Top + upf.Height
            downf.Height = CInt(Me.Height / 2)
            downf.Width = downf.Height + 2
            upf.Left = applic.Left + applic.Width + 5
            downf.Left = upf.Left
        Else
            upf.Top = tab.Top + tab.Height
            downf.Top = upf.Top
            upf.Left = 0
            downf.Left = Me.Width - downf.Width
        End If
        ' brp and sm keep the wrap counters as they stood after this layout; tabexplore resets
        ' berapa and sama for its own pass.
        brp = berapa
        sm = sama

        fonter()

    End Sub

    Sub tabexplore()

        clear(tabs)
        clear(tabs)
        clear(tabs)
        clear(tabs)
        clear(tabs)

        fold.Items.Clear()
        Dim i As Integer = 0
        ' Each subfolder of Tab becomes one tab named after the folder; the name is read back from
        ' fold when its picture is looked up.
        Dim fd = My.Computer.FileSystem.GetDirectories(App_Path() & "Tab")
        Dim fdu = My.Computer.FileSystem.GetFiles(App_Path() & "Tab Picture")

        kiri = 3
        atas = 3

        sama = 1
        berapa = 1
        skr = 1

        If posisi = "atas" Or posisi = "bawah" Then
            tabs.Height = Me.Height
            tabs.Top = 0
        Else
            tabs.Width = Me.Width
            tabs.Left = 0
        End If

        ' model 1 hides the tab strip and its arrows. model 2 places the strip after upf, so its
        ' position depends on explore having set upf first.
        If model = 1 Then
            tabs.Visible = False
            fup.Visible = False
            fdown.Visible = False
        ElseIf model = 2 Then
            tabs.Visible = True
            fup.Visible = True
            fdown.Visible = True
            If posisi = "atas" Or posisi = "bawah" Then
                tabs.Left = upf.Left + upf.Width + 5
                tabs.Width = Me.Width - tabs.Left - bartipe - fup.Width - 5
            Else
                tabs.Top = upf.Top + upf.Height + 5
                tabs.Height = Me.Height - tabs.Top - bartipe - fup.Height - 5
                tabs.Left = 0
            End If
        Else
            If posisi = "atas" Or posisi = "bawah" Then
                tabs.Visible = True
                fup.Visible = True
                fdown.Visible = True
                tabs.Left = xtbar.Left + xtbar.Width + 3
                tabs.Width = Me.Width - tabs.Left - bartipe - fup.Width - 5
                fup.Left = tabs.Left + tabs.Width + 3
                fdown.Left = fup.Left
            Else
                tabs.Visible = True
                fup.Visible = True
                fdown.Visible = True
                tabs.Left = 0
                tabs.Top = xtbar.Top + xtbar.Height
                tabs.Height = Me.Height - tabs.Top - bartipe
            End If
        End If
        ' The arrow widths and downf's Top are taken from upf and downf, so they follow the sizes
        ' explore gave those buttons.
        If posisi = "atas" Or posisi = "bawah" Then
            fup.Top = 0
            fup.Height = CInt(Me.Height / 2)
            fup.Width = upf.Height + 2
            fdown.Top = upf.Top + upf.Height
            fdown.Height = CInt(Me.Height / 2)
            fdown.Width = downf.Height + 2
            fup.Left = tabs.Left + tabs.Width + 5
            fdown.Left = fup.Left
        Else
            fup.Top = tabs.Top + tabs.Height + 5
            fdown.Top = fup.Top
            fup.Left = 0
            fdown.Left = Me.Width - fdown.Width
        End If
        i = 0
        fold.Items.Clear()
        If fd.Count > 0 Then
            Do
                fold.Items.Add(namain(fd(i)))
                ' "Tab Picture\<name>.src" holds the path of the tab's image. Without it, "none"
                ' is passed on, and addpic falls back to the folder picture.
                Dim path As String = App_Path() & "Tab Picture\" & fold.Items(i) & ".src"
                If File.Exists(path) Then
                    Dim ty As New StreamReader(path)
                    path = ty.ReadToEnd
                    ty.Close()
                Else
                    path = "none"
                End If
                Call addpic(path, True, tabs, kiri, atas, i)
                If posisi = "atas" Or posisi = "bawah" Then
                    If sama <> berapa Then
                        ' addpic put the wrapped tab first in the new row or column, so the next
                        ' one goes after it.
                        kiri = 3 + home.Width + 5
                        atas = atas + Me.Height
                        sama = berapa
                    Else
                        kiri = kiri + home.Width + 5
                    End If
                Else
                    If sama <> berapa Then
                        ' Vertical steps use a fixed 41 plus a 5-pixel gap rather than home's
                        ' height. Example: rows fall at 3, 49, 95, and after a wrap the next tab
                        ' starts at 49 in the new column.
                        atas = 3 + 41 + 5
                        kiri = kiri + Me.Width
                        sama = berapa
                    Else
                        atas = atas + 41 + 5
                    End If
                End If


                i += 1
            Loop While i < fd.Count
        End If

        fonter()

    End Sub


    Private Sub pan_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Sub sloader()

        ' Double buffering is set on the form before loader builds its contents, through both
        ' SetStyle and the DoubleBuffered property.
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Call ForceDoubleBuffering(Me)
        Me.DoubleBuffered = True

        Call loader()

        ' The window buttons line up from bartipe and are centred across the bar's thickness:
        ' horizontally placed in a horizontal bar, stacked from Top 20 in a vertical one.
        If posisi = "atas" Or posisi = "bawah" Then
            clos.Top = CInt(Me.Height / 2 - clos.Height / 2)
            minim.Top = CInt(Me.Height / 2 - minim.Height / 2)
            restor.Top = CInt(Me.Height / 2 - restor.Height / 2)
            clos.Left = bartipe
            minim.Left = clos.Left + clos.Width + 5
            restor.Left = minim.Left + minim.Width + 5
        Else
            clos.Left = CInt(Me.Width / 2 - clos.Width / 2)
            clos.Top = 20
            minim.Top = clos.Top + clos.Height + 5
            minim.Left = clos.Left
            restor.Left = clos.Left
            restor.Top = minim.Top + minim.Height + 5
        End If
        ' acc is sized to end 3 pixels after its last icon. That size is what xtbar, and through
        ' it the strips, are measured from.
        If posisi = "atas" Or posisi = "bawah" Then
            acc.Top = 0
            acc.Left = restor.Left + restor.Width + 10
            home.Left = 3
            note.Left = home.Left + home.Width + 3
            sshot.Left = note.Left + note.Width + 3
            tools.Left = sshot.Left + sshot.Width + 3
            musics.Left = tools.Left + tools.Width + 3
            cate.Left = musics.Left + musics.Width + 3
            ref.Left = cate.Left + cate.Width + 3
            acc.Width = ref.Left + ref.Width + 3
        Else
            acc.Top = restor.Top + restor.Height + 3
            home.Top = 3
            note.Top = home.Top + home.Height + 3
            sshot.Top = note.Top + note.Height + 3
            tools.Top = sshot.Top + sshot.Height + 3
            musics.Top = tools.Top + tools.Height + 3
            home.Left = 2
            note.Left = home.Left
            sshot.Left = home.Left
            tools.Left = home.Left
            musics.Left = home.Left
            acc.Height = musics.Top + musics.Height + 3
            acc.Left = 0
            applic.Left = 0
            tabs.Left = 0
        End If

        ' xtbar takes the full bar height in a horizontal layout and a fixed 80-pixel band across
        ' the full width in a vertical one. Its labels are stretched to fill it.
        If posisi = "atas" Or posisi = "bawah" Then
            xtbar.Top = 0
            xtbar.Height = Me.Height
            xtbar.Left = acc.Left + acc.Width + 5

            musik.Left = xtbar.Width
            waktu.Left = 5
            waktu.Width = xtbar.Width
            musik.Width = xtbar.Width
            namaapp.Width = xtbar.Width
            waktu.Height = xtbar.Height
            musik.Height = xtbar.Height
            namaapp.Height = xtbar.Height
            namaapp.Top = 0
            waktu.Top = 0
        Else
            xtbar.Top = acc.Top + acc.Height
            xtbar.Width = Me.Width
            xtbar.Height = 80
            xtbar.Left = 0

            musik.Left = xtbar.Width
            waktu.Left = 5
            waktu.Width = xtbar.Width
            musik.Width = xtbar.Width
            namaapp.Width = xtbar.Width
            waktu.Height = xtbar.Height
            musik.Height = xtbar.Height
            namaapp.Height = xtbar.Height
            namaapp.Top = 0
            xtbar.Height = 80
        End If

    End Sub

    ''' <summary>
    ''' "Themes\&lt;nama&gt;.src" holds an image path for obj. A missing .src file or an image that
    ''' fails to load gives obj.InitialImage. A .src pointing to a path that does not exist leaves
    ''' the current image in place.
    ''' </summary>
    Sub reader(ByVal obj As PictureBox, ByVal nama As String)

        If File.Exists(App_Path() & "Themes\" & nama & ".src") Then
            Dim r As StreamReader = New StreamReader(App_Path() & "Themes\" & nama & ".src")
            Dim b As String = r.ReadToEnd
            r.Close()
            If File.Exists(b) Then
                Try
                    obj.Image = Image.FromFile(b)
                Catch ex As Exception
                    obj.Image = obj.InitialImage
                End Try
            End If
        Else
            obj.Image = obj.InitialImage
        End If

    End Sub

End Class
End Namespace
