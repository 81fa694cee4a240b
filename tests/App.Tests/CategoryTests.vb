Imports CyreRia

''' <summary>Jobs 7 to 10: categories and their panel.</summary>
Public Class CategoryTests
    ''' <summary>
    ''' A category icon's Tag is its index in fold. First throws if no icon matches the name.
    ''' </summary>
    Private Shared Function Cat(b As bar, name As String) As PictureBox
        Return b.tabs.Controls.Cast(Of PictureBox)().First(Function(p) b.fold.Items(p.Tag) = name)
    End Function

    <Fact>
    Public Sub AddCategoryCreatesItsFoldersAndRefusesEmptyOrExistingNames()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' The answer names the new category. cate_Click makes both the Tab and Tab Picture
                ' folders and adds one icon.
                Answer("Work")
                Fire(b, "cate_Click", b.cate, EventArgs.Empty)
                Assert.True(Directory.Exists(AppPath & "Tab/Work"))
                Assert.True(Directory.Exists(AppPath & "Tab Picture/Work"))
                Assert.Equal(1, b.tabs.Controls.Count)
                ' An empty answer to the prompt from right-clicking home creates nothing.
                Answer("")
                Fire(b, "home_MouseClick", b.home, Click(MouseButtons.Right))
                Assert.Single(Directory.GetDirectories(AppPath & "Tab"))
                ' "Work" already exists, so it is refused. The second answer is queued for the
                ' error message that follows.
                Answer("Work")
                Dim refused = Answer("")
                Fire(b, "home_MouseClick", b.home, Click(MouseButtons.Right))
                Assert.Contains("Error", refused())
                Assert.Single(Directory.GetDirectories(AppPath & "Tab"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CategoryPanelSlidesInLaunchesTakesDropsAndSlidesOut()
        ' The temporary file is deleted at once, so its later existence shows that the launch
        ' script ran.
        Dim target = Path.GetTempFileName()
        File.Delete(target)
        Run(Sub()
                Fresh()
                Directory.CreateDirectory(AppPath & "Tab/Work")
                Directory.CreateDirectory(AppPath & "Tab/Other")
                Write("Tab/Work/launch.src", LaunchScript(target))
                Dim b = StartBar()
                ' A left click sets catb and slides catbar until its top meets the bar's bottom
                ' edge (Top = b.Height).
                Fire(b, "cat_MouseClick", Cat(b, "Work"), Click())
                Dim c = My.MyProject.Forms.catbar
                Assert.True(b.catb)
                Pump(3000, Function() Not c.anima.Enabled)
                Assert.Equal(b.Height, c.Top)
                ' The panel lists the shortcuts of the clicked category, here only "launch".
                Assert.Equal({"launch"}, c.applico.Items.Cast(Of String)().ToArray())
                ' A drop onto the panel writes into the open category's folder and gives two
                ' shortcut icons.
                Fire(c, "catbar_DragDrop", c, AppsTests.Drop("/bin/true"))
                Assert.Equal("/bin/true", File.ReadAllText(AppPath & "Tab/Work/true.src"))
                Assert.Equal(2, c.apps.Controls.OfType(Of PictureBox)().Count())
                ' A shortcut's menu, opened and left, changes neither where drops go nor what
                ' the category's icon does.
                Fire(c, "pic_MouseClick", c.apps.Controls.OfType(Of PictureBox)().First(Function(p) p.Tag <> c.tags), Click(MouseButtons.Right))
                ' The menu is closed unused, before the second drop is checked.
                c.filemenu.Close()
                Dim notes = AppPath & "Resource/notes.md"
                File.WriteAllText(notes, "")
                Fire(c, "catbar_DragDrop", c, AppsTests.Drop(notes))
                Assert.Equal(notes, File.ReadAllText(AppPath & "Tab/Work/notes.src"))
                ' A second click on the same category clears catb and slides the panel up to
                ' -Height.
                Fire(b, "cat_MouseClick", Cat(b, "Work"), Click())
                Assert.False(b.catb)
                Pump(3000, Function() Not c.animab.Enabled)
                Assert.Equal(-c.Height, c.Top)
                ' The panel's icons still launch after it has slid away.
                Dim launch = c.apps.Controls.OfType(Of PictureBox)().First(Function(p) c.applico.Items(p.Tag) = "launch")
                Fire(c, "pic_MouseClick", launch, Click())
                Pump(3000, Function() File.Exists(target))
                Assert.True(File.Exists(target))
            End Sub)
        File.Delete(target)
    End Sub

    <Fact>
    Public Sub PanelMenuRenamesAndRemovesShortcuts()
        Run(Sub()
                Fresh()
                Directory.CreateDirectory(AppPath & "Tab/Work")
                Directory.CreateDirectory(AppPath & "Tab Picture/Work")
                Write("Tab/Work/true.src", "/bin/true")
                Write("Tab Picture/Work/true.src", "/nowhere/pic.png")
                Dim b = StartBar()
                Fire(b, "cat_MouseClick", Cat(b, "Work"), Click())
                Dim c = My.MyProject.Forms.catbar
                ' A right click on the first shortcut opens its menu. Rename then moves the
                ' shortcut record and its picture record, keeping the picture path even though
                ' that file is missing.
                Fire(c, "pic_MouseClick", c.apps.Controls(0), Click(MouseButtons.Right))
                Answer("yes")
                c.RenameToolStripMenuItem.PerformClick()
                Assert.Equal("/bin/true", File.ReadAllText(AppPath & "Tab/Work/yes.src"))
                Assert.Equal("/nowhere/pic.png", File.ReadAllText(AppPath & "Tab Picture/Work/yes.src"))
                ' Remove deletes both records and leaves no control in the panel.
                c.RemoveToolStripMenuItem.PerformClick()
                Assert.Empty(Directory.GetFiles(AppPath & "Tab/Work"))
                Assert.Empty(Directory.GetFiles(AppPath & "Tab Picture/Work"))
                Assert.Equal(0, c.apps.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub CategoryMenuRenamesAndRemovesTheCategory()
        Run(Sub()
                Fresh()
                Directory.CreateDirectory(AppPath & "Tab/Work")
                Write("Tab/Work/true.src", "/bin/true")
                Dim b = StartBar()
                ' The right click stores the category's index in fold, 0 here, in b.tags.
                Fire(b, "cat_MouseClick", Cat(b, "Work"), Click(MouseButtons.Right))
                Assert.Equal(0, b.tags)
                Dim png = AppsTests.Picture()
                Answer(png)
                b.ChangePictureToolStripMenuItem1.PerformClick()
                ' The category's picture record is Tab Picture/Work.src, a file beside the
                ' category's folder and not inside it.
                Assert.Equal(png, File.ReadAllText(AppPath & "Tab Picture/Work.src"))
                Assert.Equal(7, CType(b.tabs.Controls(0), PictureBox).Image.Width)
                Answer(png)
                ' Add File names the record after the chosen file without its extension: pic.png
                ' gives pic.src and /bin/sh gives sh.src.
                b.AddFileToolStripMenuItem.PerformClick()
                Assert.Equal(png, File.ReadAllText(AppPath & "Tab/Work/pic.src"))
                Answer("/bin/sh")
                b.AddFileToolStripMenuItem.PerformClick()
                Assert.Equal("/bin/sh", File.ReadAllText(AppPath & "Tab/Work/sh.src"))
                ' Add Folder takes its path from fbd. The record is named after the last folder,
                ' so /usr/bin gives bin.src.
                b.fbd.SelectedPath = "/usr/bin"
                Answer(Nothing)
                b.AddFolderToolStripMenuItem.PerformClick()
                Assert.Equal("/usr/bin", File.ReadAllText(AppPath & "Tab/Work/bin.src"))
                Answer("Play")
                ' Renaming moves the folder and the picture record and updates the name in fold.
                b.RenameToolStripMenuItem1.PerformClick()
                Assert.True(File.Exists(AppPath & "Tab/Play/true.src"))
                Assert.Equal(png, File.ReadAllText(AppPath & "Tab Picture/Play.src"))
                Assert.False(Directory.Exists(AppPath & "Tab/Work"))
                Assert.Equal("Play", b.fold.Items(0))
                ' Removing deletes the folder, the picture record and the icon.
                b.RemoveToolStripMenuItem1.PerformClick()
                Assert.False(Directory.Exists(AppPath & "Tab/Play"))
                Assert.False(File.Exists(AppPath & "Tab Picture/Play.src"))
                Assert.Equal(0, b.tabs.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub PanelArrowsScrollOnePage()
        Run(Sub()
                Fresh()
                Directory.CreateDirectory(AppPath & "Tab/Work")
                ' Sixteen shortcuts fill more than one page, so up starts disabled and down
                ' enabled.
                For i = 1 To 16
                    Write("Tab/Work/app" & i & ".src", "/bin/true")
                Next
                Dim b = StartBar()
                Fire(b, "cat_MouseClick", Cat(b, "Work"), Click())
                Dim c = My.MyProject.Forms.catbar
                Pump(100)
                Assert.False(c.upf.Enabled)
                Assert.True(c.downf.Enabled)
                Dim top = c.apps.Top
                ' Down, driven by Timer3, moves apps up by one panel height. Up, driven by Timer2,
                ' brings it back.
                Fire(c, "downf_Click_1", c.downf, EventArgs.Empty)
                Pump(2000, Function() Not c.Timer3.Enabled)
                Assert.Equal(top - c.Height, c.apps.Top)
                Pump(100)
                Assert.True(c.upf.Enabled)
                Fire(c, "upf_Click_1", c.upf, EventArgs.Empty)
                Pump(2000, Function() Not c.Timer2.Enabled)
                Assert.Equal(top, c.apps.Top)
                ' A rebuild leaves no icon of the old list behind.
                Fire(c, "catbar_DragDrop", c, AppsTests.Drop("/bin/sh"))
                Assert.Equal(2 * 17, c.apps.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub CategoryArrowsScrollOneRow()
        Run(Sub()
                Fresh()
                ' Forty categories make berapa go above 1, and every icon gets its own place.
                For i = 1 To 40
                    Directory.CreateDirectory(AppPath & "Tab/cat" & i)
                Next
                Dim b = StartBar()
                Assert.True(b.berapa > 1)
                Assert.Equal(40, b.tabs.Controls.Cast(Of Control)().Select(Function(p) p.Location).Distinct().Count())
                Dim top = b.tabs.Top
                ' One step of fdown moves tabs up by one bar height and sets skr to 2. fup brings
                ' tabs back.
                Fire(b, "fdown_Click", b.fdown, EventArgs.Empty)
                Pump(2000, Function() Not b.fol1.Enabled)
                Assert.Equal(top - b.Height, b.tabs.Top)
                Assert.Equal(2, b.skr)
                Fire(b, "fup_Click", b.fup, EventArgs.Empty)
                Pump(2000, Function() Not b.fol2.Enabled)
                Assert.Equal(top, b.tabs.Top)
            End Sub)
    End Sub
End Class
