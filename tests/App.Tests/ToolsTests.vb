Imports CyreRia

''' <summary>Jobs 17 to 20: notepad, screenshot, music and settings.</summary>
Public Class ToolsTests
    <Fact>
    Public Sub NotepadComesBackWhereItWasLeft()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' The click handler is private, so Fire calls it by reflection with a left click.
                Fire(b, "note_MouseClick", b.note, Click())
                Dim n = My.MyProject.Forms.notepad
                Assert.True(n.Visible)
                n.Location = New Drawing.Point(200, 150)
                ' The second click hides the notepad and is expected to store its position as
                ' text: Top 150 in notetop.src and Left 200 in noteleft.src.
                Fire(b, "note_MouseClick", b.note, Click())
                Assert.False(n.Visible)
                Assert.Equal("150", File.ReadAllText(AppPath & "Resource/notetop.src"))
                Assert.Equal("200", File.ReadAllText(AppPath & "Resource/noteleft.src"))
                ' The form is moved away before the third click, so a Location of (200, 150)
                ' afterwards shows the stored values were read back, not the current ones.
                n.Location = New Drawing.Point(10, 10)
                Fire(b, "note_MouseClick", b.note, Click())
                Assert.True(n.Visible)
                Assert.Equal(New Drawing.Point(200, 150), n.Location)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScreenshotButtonShowsTheScreen()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                Fire(b, "sshot_MouseClick", b.sshot, Click())
                Dim v = My.MyProject.Forms.ssshot
                Assert.True(v.Visible)
                ' A capture of the whole primary screen is expected, so the image size must match
                ' its bounds.
                Assert.Equal(Screen.PrimaryScreen.Bounds.Size, v.PictureBox1.Image.Size)
            End Sub)
    End Sub

    ''' <summary>
    ''' Writes a minimal mono 8-bit PCM WAV at 8000 Hz into Resource, with eight zero sample bytes,
    ''' and returns its path.
    ''' </summary>
    Private Shared Function Wav(name As String) As String
        Dim p = AppPath & "Resource/" & name & ".wav"
        Using w As New BinaryWriter(File.Create(p))
            ' 36 + 8 = 44 is the RIFF size: the 52-byte file minus the 8 bytes of "RIFF" and this
            ' field.
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + 8) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(8) : w.Write(New Byte(7) {})
        End Using
        Return p
    End Function

    <Fact>
    Public Sub MusicListFeedsTheNowPlayingPanel()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                Dim one = Wav("one"), two = Wav("two")
                ' A right click on the music button opens the list form rather than the player
                ' panel.
                Fire(b, "musics_MouseClick", b.musics, Click(MouseButtons.Right))
                Dim m = My.MyProject.Forms.mymusics
                Assert.True(m.Visible)
                ' The two quoted paths go into the file name box of the next dialog, which Button1
                ' opens.
                Answer("""" & one & """ """ & two & """")
                m.Button1.PerformClick()
                ' Each chosen file is expected to be recorded as Music/<name>.src holding its full
                ' path.
                Assert.Equal(one, File.ReadAllText(AppPath & "Music/one.src"))
                Assert.Equal(two, File.ReadAllText(AppPath & "Music/two.src"))
                Dim p = My.MyProject.Forms.musikal
                ' A left click shows the panel: mshow turns on and Label1 names the first track
                ' without its extension.
                Fire(b, "musics_MouseClick", b.musics, Click())
                Assert.True(b.mshow)
                Assert.Equal("one", p.Label1.Text)
                ' Waits up to 3 s for the anima slide-in timer to stop; the panel then sits just
                ' below the bar.
                Pump(3000, Function() Not p.anima.Enabled)
                Assert.Equal(b.Height, p.Top)
                ' Tracks wrap both ways: forward goes one to two, then wraps back to one, and
                ' backward from one wraps to two.
                Fire(p, "forward_Click", p.forward, EventArgs.Empty)
                Assert.Equal("two", p.Label1.Text)
                Fire(p, "forward_Click", p.forward, EventArgs.Empty)
                Assert.Equal("one", p.Label1.Text)
                Fire(p, "backward_Click", p.backward, EventArgs.Empty)
                Assert.Equal("two", p.Label1.Text)
                Fire(p, "stops_Click", p.stops, EventArgs.Empty)
                ' Removing index 1 deletes two's .src file, and the panel falls back to "one", the
                ' only track left.
                m.ListBox1.SelectedIndex = 1
                m.Button2.PerformClick()
                Assert.False(File.Exists(AppPath & "Music/two.src"))
                Assert.Equal("one", p.Label1.Text)
                ' A second left click slides the panel out with animab until Top is minus its
                ' height, and mshow turns off.
                Fire(b, "musics_MouseClick", b.musics, Click())
                Pump(3000, Function() Not p.animab.Enabled)
                Assert.Equal(-p.Height, p.Top)
                Assert.False(b.mshow)
            End Sub)
    End Sub

    <Fact>
    Public Sub EmptyMusicListPlaysNothing()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' With an empty Music folder the label stays empty, and play and forward must not
                ' throw, since Run fails on any exception, including those raised by timers.
                Fire(b, "musics_MouseClick", b.musics, Click())
                Dim p = My.MyProject.Forms.musikal
                Assert.Equal("", p.Label1.Text)
                Fire(p, "play_Click", p.play, EventArgs.Empty)
                Fire(p, "forward_Click", p.forward, EventArgs.Empty)
                Assert.Equal("", p.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndAppliedThroughTheRefresh()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' A left click opens the settings group with the browser list hidden; "atas" and
                ' auto-hide on are the expected defaults.
                Fire(b, "tools_MouseClick", b.tools, Click())
                Dim s = My.MyProject.Forms.setr
                Assert.True(s.GroupBox1.Visible)
                Assert.False(s.brow.Visible)
                Assert.Equal("atas", s.ComboBox1.Text)
                Assert.True(s.CheckBox1.Checked)
                s.ComboBox1.Text = "kiri"
                s.NumericUpDown2.Value = 12
                s.CheckBox1.Checked = False
                s.TextBox2.Text = "secret"
                ' Button2 writes each setting as plain text under Resource; ah1.src exists only
                ' while auto-hide is unchecked.
                s.Button2.PerformClick()
                Assert.Equal("kiri", File.ReadAllText(AppPath & "Resource/posisi.src"))
                Assert.Equal("12", File.ReadAllText(AppPath & "Resource/speed.src"))
                Assert.Equal("secret", File.ReadAllText(AppPath & "Resource/pass.src"))
                Assert.True(File.Exists(AppPath & "Resource/ah1.src"))
                ' Auto-hide off reaches Windows (user32) on the bar's next tick: turned back on here.
                s.CheckBox1.Checked = True
                s.Button2.PerformClick()
                Assert.False(File.Exists(AppPath & "Resource/ah1.src"))
                ' The cursor goes to the left edge, then the test waits for the launcher's Timer2
                ' to stop and the bar to reach Left 0.
                Cursor.Position = New Drawing.Point(0, 400)
                Pump(3000, Function() Not My.MyProject.Forms.launcher.Timer2.Enabled AndAlso b.Left = 0)
                ' After the reload the bar is expected to carry the saved values and to fill the
                ' screen's full height at (0, 0).
                Assert.Equal("kiri", b.posisi)
                Assert.Equal(12, b.kecepatan)
                Assert.True(b.ahide)
                Assert.Equal(New Drawing.Point(0, 0), b.Location)
                Assert.Equal(Screen.PrimaryScreen.Bounds.Height, b.Height)
                ' The reload read every file back, so they can be written again.
                s.CheckBox2.Checked = False
                s.Button2.PerformClick()
                ' CheckBox2 unchecked is saved as "0" in icon.src.
                Assert.Equal("0", File.ReadAllText(AppPath & "Resource/icon.src"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WebSitesAreAddedAndRemovedForTheStartPanel()
        Run(Sub()
                Fresh()
                StartBar()
                Dim st = My.MyProject.Forms.CyreRia_startbar
                ' A right click on webs opens the same settings form in browser mode, with brow
                ' shown and GroupBox1 hidden.
                Fire(st, "webs_MouseClick", st.webs, Click(MouseButtons.Right))
                Dim s = My.MyProject.Forms.setr
                Assert.True(s.brow.Visible)
                Assert.False(s.GroupBox1.Visible)
                ' Pressing Button3 with TextBox3 empty adds nothing, so Resource/Web stays empty.
                s.Button3.PerformClick()
                Assert.Empty(Directory.GetFiles(AppPath & "Resource/Web"))
                s.TextBox3.Text = "http://localhost/"
                s.Button3.PerformClick()
                ' An added site shows up in the start panel's weba list.
                Assert.Equal({"http://localhost/"}, st.weba.Items.Cast(Of String)().ToArray())
                s.ListBox1.SelectedIndex = 0
                ' Removing the selected site clears both the weba list and its file in
                ' Resource/Web.
                s.Button4.PerformClick()
                Assert.Empty(st.weba.Items)
                Assert.Empty(Directory.GetFiles(AppPath & "Resource/Web"))
            End Sub)
    End Sub
End Class
