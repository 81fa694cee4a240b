' Drives a pop-out panel that lists the shortcuts of one category folder as clickable icons and
' slides on and off screen beside the main bar. adder rebuilds everything from the folder: each
' file's text is a launch target kept in applic, its trimmed name goes in applico, and each icon's
' Tag is the index into both lists. The click, menu, rename and remove handlers all use that
' index, and after changing files on disk they call adder(pathx) again. Timers copy position and
' speed from bar, run the slide-in and slide-out animations, and page the icon strip up and down.
Namespace CyreRia
Public Class catbar
    ''' <summary>
    ''' Layout cursor for the next icon in adder: kiri stays 0 and atas moves down one icon height
    ''' plus 3 pixels per shortcut.
    ''' </summary>
    Dim kiri, atas As Integer
    ''' <summary>
    ''' Side of the screen the panel slides toward, one of "atas", "bawah" or "kiri", with any other
    ''' value meaning right; Timer1 refreshes it from bar.
    ''' </summary>
    Private posisi As String
    Private speed As Integer
    Public pathx As String
    Public path As String
    ''' <summary>
    ''' Index into applic and applico of the shortcut last right-clicked; the context menu handlers
    ''' read it.
    ''' </summary>
    Public tags As Integer
    ''' <summary>
    ''' apps.Top when a page scroll starts; Timer2 and Timer3 stop one panel height away from it.
    ''' </summary>
    Private topper As Integer
    ''' <summary>
    ''' brp is the number of page breaks adder counted, and skr is the current page; Timer4 compares
    ''' them to enable the scroll buttons.
    ''' </summary>
    Private brp, skr As Integer

    Sub aps()
    End Sub

    ''' <summary>
    ''' Returns the application base directory. Callers append "Tab\" or "Tab Picture\" straight
    ''' onto it, so they rely on the trailing separator this value carries.
    ''' </summary>
    Function App_Path() As String
        App_Path = System.AppDomain.CurrentDomain.BaseDirectory()
    End Function
    Sub clear()
        For i As Integer = apps.Controls.Count - 1 To 0 Step -1
            apps.Controls(i).Dispose()
        Next
    End Sub
    ''' <summary>
    ''' Returns the last path segment by dropping leading characters until no backslash or slash remains,
    ''' e.g. "C:\a\b.txt" gives "b.txt". The body runs before the test, so a path with no backslash
    ''' still loses its first character; an empty string returns empty.
    ''' </summary>
    Function namain(ByVal path As String) As String
        Do
            path = Mid(path, 2)
        Loop Until (InStr(path, "\") + InStr(path, "/") <= 0)
        namain = path
    End Function
    ''' <summary>
    ''' Inside this method path is the parameter, a full directory, so it hides the field of the
    ''' same name; namain(path) turns it into the category name used under "Tab Picture\".
    ''' </summary>
    Sub adder(ByVal path As String)
        skr = 0
        brp = 0
        ' Disposing a control takes it out of apps.Controls, so clear walks that collection from
        ' its end and one pass removes every control.
        clear()
        clear()
        clear()
        clear()
        clear()
        ' applic and applico are cleared together, so that index i in both lists and the Tag of
        ' the i-th icon refer to the same shortcut.
        applic.Items.Clear()
        applico.Items.Clear()

        ' Resets the panel and strip to their empty size; both grow again as each icon is added.
        Me.Height = 40 + 15

        apps.Height = 45 + 5
        apps.Top = 0
        Try
            ' GetFiles throws when the folder is gone, and the Catch below reports that as a
            ' deleted category.
            Dim f As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(path)
            Dim i As Integer = 0
            kiri = 0
            atas = 3
            If f.Count > 0 Then

                ' a tracks how tall the current page is. Each icon adds 50, and once the total
                ' reaches screen height minus 500 a new page begins. With a 1080-pixel screen the
                ' limit is 580, so the 11th icon brings a to 600, brp becomes 1 and a goes back to
                ' 50.
                Dim a = 40 + 10
                Do
                    Dim gege As String = namain(f(i))
                    Dim sd As Label
                    Dim kk As PictureBox
                    If InStr(gege, ".") Then
                        ' Drops the last four characters, meant for the ".src" ending, so
                        ' "Notepad.src" shows as "Notepad". A name with no dot is kept whole.
                        gege = Microsoft.VisualBasic.Left(gege, Microsoft.VisualBasic.Len(gege) - 4)
                    Else

                    End If
                    Dim dr As New System.IO.StreamReader(f(i))
                    ' The whole file text is used as the target path, so any trailing newline in
                    ' it becomes part of the path.
                    applic.Items.Add(dr.ReadToEnd)
                    dr.Close()
                    applico.Items.Add(gege)
                    kk = New PictureBox()
                    sd = New Label()
                    apps.Controls.Add(kk)
                    apps.Controls.Add(sd)
                    kk.Width = bar.home.Width
                    kk.Height = bar.home.Height
                    kk.SizeMode = PictureBoxSizeMode.StretchImage
                    kk.Left = kiri
                    kk.Top = atas
                    kk.Cursor = Cursors.Hand

                    atas += bar.home.Height + 3
                    apps.Height += 50
                    a += 50
                    If a >= Screen.PrimaryScreen.Bounds.Height - 500 Then
                        a = 40 + 10
                        brp += 1
                    End If
                    ' The panel grows one icon height per shortcut until it reaches screen height
                    ' minus 500, then stays pinned one icon height above that limit.
                    If Me.Height <= Screen.PrimaryScreen.Bounds.Height - 500 Then
                        Me.Height += bar.home.Height
                    Else
                        Me.Height = Screen.PrimaryScreen.Bounds.Height - 500 + bar.home.Height
                    End If

                    Dim dr2 As New System.IO.StreamReader(f(i))

                    Dim tess As String = dr2.ReadToEnd

                    dr2.Close()
                    ' A file with the same name under "Tab Picture\<category>" holds the path of a
                    ' custom image. If it is missing, or the image will not load, the icon falls
                    ' back to the target's associated icon, then to fds. A target that no longer
                    ' exists gets the failed image.
                    If System.IO.File.Exists(App_Path() + "Tab Picture\" + namain(path) + "\" + namain(f(i))) Then
                        Try
                            Dim ass As String = App_Path() + "Tab Picture\" + namain(path) + "\" + namain(f(i))
                            Dim dr1 As New System.IO.StreamReader(ass)

                            Dim opo As String = dr1.ReadToEnd
                            dr1.Close()

                            kk.Image = Image.FromFile(opo)
                        Catch
                            If System.IO.File.Exists(tess) Or IO.Directory.Exists(tess) Then

                                Try
                                    kk.Image = System.Drawing.Icon.ExtractAssociatedIcon(tess).ToBitmap()

                                Catch
                                    kk.Image = My.Resources.fds
                                End Try

                            Else
                                kk.Image = My.Resources.failed
                            End If

                        End Try

                    Else

                        If System.IO.File.Exists(tess) Or IO.Directory.Exists(tess) Then

                            Try
                                kk.Image = System.Drawing.Icon.ExtractAssociatedIcon(tess).ToBitmap()

                            Catch
                                kk.Image = My.Resources.fds
                            End Try

                        Else
                            kk.Image = My.Resources.failed
                        End If

                    End If
                    ' The Tag stores the list index, which the click, move and menu handlers read
                    ' back through late binding.
                    kk.Tag = i


                    AddHandler kk.MouseClick, AddressOf pic_MouseClick
                    AddHandler kk.MouseMove, AddressOf pic_MouseMove
                    ' The enter and leave effects are attached only when bar.iconku is 1, so with
                    ' other values icons keep their size on hover.
                    If bar.iconku = 1 Then

                        AddHandler kk.MouseEnter, AddressOf iconic_MouseEnter
                        AddHandler kk.MouseLeave, AddressOf iconic_MouseLeave

                    End If

                    i += 1
                Loop Until i >= f.Count
            End If
            ' Puts rowa at the bottom edge, one upf height above the panel's bottom.
            rowa.Top = Me.Height - upf.Height
        Catch

            MsgBox("Category is no longer exist", MsgBoxStyle.Exclamation, "Error")
            animab.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' A left click launches the target, or drops the shortcut if its target is gone. Any other
    ''' button records the index in tags and opens filemenu at the cursor.
    ''' </summary>
    Sub pic_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (System.IO.File.Exists(applic.Items(sender.tag)) Or System.IO.Directory.Exists(applic.Items(sender.tag))) Then
                Dim strDefer As String = CStr(applic.Items(sender.tag))
                Dim p As Process

                p = bukain(strDefer)
            Else

                MsgBox("Failed to launch because the file is no longer exists or have been moved", MsgBoxStyle.Exclamation, "Error")
                ' Builds the .src path from the field path and the display name, so it only finds
                ' the file if the name has not changed since adder listed it.
                If System.IO.File.Exists(App_Path() + "Tab\" + path + "\" & applico.Items(sender.tag) & ".src") Then
                    System.IO.File.Delete(App_Path() + "Tab\" + path + "\" & applico.Items(sender.tag) & ".src")
                End If
                adder(pathx)
            End If
            ' When bar.hider is set, the panel slides away after a left click, whether or not the
            ' launch succeeded.
            If bar.hider = True Then
                animab.Enabled = True
            End If
        Else
            tags = sender.tag
            ' Sets bar.catb so bar can tell the menu was opened from this panel; animab_Tick
            ' clears it again.
            bar.catb = True
            filemenu.Show()
            filemenu.Top = MousePosition.Y
            filemenu.Left = MousePosition.X
        End If

    End Sub
    ''' <summary>
    ''' Hovering an icon shows its name in bar's namaapp label, using the same index as the click
    ''' handler.
    ''' </summary>
    Sub pic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bar.namaapp.Visible = True
        bar.namaapp.Text = applico.Items(sender.tag)
    End Sub
    Private Sub catbar_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim strFileNames As String()

        ' Each dropped path is stored as one .src file named after the file without its last
        ' extension, so "C:\x\my.app.exe" becomes "my.app.src".
        strFileNames = e.Data.GetData(DataFormats.FileDrop)
        For Each iFiles As String In strFileNames
            Dim fileNamer As String = (namain(iFiles))
            If InStr(fileNamer, ".") Then
                fileNamer = Microsoft.VisualBasic.Left(fileNamer, InStrRev(fileNamer, ".") - 1)
            Else

            End If
            fileNamer = fileNamer + ".src"
            ' StreamWriter overwrites, so a dropped file whose trimmed name matches an existing
            ' shortcut replaces that shortcut's target. path names the open category; tags may
            ' hold a shortcut's index by now.
            fileNamer = App_Path() + "Tab\" & path & "\" & fileNamer
            Dim tgh As New System.IO.StreamWriter(fileNamer)
            tgh.Write(iFiles)
            tgh.Close()
            ' The list is rebuilt after every dropped file, not once after the whole drop.
            adder(pathx)
        Next
    End Sub

    Private Sub catbar_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file drops get the Copy effect; other data keeps the default effect and no drop
        ' takes place.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub iconic_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Gives the hovered icon to launcher and starts its animator, which resizes or moves that
        ' control.
        launcher.benda = sender
        launcher.animator.Enabled = True

    End Sub

    Private Sub iconic_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Leaving an icon restores it to 31 by 30 pixels, whatever size bar.home gave it.
        sender.width = 31
        sender.height = 30

    End Sub

    Private Sub catbar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rowa.Width = Me.Width
    End Sub

    ''' <summary>
    ''' Slides the panel off screen by speed pixels per tick in the direction of posisi, stopping
    ''' anima first so the two slides never run together. Once the panel is fully hidden it is
    ''' clamped in place, the timer stops and TopMost is dropped.
    ''' </summary>
    Private Sub animab_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animab.Tick
        anima.Enabled = False
        bar.BringToFront()
        If posisi = "atas" Then
            Me.Top -= speed
            If Me.Top <= -Me.Height Then
                Me.Top = -Me.Height
                animab.Enabled = False
                TopMost = False

            End If
        ElseIf posisi = "bawah" Then
            Me.Top += speed
            If Me.Top >= Screen.PrimaryScreen.Bounds.Height Then
                Me.Top = Screen.PrimaryScreen.Bounds.Height
                animab.Enabled = False
                TopMost = False

            End If
        ElseIf posisi = "kiri" Then

            Me.Left -= speed
            If Me.Left <= -Me.Width Then
                Me.Left = -Me.Width
                animab.Enabled = False
                TopMost = False

            End If
        Else
            Me.Left += speed
            If Me.Left >= Screen.PrimaryScreen.Bounds.Width Then
                Me.Left = Screen.PrimaryScreen.Bounds.Width
                animab.Enabled = False
                TopMost = False

            End If
        End If
        ' Cleared on every tick, not only when the slide ends.
        bar.catb = False
    End Sub

    ''' <summary>
    ''' Slides the panel in until it sits next to bar on the posisi side, e.g. for "bawah" its
    ''' bottom stops bar.Height above the screen bottom. It also starts musikal's hiding timer when
    ''' bar.mshow is set.
    ''' </summary>
    Private Sub anima_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anima.Tick
        animab.Enabled = False
        If bar.mshow Then
            musikal.animab.Enabled = True
        End If
        bar.BringToFront()
        If posisi = "atas" Then
            Me.Top += speed
            ' Clamping to the exact rest position keeps a speed that does not divide the distance
            ' from overshooting.
            If Me.Top >= bar.Height Then
                Me.Top = bar.Height
                TopMost = True
                anima.Enabled = False
            End If
        ElseIf posisi = "bawah" Then
            Me.Top -= speed
            If Me.Top <= Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height Then
                Me.Top = Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height
                TopMost = True
                anima.Enabled = False
            End If
        ElseIf posisi = "kiri" Then

            Me.Left += speed
            If Me.Left >= bar.Width Then
                Me.Left = bar.Width
                TopMost = True
                anima.Enabled = False
            End If
        Else
            Me.Left -= speed
            If Me.Left <= Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width Then
                Me.Left = Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width
                TopMost = True
                anima.Enabled = False

            End If
        End If
        bar.TopMost = True
    End Sub

    ''' <summary>
    ''' Keeps the side and speed in step with bar's settings; a kecepatan of 5 gives 15 pixels per
    ''' animation tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        posisi = bar.posisi
        speed = bar.kecepatan + 10
    End Sub

    Private Sub catbar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

    End Sub

    Private Sub catbar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove


    End Sub

    ''' <summary>
    ''' Does the same as the form's drop handler, for drops that land on the apps strip rather than
    ''' on the form itself.
    ''' </summary>
    Private Sub apps_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles apps.DragDrop
        Dim strFileNames As String()

        strFileNames = e.Data.GetData(DataFormats.FileDrop)
        For Each iFiles As String In strFileNames
            Dim fileNamer As String = (namain(iFiles))
            If InStr(fileNamer, ".") Then
                fileNamer = Microsoft.VisualBasic.Left(fileNamer, InStrRev(fileNamer, ".") - 1)
            Else

            End If
            fileNamer = fileNamer + ".src"
            fileNamer = App_Path() + "Tab\" & path & "\" & fileNamer
            Dim tgh As New System.IO.StreamWriter(fileNamer)
            tgh.Write(iFiles)
            tgh.Close()
            adder(pathx)
        Next
    End Sub

    Private Sub apps_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles apps.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub apps_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles apps.Paint

    End Sub

    ''' <summary>
    ''' Menu version of the left click, acting on the shortcut whose index the last right click
    ''' stored in tags.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If (System.IO.File.Exists(applic.Items(tags)) Or System.IO.Directory.Exists(applic.Items(tags))) Then
            Dim strDefer As String = CStr(applic.Items(tags))
            Dim p As Process
            p = bukain(strDefer)
            If bar.hider = True Then
                animab.Enabled = True
            End If
        Else

            MsgBox("Failed to launch because the file is no longer exists or have been moved", MsgBoxStyle.Exclamation, "Error")
            If System.IO.File.Exists(App_Path() + "Tab\" + path + "\" & applico.Items(tags) & ".src") Then
                System.IO.File.Delete(App_Path() + "Tab\" + path + "\" & applico.Items(tags) & ".src")
            End If
            adder(pathx)
        End If
    End Sub

    ''' <summary>
    ''' Opens the folder that holds the target by cutting off the last segment and its separator.
    ''' "C:\Apps\tool.exe" is 16 characters and "tool.exe" is 8, so Left keeps 16 - 8 - 1 = 7
    ''' characters, giving "C:\Apps".
    ''' </summary>
    Private Sub OpenFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click
        If (System.IO.File.Exists(applic.Items(tags)) Or System.IO.Directory.Exists(applic.Items(tags))) Then
            Dim strDefer As String = CStr(applic.Items(tags))
            Dim nyirya As String = namain(applic.Items(tags))
            Dim wah As Integer
            wah = Microsoft.VisualBasic.Len(nyirya)
            strDefer = Microsoft.VisualBasic.Left(strDefer, Microsoft.VisualBasic.Len(strDefer) - wah - 1)
            Dim p As Process
            p = bukain(strDefer)
            If bar.hider = True Then
                animab.Enabled = True
            End If

        Else

            MsgBox("Failed to launch because folder location is not found", MsgBoxStyle.Exclamation, "Error")

        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen PNG's path in "Tab Picture\&lt;category&gt;\&lt;name&gt;.src", the file
    ''' adder checks first when it picks each icon's image.
    ''' </summary>
    Private Sub ChangePictureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePictureToolStripMenuItem.Click
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png"

        ' Cancel leaves the current picture unchanged, and any other result writes the new one.
        If ope.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Dim names As String = ope.FileName
            Dim gege As String = applico.Items(tags)
            Dim fileNamer As String = (App_Path() + "Tab Picture\" + path + "\" & applico.Items(tags) & ".src")
            Dim tgh As New System.IO.StreamWriter(fileNamer)
            tgh.Write(ope.FileName)
            tgh.Close()

            adder(pathx)
        End If
    End Sub

    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        ' InputBox returns an empty string on Cancel, so an empty answer renames nothing.
        Dim newName As String = InputBox("Enter New Name For This Shortcut :", "Rename")
        If newName <> "" Then
            Try
                If System.IO.File.Exists(App_Path() + "Tab\" + path + "\" & applico.Items(tags) & ".src") Then
                    ' Both the shortcut file and its picture file are renamed so that they keep
                    ' matching names.
                    Rename((App_Path() + "Tab\" + path + "\" & applico.Items(tags) & ".src"), App_Path() + "Tab\" + path + "\" + newName + ".src")
                End If
                If System.IO.File.Exists(App_Path() + "Tab Picture\" + path + "\" & applico.Items(tags) & ".src") Then
                    Rename((App_Path() + "Tab Picture\" + path + "\" & applico.Items(tags) & ".src"), App_Path() + "Tab Picture\" + path + "\" + newName + ".src")
                End If
                ' Only the display name is updated here, and the list is not rebuilt. If an
                ' exception is raised, the Catch shows its message and applico keeps the old name.
                applico.Items(tags) = newName
            Catch
                MsgBox("Shortcut name cannot included some special characther", MsgBoxStyle.Exclamation, "Error")
            End Try
        Else
        End If
    End Sub

    ''' <summary>
    ''' Deletes the shortcut file and its custom picture if present, then rebuilds so that the
    ''' indexes shift to match the remaining files.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        If System.IO.File.Exists(App_Path() + "Tab\" + path + "\" & applico.Items(tags) & ".src") Then
            System.IO.File.Delete(App_Path() + "Tab\" + path + "\" & applico.Items(tags) & ".src")
        End If
        If System.IO.File.Exists(App_Path() + "Tab Picture\" + path + "\" & applico.Items(tags) & ".src") Then
            System.IO.File.Delete(App_Path() + "Tab Picture\" + path + "\" & applico.Items(tags) & ".src")
        End If

        adder(pathx)
    End Sub

    Private Sub filemenu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles filemenu.Opening

    End Sub

    ''' <summary>
    ''' Moves the strip down by speed per tick until it sits one panel height below where it
    ''' started, showing the previous page. It turns off Timer3 and keeps downf disabled meanwhile,
    ''' so only one scroll runs at a time.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        downf.Enabled = False
        apps.Top += speed


        Timer3.Enabled = False
        If apps.Top >= topper + Me.Height Then
            apps.Top = topper + Me.Height
            downf.Enabled = True
            Timer2.Enabled = False


        End If


    End Sub

    Private Sub upf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub downf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Mirror of Timer2: moves the strip up one panel height to show the next page, with Timer2 off
    ''' and upf disabled until it finishes.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        apps.Top -= speed
        upf.Enabled = False
        Timer2.Enabled = False

        If apps.Top <= topper - Me.Height Then
            apps.Top = topper - Me.Height
            Timer3.Enabled = False
            upf.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' The page counter changes as soon as the click happens, before the scroll timer has moved the
    ''' strip.
    ''' </summary>
    Private Sub downf_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downf.Click
        skr += 1
        topper = apps.Top
        Timer3.Enabled = True

    End Sub

    Private Sub upf_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upf.Click
        skr -= 1
        topper = apps.Top
        Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Enables the scroll buttons from the page counters. With brp = 1, page 0 allows only down,
    ''' and after one step down skr = 1 allows only up.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        If skr <= 0 Then
            upf.Enabled = False
        Else
            upf.Enabled = True
        End If
        If skr >= brp Then
            downf.Enabled = False
        Else
            downf.Enabled = True

        End If

    End Sub

    Private Sub rowa_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles rowa.Paint

    End Sub


    ''' <summary>
    ''' Scroll buttons reuse bar's namaapp label as a hover hint, the same way icons show their
    ''' names.
    ''' </summary>
    Private Sub downf_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles downf.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Scroll Apps Down"
    End Sub

    Private Sub upf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upf.MouseLeave

    End Sub

    Private Sub upf_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upf.MouseMove
        bar.namaapp.Visible = True
        bar.namaapp.Text = "Scroll Apps Up"
    End Sub
End Class
End Namespace
