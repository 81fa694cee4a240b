Imports System.IO
Namespace CyreRia
''' <summary>
''' The Now Playing panel. It slides in beside the bar (anima) and out past the screen edge
''' (animab) like startbar, and plays the songs of the music list kept by mymusics.
''' </summary>
Public Class musikal
    ''' <summary>
    ''' Refilled by each musicer call, so files added to or removed from Music show up on the next
    ''' load; it stays Nothing until musicer first runs.
    ''' </summary>
    Dim lagu As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
    ''' <summary>
    ''' Position of the current song in lagu, starting at 0.
    ''' </summary>
    Dim urut As Integer

    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Loads the music list (one .src file per song in Music, holding its path) and shows the
    ''' current song's name.
    ''' </summary>
    Sub musicer()
        lagu = My.Computer.FileSystem.GetFiles(App_Path() & "Music")
        ' If the list has shrunk, urut is reset so lagu(urut) stays in range: with urut 5 and
        ' three files it becomes 0. An empty folder also leaves it at 0.
        If urut >= lagu.Count Then
            urut = 0
        End If
        If lagu.Count > 0 Then
            Label1.Text = Path.GetFileNameWithoutExtension(lagu(urut))
        Else
            Label1.Text = ""
        End If
    End Sub
    Sub mainkan()
        ' mainkan relies on musicer having filled lagu. Before that, or with an empty folder,
        ' nothing plays.
        If lagu Is Nothing OrElse lagu.Count = 0 Then
            Exit Sub
        End If
        ' The file's whole text, trailing whitespace included, is passed to Audio.Play as the
        ' path.
        Dim r As New StreamReader(lagu(urut))
        Dim s As String = r.ReadToEnd
        r.Close()
        Try
            My.Computer.Audio.Play(s, AudioPlayMode.Background)
        Catch
            MsgBox("Failed to play because the file is no longer exists or is not a WAV file", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Moves through the list by langkah songs, wrapping at both ends, and plays the song.
    ''' </summary>
    Sub pindah(ByVal langkah As Integer)
        ' The first musicer call refreshes lagu so Count matches the folder before the index is
        ' moved. The second one shows the new song's name.
        musicer()
        If lagu.Count = 0 Then
            Exit Sub
        End If
        ' Adding Count keeps the sum non-negative when stepping back. With three songs and urut 0,
        ' (0 - 1 + 3) Mod 3 = 2, the last song.
        urut = (urut + langkah + lagu.Count) Mod lagu.Count
        musicer()
        mainkan()
    End Sub

    Private Sub play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles play.Click
        mainkan()
    End Sub

    Private Sub stops_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stops.Click
        My.Computer.Audio.Stop()
    End Sub

    Private Sub forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles forward.Click
        pindah(1)
    End Sub

    Private Sub backward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backward.Click
        pindah(-1)
    End Sub

    Private Sub anima_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anima.Tick
        ' anima and animab each switch the other off, so a slide in and a slide out never run
        ' together.
        animab.Enabled = False
        bar.BringToFront()
        ' Each tick moves kecepatan pixels toward a resting spot just beyond the bar. The clamp
        ' absorbs any overshoot of the last step.
        If bar.posisi = "atas" Then
            Top = Top + bar.kecepatan
            If Top >= bar.Height Then
                Top = bar.Height
                TopMost = True
                anima.Enabled = False
            End If
        ElseIf bar.posisi = "bawah" Then
            Top = Top - bar.kecepatan
            ' With a 1080-pixel screen, a 40-pixel bar and a 200-pixel panel, the panel rests at
            ' Top 840, directly above the bar.
            If Top <= Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height Then
                Top = Screen.PrimaryScreen.Bounds.Height - bar.Height - Me.Height
                TopMost = True
                anima.Enabled = False
            End If
        ElseIf bar.posisi = "kiri" Then
            Left = Left + bar.kecepatan
            If Left >= bar.Width Then
                Left = bar.Width
                TopMost = True
                anima.Enabled = False
            End If
        Else
            Left = Left - bar.kecepatan
            If Left <= Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width Then
                Left = Screen.PrimaryScreen.Bounds.Width - bar.Width - Me.Width
                TopMost = True
                anima.Enabled = False
            End If
        End If
    End Sub

    Private Sub animab_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animab.Tick
        anima.Enabled = False
        bar.BringToFront()
        If bar.posisi = "atas" Then
            Top = Top - bar.kecepatan
            ' The slide-out stops once the panel is fully past the screen edge, and TopMost is
            ' dropped there.
            If Top <= 0 - Me.Height Then
                Top = 0 - Me.Height
                animab.Enabled = False
                TopMost = False
            End If
        ElseIf bar.posisi = "bawah" Then
            Top = Top + bar.kecepatan
            If Top >= Screen.PrimaryScreen.Bounds.Height Then
                Top = Screen.PrimaryScreen.Bounds.Height
                animab.Enabled = False
                TopMost = False
            End If
        ElseIf bar.posisi = "kiri" Then
            Left = Left - bar.kecepatan
            If Left <= 0 - Me.Width Then
                Left = 0 - Me.Width
                animab.Enabled = False
                TopMost = False
            End If
        Else
            Left = Left + bar.kecepatan
            If Left >= Screen.PrimaryScreen.Bounds.Width Then
                Left = Screen.PrimaryScreen.Bounds.Width
                animab.Enabled = False
                TopMost = False
            End If
        End If
        ' mshow is cleared on every tick, not only when the slide ends.
        bar.mshow = False
    End Sub
End Class
End Namespace
