Imports System.IO
Namespace CyreRia
Public Class lockx
    ''' <summary>
    ''' Paths below are built by appending relative names such as "Resource\lock.src" directly to
    ''' this value, so they rely on it ending in a directory separator.
    ''' </summary>
    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Loads the settings from two files: lock.src holds the path of the background image, and the
    ''' presence of pass.src turns the password on. A missing or unloadable image falls back to the
    ''' embedded xpeongreen resource.
    ''' </summary>
    Sub mylock()
        Dim s As String
        If File.Exists(App_Path() & "Resource\lock.src") Then
            Dim read As New StreamReader(App_Path() & "Resource\lock.src")
            s = read.ReadToEnd
            read.Close()
            Try
                ' Disposing the previous image first matters when mylock runs again, because
                ' Image.FromFile keeps its source file open until the image is disposed.
                If back.BackgroundImage IsNot Nothing Then back.BackgroundImage.Dispose()
                back.BackgroundImage = System.Drawing.Image.FromFile(s)
            Catch
                back.BackgroundImage = My.Resources.xpeongreen
            End Try
        Else
            back.BackgroundImage = My.Resources.xpeongreen
        End If
        If File.Exists(App_Path() & "Resource\pass.src") Then
            pass = True
            Dim read As New StreamReader(App_Path() & "Resource\pass.src")
            ' The password is the file's entire text, compared exactly, so a trailing line break
            ' in the file becomes part of it.
            pas = read.ReadToEnd
            read.Close()
        Else
            pass = False
        End If
    End Sub

    ''' <summary>
    ''' pass records whether pass.src existed. pas holds its contents.
    ''' </summary>
    Dim pass As Boolean
    Dim pas As String
    ''' <summary>
    ''' Covers the primary screen. TextBox1 is centred horizontally and sits 20 pixels above the
    ''' bottom edge; for example, a 1920-wide screen and a 200-wide box give Left = 860.
    ''' </summary>
    Private Sub lockx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        back.Top = 0
        back.Left = 0
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        back.Width = Me.Width
        back.Height = Me.Height

        TextBox1.Left = Me.Width / 2 - TextBox1.Width / 2
        TextBox1.Top = Me.Height - 20 - TextBox1.Height
    End Sub
    ''' <summary>
    ''' Slides the form down 20 pixels per tick until Top reaches 0. It stops animab first so that
    ''' the two slides cannot fight each other.
    ''' </summary>
    Private Sub anima_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anima.Tick
        animab.Enabled = False
        Me.Top = Me.Top + 20
        If Me.Top > 0 Then
            Me.Top = 0
            anima.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Slides the form up until it is entirely above the screen (Top = -Height), which is how the
    ''' screen unlocks.
    ''' </summary>
    Private Sub animab_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animab.Tick
        anima.Enabled = False
        Me.Top = Me.Top - 20
        If Me.Top < 0 - Me.Height Then
            Me.Top = 0 - Me.Height
            animab.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' True while back is raised and the password box is exposed.
    ''' </summary>
    Dim hang As Boolean
    ''' <summary>
    ''' Raises back 10 pixels per tick to -80, uncovering the bottom strip where Load placed
    ''' TextBox1.
    ''' </summary>
    Private Sub animap_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animap.Tick
        back.Top = back.Top - 10
        If back.Top <= -80 Then
            back.Top = -80
            hang = True
            animap.Enabled = False
        End If
    End Sub
    Private Sub animax_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animax.Tick
        back.Top = back.Top + 10
        If back.Top >= 0 Then
            back.Top = 0
            animax.Enabled = False
        End If
    End Sub


    Private Sub back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Chr(13) is Enter, which submits the typed text.
        If e.KeyChar = Chr(13) Then
            ' Either way the password box goes down again, so the next click brings it back up.
            hang = False
            If TextBox1.Text <> pas Then
                TextBox1.Text = ""
                animax.Enabled = True
            Else
                TextBox1.Text = ""
                animab.Enabled = True

            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub back_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub back_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    ''' <summary>
    ''' With no password file, any click unlocks. Otherwise each click toggles the password box up
    ''' or down.
    ''' </summary>
    Private Sub back_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles back.Click
        If Not pass Then
            animab.Enabled = True
        ElseIf Not hang Then
            hang = True
            animap.Enabled = True
        Else
            hang = False
            animax.Enabled = True
        End If
    End Sub
End Class
End Namespace
