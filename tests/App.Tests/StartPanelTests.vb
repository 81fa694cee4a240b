Imports CyreRia

''' <summary>Jobs 14, 15 and 16: the start panel, the lock screen and the themes.</summary>
Public Class StartPanelTests
    <Fact>
    Public Sub HomeSlidesTheStartPanelInAndOutAndExitClosesTheLauncher()
        Run(Sub()
                Fresh()
                ' Each file in Resource/Web is one saved site, and it shows in weba.
                Write("Resource/Web/1.src", "http://localhost/")
                Dim b = StartBar()
                Dim s = My.MyProject.Forms.CyreRia_startbar
                Assert.Equal({"http://localhost/"}, s.weba.Items.Cast(Of String)().ToArray())
                ' A home click sets isclicked and slides the start panel to just below the bar. A
                ' second click slides it to -Height and clears isclicked.
                Fire(b, "home_MouseClick", b.home, Click())
                Assert.True(b.isclicked)
                Pump(3000, Function() Not s.anima.Enabled)
                Assert.Equal(b.Height, s.Top)
                Fire(b, "home_MouseClick", b.home, Click())
                Pump(3000, Function() Not s.animab.Enabled)
                Assert.Equal(-s.Height, s.Top)
                Assert.False(b.isclicked)
                Dim l = My.MyProject.Forms.launcher
                ' Clicking ex disposes the launcher form.
                Fire(s, "ex_MouseClick", s.ex, Click())
                Assert.True(l.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub LockScreenOpensOnlyForTheRightPassword()
        Run(Sub()
                Fresh()
                ' The right password is the text of Resource/pass.src.
                Write("Resource/pass.src", "secret")
                StartBar()
                Dim s = My.MyProject.Forms.CyreRia_startbar
                Dim l = My.MyProject.Forms.lockx
                ' The lock screen slides down until its top is at 0.
                Fire(s, "lock_MouseClick", s.lock, Click())
                Pump(3000, Function() Not l.anima.Enabled)
                Assert.Equal(0, l.Top)
                ' back slides up to -80.
                Fire(l, "back_Click_1", l.back, EventArgs.Empty)
                Pump(3000, Function() Not l.animap.Enabled)
                Assert.Equal(-80, l.back.Top)
                l.TextBox1.Text = "wrong"
                ' Enter (character 13) with a wrong password empties the box and slides back down
                ' to 0, while the lock screen stays in place.
                Fire(l, "TextBox1_KeyPress", l.TextBox1, New KeyPressEventArgs(ChrW(13)))
                Assert.Equal("", l.TextBox1.Text)
                Pump(3000, Function() Not l.animax.Enabled)
                Assert.Equal(0, l.back.Top)
                Assert.Equal(0, l.Top)
                l.TextBox1.Text = "secret"
                ' Enter with the right password slides the lock screen off, up to -Height.
                Fire(l, "TextBox1_KeyPress", l.TextBox1, New KeyPressEventArgs(ChrW(13)))
                Pump(3000, Function() Not l.animab.Enabled)
                Assert.Equal(-l.Height, l.Top)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThemesBrowseResetAndFontColour()
        Run(Sub()
                Fresh()
                Dim b = StartBar()
                Dim s = My.MyProject.Forms.CyreRia_startbar
                Fire(s, "theme_MouseClick", s.theme, Click())
                Dim t = My.MyProject.Forms.themez
                Assert.True(t.Visible)
                Dim png = AppsTests.Picture()
                Answer(png)
                ' Button2 saves the close picture and shows it at once. Button11 deletes the file
                ' and puts back clos's InitialImage.
                t.Button2.PerformClick()
                Assert.Equal(png, File.ReadAllText(AppPath & "Themes/close.src"))
                Assert.Equal(7, b.clos.Image.Width)
                t.Button11.PerformClick()
                Assert.False(File.Exists(AppPath & "Themes/close.src"))
                Assert.Same(b.clos.InitialImage, b.clos.Image)
                Answer(png)
                ' Button3 does the same for the minimise picture.
                t.Button3.PerformClick()
                Assert.Equal(7, b.minim.Image.Width)
                ' A picture that cannot be read gives a message, as Browse does elsewhere.
                Dim bad = AppPath & "Resource/bad.png"
                File.WriteAllText(bad, "not a picture")
                Answer(bad)
                Dim msg = Answer("")
                ' The chooser's answer is a file that is not a picture. The queued empty answer
                ' takes the error message.
                t.Button28.PerformClick()
                Assert.Contains("Error", msg())
                ' Button1 resets every theme picture, which empties Themes.
                t.Button1.PerformClick()
                Assert.Empty(Directory.GetFiles(AppPath & "Themes"))
                Assert.Same(b.minim.InitialImage, b.minim.Image)
                ' The colour is saved as #AARRGGBB hex, so Red becomes #FFFF0000, and namaapp
                ' takes it at once.
                t.cd.Color = Drawing.Color.Red
                Answer(Nothing)
                t.Button38.PerformClick()
                Assert.Equal("#FFFF0000", File.ReadAllText(AppPath & "Resource/fc.src"))
                Assert.Equal(Drawing.Color.Red.ToArgb(), b.namaapp.ForeColor.ToArgb())
            End Sub)
    End Sub
End Class
