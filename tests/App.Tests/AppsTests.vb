Imports CyreRia

''' <summary>Jobs 3 to 6: the apps area.</summary>
Public Class AppsTests
    ''' <summary>
    ''' The paths are carried as a FileDrop list, the form a file drag from the desktop uses. Copy
    ''' is both the allowed and the chosen effect, and the key state and point are zero.
    ''' </summary>
    Friend Shared Function Drop(ParamArray files() As String) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
    End Function

    ''' <summary>A 7x7 PNG to choose as a picture.</summary>
    Friend Shared Function Picture() As String
        ' Writes a real 7x7 PNG so a test can tell the chosen picture was loaded by its width of
        ' 7. Every call overwrites the same file.
        Dim png = AppPath & "Resource/pic.png"
        Using bm As New Drawing.Bitmap(7, 7)
            bm.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return png
    End Function

    ''' <summary>
    ''' An icon's Tag is its index in filo, so this finds the icon whose entry matches the name.
    ''' First throws if there is none.
    ''' </summary>
    Private Shared Function Icon(b As bar, name As String) As PictureBox
        Return b.applic.Controls.Cast(Of PictureBox)().First(Function(p) b.filo.Items(p.Tag) = name)
    End Function

    <Fact>
    Public Sub DroppedFilesBecomeAppRecordsAndIcons()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' Each dropped path becomes Apps/<name>.src holding that path, and one icon is
                ' added per path: two drops give two icons.
                Fire(b, "applic_DragDrop", b.applic, Drop("/bin/true", "/bin/sh"))
                Assert.Equal("/bin/true", File.ReadAllText(AppPath & "Apps/true.src"))
                Assert.Equal("/bin/sh", File.ReadAllText(AppPath & "Apps/sh.src"))
                Assert.Equal(2, b.applic.Controls.Count)
                ' Moving the pointer with no button down puts the app's name in namaapp.
                Fire(b, "app_MouseMove", Icon(b, "sh"), Click(MouseButtons.None))
                Assert.Equal("sh", b.namaapp.Text)
                ' Only the extension is cut from a name, and a dot in a folder above cuts nothing.
                Dim notes = AppPath & "Resource/notes.md"
                File.WriteAllText(notes, "")
                ' notes.md loses only ".md". The folder Web has no extension, so it keeps its
                ' whole name.
                Fire(b, "applic_DragDrop", b.applic, Drop(notes, AppPath & "Resource/Web"))
                Assert.Equal(notes, File.ReadAllText(AppPath & "Apps/notes.src"))
                Assert.Equal(AppPath & "Resource/Web", File.ReadAllText(AppPath & "Apps/Web.src"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeftClickLaunchesAProgramAndHandsADocumentToTheOpener()
        ' GetTempFileName creates the file, so it is deleted at once. Its reappearance later shows
        ' that the launched script ran.
        Dim target = Path.GetTempFileName()
        File.Delete(target)
        Run(Sub()
                Fresh()
                Dim xdg = Opener()
                ' The space and '#' in the name check that the document reaches the opener as one
                ' whole argument.
                Dim doc = AppPath & "Resource/my notes #1.txt"
                File.WriteAllText(doc, "")
                File.WriteAllText(AppPath & "Apps/notes.src", doc)
                File.WriteAllText(AppPath & "Apps/launch.src", LaunchScript(target))
                Dim b = StartBar()
                Fire(b, "app_MouseClick", Icon(b, "launch"), Click())
                Pump(3000, Function() File.Exists(target))
                Fire(b, "app_MouseClick", Icon(b, "notes"), Click())
                Assert.Equal("[" & doc & "]", Opened(xdg))
                ' Launching leaves the bar on screen.
                Assert.True(b.Visible)
            End Sub)
        ' Checked after Run has finished, and then the file is deleted so no temporary file is
        ' left behind.
        Assert.True(File.Exists(target))
        File.Delete(target)
    End Sub

    <Fact>
    Public Sub OpenFolderHandsTheTargetsFolderToTheOpener()
        Run(Sub()
                Fresh()
                Dim xdg = Opener()
                Write("Apps/true.src", "/bin/true")
                Dim b = StartBar()
                ' The right click marks this icon for the menu. Open Folder then hands over /bin,
                ' the folder that holds /bin/true.
                Fire(b, "app_MouseClick", Icon(b, "true"), Click(MouseButtons.Right))
                b.OpenFolderToolStripMenuItem.PerformClick()
                Assert.Equal("[/bin]", Opened(xdg))
            End Sub)
    End Sub

    <Fact>
    Public Sub MissingTargetIsReportedAndItsRecordRemoved()
        Run(Sub()
                Fresh()
                Write("Apps/gone.src", "/nowhere/gone")
                Write("Apps/true.src", "/bin/true")
                Dim b = StartBar()
                ' msg() later gives back the text of the message that the click shows.
                Dim msg = Answer("")
                Fire(b, "app_MouseClick", Icon(b, "gone"), Click())
                Assert.Contains("Error", msg())
                ' Clicking an app whose target is gone removes its record and rebuilds the list,
                ' which leaves only "true".
                Assert.False(File.Exists(AppPath & "Apps/gone.src"))
                Assert.Equal({"true"}, b.filo.Items.Cast(Of String)().ToArray())
                Assert.Equal(1, b.applic.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub AppMenuRenamesMovesPictureAndRemoves()
        Run(Sub()
                Fresh()
                Dim target = AppPath & "Resource/true.txt"
                File.WriteAllText(target, "")
                Write("Apps/true.src", target)
                Dim b = StartBar()
                Fire(b, "app_MouseClick", Icon(b, "true"), Click(MouseButtons.Right))
                Assert.True(b.filemenu.Visible)
                Dim png = Picture()
                ' png is the answer for the picture chooser that Change Picture opens.
                Answer(png)
                b.ChangePictureToolStripMenuItem.PerformClick()
                Assert.Equal(png, File.ReadAllText(AppPath & "Apps Picture/true.src"))
                Assert.Equal(7, Icon(b, "true").Image.Width)
                Answer("yes")
                ' Renaming moves both the Apps record and the Apps Picture record to the new name.
                ' b.tags still points at the renamed entry afterwards.
                b.RenameToolStripMenuItem.PerformClick()
                Assert.Equal(target, File.ReadAllText(AppPath & "Apps/yes.src"))
                Assert.Equal(png, File.ReadAllText(AppPath & "Apps Picture/yes.src"))
                Assert.False(File.Exists(AppPath & "Apps/true.src"))
                Assert.False(File.Exists(AppPath & "Apps Picture/true.src"))
                Assert.Equal("yes", b.filo.Items(b.tags))
                ' Remove deletes both records and the icon.
                b.RemoveToolStripMenuItem.PerformClick()
                Assert.Empty(Directory.GetFiles(AppPath & "Apps"))
                Assert.Empty(Directory.GetFiles(AppPath & "Apps Picture"))
                Assert.Equal(0, b.applic.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ArrowsScrollTheAppsOneRowAndFollowThePage()
        Run(Sub()
                Fresh()
                ' Sixty apps make brp go above 1. Sixty distinct locations show that no two icons
                ' overlap.
                For i = 1 To 60
                    Write("Apps/app" & i & ".src", "/bin/true")
                Next
                Dim b = StartBar()
                Assert.True(b.brp > 1)
                Assert.Equal(60, b.applic.Controls.Cast(Of Control)().Select(Function(p) p.Location).Distinct().Count())
                ' At the first row, up is disabled and down is enabled.
                Pump(100)
                Assert.False(b.upf.Enabled)
                Assert.True(b.downf.Enabled)
                Dim top = b.applic.Top
                ' One step down moves applic up by exactly one bar height. The test waits until
                ' fila1 stops before checking.
                Fire(b, "downf_Click", b.downf, EventArgs.Empty)
                Pump(2000, Function() Not b.fila1.Enabled)
                Assert.Equal(top - b.Height, b.applic.Top)
                Pump(100)
                Assert.True(b.upf.Enabled)
                ' One step up, driven by fila2, brings applic back to its first position.
                Fire(b, "upf_Click", b.upf, EventArgs.Empty)
                Pump(2000, Function() Not b.fila2.Enabled)
                Assert.Equal(top, b.applic.Top)
            End Sub)
    End Sub
End Class
