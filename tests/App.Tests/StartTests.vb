Imports CyreRia

Public Class StartTests
    <Fact>
    Public Sub StartLaysOutTheAppsAndCategoriesFromTheirFolders()
        Run(Sub()
                Fresh()
                Write("Apps/Editor.src", "/bin/true")
                Write("Apps/Shell.src", "/bin/sh")
                ' The Tab/Work folder gives the bar its one category: one control in tabs and
                ' "Work" as the first item in fold.
                Directory.CreateDirectory(AppPath & "Tab/Work")
                Dim b = StartBar()
                Assert.True(b.Visible)
                Assert.Equal(2, b.applic.Controls.Count)
                Assert.Equal({"Editor", "Shell"}, b.filo.Items.Cast(Of String)().OrderBy(Function(x) x).ToArray())
                Assert.Equal(1, b.tabs.Controls.Count)
                Assert.Equal("Work", b.fold.Items(0))
                ' Letting the timers tick for 300 ms gives the launcher time to hide itself once
                ' the bar is up.
                Pump(300)
                Assert.False(My.MyProject.Forms.launcher.Visible)
            End Sub)
    End Sub
End Class
