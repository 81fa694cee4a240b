Imports System.IO
Namespace CyreRia
''' <summary>
''' The My Music window: the music list, one Music\&lt;name&gt;.src file per song holding its path.
''' </summary>
Public Class mymusics
    ''' <summary>
    ''' Full paths of the files in Music, in the order daftar listed them. ListBox1 row n always
    ''' shows entry n, so Button2 can delete by the selected index, but only while no other code has
    ''' changed the folder since the last daftar.
    ''' </summary>
    Dim lagu As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

    ''' <summary>
    ''' Callers append folder names straight onto this value without adding a separator of their
    ''' own.
    ''' </summary>
    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Rebuilds lagu and ListBox1 together from Music. Every change to the folder is followed by a
    ''' call, so the two stay in step.
    ''' </summary>
    Sub daftar()
        ListBox1.Items.Clear()
        lagu = My.Computer.FileSystem.GetFiles(App_Path() & "Music")
        For Each f As String In lagu
            ListBox1.Items.Add(Path.GetFileNameWithoutExtension(f))
        Next
    End Sub
    Private Sub mymusics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        daftar()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ofd.FileName = ""
        If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' Each chosen file gets a record Music\<name>.src that holds its full path. Two chosen
        ' files with the same name but different extensions share one record, and the later one in
        ' FileNames wins because StreamWriter overwrites.
        For Each f As String In ofd.FileNames
            Dim w As New StreamWriter(App_Path() & "Music\" & Path.GetFileNameWithoutExtension(f) & ".src")
            w.Write(f)
            w.Close()
        Next
        daftar()
        musikal.musicer()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' SelectedIndex is -1 when no row is selected.
        If ListBox1.SelectedIndex < 0 Then
            Exit Sub
        End If
        File.Delete(lagu(ListBox1.SelectedIndex))
        daftar()
        musikal.musicer()
    End Sub
End Class
End Namespace
