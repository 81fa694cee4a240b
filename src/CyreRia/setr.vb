Imports System.IO
Namespace CyreRia
''' <summary>
''' The settings window. GroupBox1 edits the Resource\*.src files that bar.loader and
''' lockx.mylock read; brow edits the saved web sites in Resource\Web that startbar.webster reads.
''' normal hides both sections, so each caller shows the one it wants.
''' </summary>
Public Class setr
    Dim webfiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Returns the text of Resource\nama.src, or isi when the file is missing.
    ''' </summary>
    Function baca(ByVal nama As String, ByVal isi As String) As String
        If File.Exists(App_Path() & "Resource\" & nama & ".src") Then
            Dim r As New StreamReader(App_Path() & "Resource\" & nama & ".src")
            isi = r.ReadToEnd
            r.Close()
        End If
        Return isi
    End Function
    Sub tulis(ByVal nama As String, ByVal isi As String)
        Dim w As New StreamWriter(App_Path() & "Resource\" & nama & ".src")
        w.Write(isi)
        w.Close()
    End Sub
    Sub hapus(ByVal nama As String)
        If File.Exists(App_Path() & "Resource\" & nama & ".src") Then
            File.Delete(App_Path() & "Resource\" & nama & ".src")
        End If
    End Sub
    Sub normal()
        GroupBox1.Visible = False
        brow.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the settings as the files hold them, with bar.loader's defaults for missing files.
    ''' </summary>
    Sub setload()
        ComboBox1.Text = baca("posisi", "atas")
        NumericUpDown1.Value = baca("width", "36")
        NumericUpDown2.Value = baca("speed", "5")
        CheckBox1.Checked = Not File.Exists(App_Path() & "Resource\ah1.src")
        CheckBox2.Checked = (baca("icon", "1") = 1)
        CheckBox3.Checked = (baca("hider", "0") = 0)
        TextBox1.Text = baca("lock", "")
        TextBox2.Text = baca("pass", "")
        webload()
    End Sub
    ''' <summary>
    ''' Lists the saved web sites, one file each in Resource\Web.
    ''' </summary>
    Sub webload()
        ListBox1.Items.Clear()
        webfiles = My.Computer.FileSystem.GetFiles(App_Path() & "Resource\Web")
        For Each f As String In webfiles
            Dim r As New StreamReader(f)
            ListBox1.Items.Add(r.ReadToEnd)
            r.Close()
        Next
    End Sub
    Private Sub setr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setload()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png|JPEG File (*.jpg)|*.jpg"
        If ope.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            TextBox1.Text = ope.FileName
        End If
    End Sub

    ''' <summary>
    ''' Writes every setting back in the format bar.loader reads, then lets the bar's own refresh
    ''' (launcher.Timer2) apply them.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        tulis("posisi", ComboBox1.Text)
        tulis("width", NumericUpDown1.Value)
        tulis("speed", NumericUpDown2.Value)
        If CheckBox1.Checked Then
            hapus("ah1")
        Else
            tulis("ah1", "1")
        End If
        tulis("icon", If(CheckBox2.Checked, "1", "0"))
        tulis("hider", If(CheckBox3.Checked, "0", "1"))
        If TextBox1.Text = "" Then
            hapus("lock")
        Else
            tulis("lock", TextBox1.Text)
        End If
        If TextBox2.Text = "" Then
            hapus("pass")
        Else
            tulis("pass", TextBox2.Text)
        End If
        launcher.Timer2.Enabled = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If TextBox3.Text = "" Then
            Exit Sub
        End If
        ' Each site is its own file in Resource\Web, named by the first free number.
        Dim n As Integer = 1
        Do While File.Exists(App_Path() & "Resource\Web\" & n & ".src")
            n += 1
        Loop
        tulis("Web\" & n, TextBox3.Text)
        TextBox3.Text = ""
        webload()
        startbar.webster()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ListBox1.SelectedIndex < 0 Then
            Exit Sub
        End If
        File.Delete(webfiles(ListBox1.SelectedIndex))
        webload()
        startbar.webster()
    End Sub
End Class
End Namespace
