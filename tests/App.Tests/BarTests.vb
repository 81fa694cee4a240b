Imports CyreRia

''' <summary>Jobs 2, 11, 12, 13, 21 and 22: the bar itself.</summary>
Public Class BarTests
    ''' <summary>
    ''' The expected bar bounds are worked out from the primary screen's size.
    ''' </summary>
    Private Shared ReadOnly screenSize As Drawing.Size = Screen.PrimaryScreen.Bounds.Size

    <Fact>
    Public Sub ClockShowsHoursAndMinutes()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                Fire(b, "jam_Tick", b.jam, EventArgs.Empty)
                ' A 24-hour clock with spaces around the colon, for example 09 : 05.
                Assert.Equal(Now.ToString("HH : mm"), b.waktu.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClockAreaCyclesTheModeAndSavesIt()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' Before any click, the bar shows both apps and categories.
                Assert.True(b.applic.Visible And b.tabs.Visible)
                ' Each area sets a mode and writes it to Resource/mode.src. waktu gives 3
                ' (categories only), xtbar gives 1 (apps only) and musik gives 2.
                Fire(b, "waktu_Click", b.waktu, EventArgs.Empty)
                Assert.Equal("3", File.ReadAllText(AppPath & "Resource/mode.src"))
                Assert.False(b.applic.Visible)
                Assert.True(b.tabs.Visible)
                Fire(b, "xtbar_Click", b.xtbar, EventArgs.Empty)
                Assert.Equal("1", File.ReadAllText(AppPath & "Resource/mode.src"))
                Assert.True(b.applic.Visible)
                Assert.False(b.tabs.Visible)
                Fire(b, "musik_Click", b.musik, EventArgs.Empty)
                Assert.Equal("2", File.ReadAllText(AppPath & "Resource/mode.src"))
            End Sub)
    End Sub

    <Fact>
    Public Sub BarHidesWhenThePointerLeavesAndReturnsAtTheEdge()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' Twice: once it has slid back in and the pointer has rested at the edge, the bar slides
                ' out again.
                For round = 1 To 2
                    ' Moving the pointer away slides the bar up to -Height. Resting it on the top
                    ' row (y = 0) brings the bar back to 0.
                    Cursor.Position = New Drawing.Point(640, 400)
                    Pump(3000, Function() b.Top = -b.Height)
                    Assert.Equal(-b.Height, b.Top)
                    Cursor.Position = New Drawing.Point(640, 0)
                    Pump(3000, Function() b.Top = 0)
                    Assert.Equal(0, b.Top)
                    Pump(300)
                Next
                ' An open start panel keeps the bar in place.
                b.isclicked = True
                Cursor.Position = New Drawing.Point(640, 400)
                Pump(300)
                Assert.Equal(0, b.Top)
            End Sub)
    End Sub

    <Fact>
    Public Sub BarDocksOnTheEdgeAndTakesThemePictures()
        Run(Sub()
                ' "bawah" gives a full-width strip 36 high at the bottom, ignoring the width of
                ' 50. "kiri" and "kanan" give a full-height strip 50 wide on the left or right. On
                ' a 1280x800 screen, "kanan" gives (1230, 0, 50, 800).
                For Each edge In {"kiri", "kanan", "bawah"}
                    Fresh()
                    Write("Resource/posisi.src", edge)
                    Write("Resource/width.src", "50")
                    Write("Themes/close.src", AppsTests.Picture())
                    Dim b = StartBar()
                    Dim expected = If(edge = "bawah", New Drawing.Rectangle(0, screenSize.Height - 36, screenSize.Width, 36),
                                   New Drawing.Rectangle(If(edge = "kiri", 0, screenSize.Width - 50), 0, 50, screenSize.Height))
                    Assert.Equal(expected, b.Bounds)
                    Assert.Equal(7, b.clos.Image.Width)
                Next
                ' A bar picture that was removed gives a message, and the bar is laid out anew.
                Write("Themes/bar.src", "/nowhere/bar.png")
                Write("Apps/true.src", "/bin/true")
                Dim msg = Answer("")
                Fire(My.MyProject.Forms.bar, "ref_Click", My.MyProject.Forms.bar.ref, EventArgs.Empty)
                ' The test waits for the rebuild, which places the one app icon even though the
                ' bar picture is missing.
                Pump(3000, Function() My.MyProject.Forms.bar.applic.Controls.Count = 1)
                Assert.Contains("Error", msg())
                Assert.Equal(1, My.MyProject.Forms.bar.applic.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshReloadsTheBarFromItsFiles()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                Assert.Equal(0, b.Top)
                ' The position file is changed after start. The pointer rests on the bottom row,
                ' where the bar is expected to land after the refresh.
                Write("Resource/posisi.src", "bawah")
                Write("Apps/true.src", "/bin/true")
                Cursor.Position = New Drawing.Point(640, screenSize.Height - 1)
                Fire(b, "ref_Click", b.ref, EventArgs.Empty)
                ' The test waits for launcher.Timer2 to finish and for the bar to sit 36 above the
                ' bottom edge.
                Pump(3000, Function() Not My.MyProject.Forms.launcher.Timer2.Enabled AndAlso b.Top = screenSize.Height - 36)
                Assert.Equal(screenSize.Height - 36, b.Top)
                Assert.Equal(1, b.applic.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub HoverNamesAndGrowsIconsUnlessTurnedOff()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                ' The pointer over home names it "Home Bar".
                Fire(b, "home_MouseMove", b.home, Click(MouseButtons.None))
                Assert.Equal("Home Bar", b.namaapp.Text)
                ' Entering grows home from 31x30 to 41x40 through launcher.animator. Leaving puts
                ' the size back at once, with no wait.
                Fire(b.home, "OnMouseEnter", EventArgs.Empty)
                Pump(2000, Function() Not My.MyProject.Forms.launcher.animator.Enabled)
                Assert.Equal(New Drawing.Size(41, 40), b.home.Size)
                Fire(b.home, "OnMouseLeave", EventArgs.Empty)
                Assert.Equal(New Drawing.Size(31, 30), b.home.Size)
                Fresh()
                ' With Resource/icon.src holding "0", home keeps its size after the pointer
                ' enters.
                Write("Resource/icon.src", "0")
                b = StartBar()
                Dim before = b.home.Size
                Fire(b.home, "OnMouseEnter", EventArgs.Empty)
                Pump(200)
                Assert.Equal(before, b.home.Size)
            End Sub)
    End Sub
End Class
