' Lets the user pick replacement images for toolbar buttons and backgrounds, and saves each choice
' as a text ".src" file under a Themes folder beside the executable. Each file holds only the full
' path of the chosen image. themeloader reads these files into preview boxes on this form. brows
' writes a new path and applies the image both to the preview and to the matching control on bar
' or startbar. def deletes the file and restores InitialImage on both. The ".src" name is the only
' link between a saved choice and its controls. A text color is kept separately in
' Resource\fc.src.
Imports System.IO
Namespace CyreRia
Public Class themez
    Dim warna As String

    ''' <summary>
    ''' Callers append "Themes\" straight onto this result, so they rely on the base directory
    ''' string ending with a path separator.
    ''' </summary>
    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Maps nama to Themes\&lt;nama&gt;.src; for example, "close" reads Themes\close.src. With no
    ''' such file, the box shows its InitialImage. An image that exists but cannot be decoded also
    ''' falls back to InitialImage.
    ''' </summary>
    Sub reader(ByVal obj As PictureBox, ByVal nama As String)
        Dim s As StreamReader
        Dim x As String
        If File.Exists(App_Path() & "Themes\" & nama & ".src") Then
            s = New StreamReader(App_Path() & "Themes\" & nama & ".src")
            ' The whole file content is taken as the path, so the writers below use Write rather
            ' than WriteLine; a trailing newline would become part of the path.
            x = s.ReadToEnd
            s.Close()
            ' If the stored path no longer points to a file, neither branch runs and the box keeps
            ' the image it already had.
            If File.Exists(x) Then
                Try
                    obj.Image = Image.FromFile(x)
                Catch
                    obj.Image = obj.InitialImage
                End Try
            End If
        Else
            obj.Image = obj.InitialImage
        End If
    End Sub
    ''' <summary>
    ''' Refreshes every preview from disk. It runs on load and again after Button1_Click wipes the
    ''' Themes folder, and then every box drops to its fallback.
    ''' </summary>
    Sub themeloader()
        reader(clos, "close")
        reader(minim, "minim")
        reader(restor, "restor")
        reader(note, "note")
        reader(sshot, "shot")
        reader(tools, "settings")
        reader(musics, "music")
        Dim sr As StreamReader
        Dim line As String
        ' xtbar is handled inline because its image goes into BackgroundImage, not Image, and its
        ' fallback is the embedded xtremebar1 resource rather than InitialImage. A missing stored
        ' file is not checked first; it throws, and the Catch supplies the resource.
        If File.Exists(App_Path() & "Themes\xtbar.src") Then
            sr = New StreamReader(App_Path() & "Themes\xtbar.src")
            line = sr.ReadToEnd
            sr.Close()
            Try
                xtbar.BackgroundImage = Image.FromFile(line)
            Catch
                xtbar.BackgroundImage = My.Resources.xtremebar1
            End Try
        Else
            xtbar.BackgroundImage = My.Resources.xtremebar1
        End If
        reader(upf, "up")
        reader(downf, "down")
        reader(webs, "web")
        reader(lock, "lock")
        reader(exp, "explor")
        reader(contr, "control")
        reader(ex, "exit")
        reader(theme, "paint")
        reader(bars, "bar")
        reader(sbar, "sbar")
        reader(musik, "mbar")
        ' fc.src lives under Resource, not Themes, so resetting the Themes folder keeps the text
        ' color. A malformed color string is swallowed, and the label keeps its current color.
        If File.Exists(App_Path() & "Resource\fc.src") Then
            Try
                Dim sr4 As StreamReader = New StreamReader(App_Path() & "Resource\fc.src")
                Dim line4 As String = sr4.ReadToEnd
                sr4.Close()
                Label1.ForeColor = ColorTranslator.FromHtml(line4)
            Catch ex As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' Reverts the preview and its linked control to InitialImage and removes the .src file, so
    ''' later loads fall back too. Passing the same box twice, as Button36 and Button37 do, simply
    ''' resets that one box.
    ''' </summary>
    Sub def(ByVal obj As PictureBox, ByVal core As PictureBox, ByVal nama As String)
        obj.Image = obj.InitialImage
        core.Image = core.InitialImage
        If File.Exists(App_Path() & "Themes\" & nama & ".src") Then
            File.Delete(App_Path() & "Themes\" & nama & ".src")
        End If
    End Sub
    ''' <summary>
    ''' Only a confirmed dialog changes anything. The .src file is rewritten before the image is
    ''' loaded, so a file that fails to decode is still recorded. On the next load, reader's Catch
    ''' then shows InitialImage for it. FromFile is called twice so each control gets its own Image
    ''' instance.
    ''' </summary>
    Sub brows(ByVal nama As String, ByVal obj As PictureBox, ByVal core As PictureBox)
        ' Clearing FileName stops the dialog from preselecting the previous pick.
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png|JPEG File (*.jpg)|*.jpg"
        If ope.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            If File.Exists(App_Path() & "Themes\" & nama & ".src") Then
                File.Delete(App_Path() & "Themes\" & nama & ".src")
            End If
            Dim s As New StreamWriter(App_Path() & "Themes\" & nama & ".src")
            s.Write(ope.FileName)
            s.Close()
            Try
                obj.Image = Image.FromFile(ope.FileName)
                core.Image = Image.FromFile(ope.FileName)
            Catch
                MsgBox("An error has been occured. Please try again or select different image", MsgBoxStyle.Exclamation, "Error")
            End Try

        End If
    End Sub
    Private Sub themez_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        themeloader()
    End Sub

    ''' <summary>
    ''' Each reset button passes a preview on this form, its counterpart on bar or startbar, and a
    ''' .src name. That name must match the one the browse button and themeloader use for the same
    ''' item, or the reset deletes the wrong file.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        def(clos, bar.clos, "close")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        def(minim, bar.minim, "minim")
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        def(restor, bar.restor, "restor")
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        def(contr, startbar.contr, "control")
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        def(note, bar.note, "note")
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        def(sshot, bar.sshot, "shot")
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        def(tools, bar.tools, "settings")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        brows("settings", tools, bar.tools)
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        def(musics, bar.musics, "music")
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        def(webs, startbar.webs, "web")
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        def(lock, startbar.lock, "lock")
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        def(exp, startbar.exp, "explor")
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        def(ex, startbar.ex, "exit")
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        def(theme, startbar.theme, "paint")
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' def only resets Image, so the BackgroundImage that themeloader gave the preview and the
        ' toolbar's are restored on the next lines.
        def(xtbar, xtbar, "xtbar")
        xtbar.BackgroundImage = My.Resources.xtremebar1
        bar.xtbar.BackgroundImage = My.Resources.xtremebar1
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' The "up" image is shown by two controls on bar, so both are reset. The second call finds
        ' the file already deleted and only resets fup.
        def(upf, bar.upf, "up")
        def(bar.fup, bar.fup, "up")
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        def(downf, bar.downf, "down")
        def(bar.fdown, bar.fdown, "down")
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' The bar background file is removed before bar.themes() is called. Only the preview is
        ' reset here directly.
        If File.Exists(App_Path() & "Themes\bar.src") Then
            File.Delete(App_Path() & "Themes\bar.src")
        End If
        bars.Image = bars.InitialImage
        bar.themes()
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If File.Exists(App_Path() & "Themes\sbar.src") Then
            File.Delete(App_Path() & "Themes\sbar.src")
        End If
        sbar.Image = sbar.InitialImage
        bar.themes()
    End Sub

    ''' <summary>
    ''' Browse buttons mirror the reset buttons: the same name, preview and counterpart triples.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        brows("close", clos, bar.clos)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        brows("minim", minim, bar.minim)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        brows("restor", restor, bar.restor)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        brows("control", contr, startbar.contr)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        brows("note", note, bar.note)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        brows("shot", sshot, bar.sshot)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        brows("music", musics, bar.musics)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        brows("web", webs, startbar.webs)
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        brows("explor", exp, startbar.exp)
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        brows("lock", lock, startbar.lock)
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        brows("exit", ex, startbar.ex)
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        brows("paint", theme, startbar.theme)
    End Sub

    ''' <summary>
    ''' fup receives the preview's current Image after brows. If the dialog was cancelled or the
    ''' load failed, fup gets whatever upf already shows, and it shares that Image object with upf.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        brows("up", upf, bar.upf)
        bar.fup.Image = upf.Image
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        brows("down", downf, bar.downf)
        bar.fdown.Image = downf.Image
    End Sub

    ''' <summary>
    ''' The preview gets the pick in Image, while themeloader puts a loaded xtbar image into
    ''' BackgroundImage; the Button31 reset clears both. The toolbar's xtbar uses BackgroundImage,
    ''' matching its resource fallback.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png|JPEG File (*.jpg)|*.jpg"
        If ope.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            If File.Exists(App_Path() & "Themes\xtbar.src") Then
                File.Delete(App_Path() & "Themes\xtbar.src")
            End If
            Dim s As New StreamWriter(App_Path() & "Themes\xtbar.src")
            s.Write(ope.FileName)
            s.Close()
            Try
                xtbar.Image = Image.FromFile(ope.FileName)
                bar.xtbar.BackgroundImage = Image.FromFile(ope.FileName)
            Catch
                MsgBox("An error has been occured. Please try again or select different image", MsgBoxStyle.Exclamation, "Error")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' bar.src holds the background of the bar form itself; bars is only its preview.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png|JPEG File (*.jpg)|*.jpg"
        If ope.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            If File.Exists(App_Path() & "Themes\bar.src") Then
                File.Delete(App_Path() & "Themes\bar.src")
            End If
            Dim s As New StreamWriter(App_Path() & "Themes\bar.src")
            s.Write(ope.FileName)
            s.Close()
            Try
                bars.Image = Image.FromFile(ope.FileName)
                bar.BackgroundImage = Image.FromFile(ope.FileName)
            Catch
                MsgBox("An error has been occured. Please try again or select different image", MsgBoxStyle.Exclamation, "Error")
            End Try
        End If

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' sbar.src is applied to startbar's background, with sbar as the preview.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png|JPEG File (*.jpg)|*.jpg"
        If ope.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            If File.Exists(App_Path() & "Themes\sbar.src") Then
                File.Delete(App_Path() & "Themes\sbar.src")
            End If
            Dim s As New StreamWriter(App_Path() & "Themes\sbar.src")
            s.Write(ope.FileName)
            s.Close()
            Try
                sbar.Image = Image.FromFile(ope.FileName)
                startbar.BackgroundImage = Image.FromFile(ope.FileName)
            Catch
                MsgBox("An error has been occured. Please try again or select different image", MsgBoxStyle.Exclamation, "Error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A recursive delete removes every saved .src at once. The folder is then recreated, since
    ''' later StreamWriter calls into Themes\ need the directory to exist. The bar's xtbar
    ''' background is reset to the resource, and bar.themes() runs before themeloader refreshes the
    ''' previews.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Directory.Exists(App_Path() & "Themes") Then
            Directory.Delete(App_Path() & "Themes", True)
        End If
        Directory.CreateDirectory(App_Path() & "Themes")
        bar.xtbar.BackgroundImage = My.Resources.xtremebar1
        bar.themes()
        themeloader()
    End Sub

    ''' <summary>
    ''' Only a confirmed dialog changes the color. The text is written straight to Resource\fc.src,
    ''' and nothing here creates that folder, so it must already exist.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        If cd.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Dim warna
            warna = cd.Color.ToArgb
            ' ToArgb of an opaque color is negative, and Hex gives its 32-bit two's-complement
            ' form with alpha first. For example, opaque red is -65536, which becomes "FFFF0000"
            ' and is stored as "#FFFF0000".
            warna = Hex(warna)
            warna = "#" & warna
            Dim sr As StreamWriter = New StreamWriter(App_Path() & "Resource\fc.src")
            sr.Write(warna)
            sr.Close()
            ' Label1 is set by parsing the saved string, the same way themeloader restores it at
            ' the next load. The bar labels take the color value directly.
            Label1.ForeColor = ColorTranslator.FromHtml(warna)
            bar.namaapp.ForeColor = cd.Color
            bar.musik.ForeColor = cd.Color
            bar.waktu.ForeColor = cd.Color
        End If
    End Sub

    ''' <summary>
    ''' mbar.src drives musik as the preview and musikal's BackgroundImage. As in the other browse
    ''' handlers, the path is saved even if decoding fails.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png|JPEG File (*.jpg)|*.jpg"
        If ope.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            If File.Exists(App_Path() & "Themes\mbar.src") Then
                File.Delete(App_Path() & "Themes\mbar.src")
            End If
            Dim s As New StreamWriter(App_Path() & "Themes\mbar.src")
            s.Write(ope.FileName)
            s.Close()
            Try
                musik.Image = Image.FromFile(ope.FileName)
                musikal.BackgroundImage = Image.FromFile(ope.FileName)
            Catch
                MsgBox("An error has been occured. Please try again or select different image", MsgBoxStyle.Exclamation, "Error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only the file and the preview are reset here. musikal's BackgroundImage is not touched
    ''' before bar.themes() is called.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        If File.Exists(App_Path() & "Themes\mbar.src") Then
            File.Delete(App_Path() & "Themes\mbar.src")
        End If
        musik.Image = musik.InitialImage
        bar.themes()
    End Sub

    ''' <summary>
    ''' On every tick a maximized window is put back to Normal, so the form stays maximized for at
    ''' most one timer interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
End Class
End Namespace
