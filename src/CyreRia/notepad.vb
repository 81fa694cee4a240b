Imports System.IO
Namespace CyreRia
''' <summary>
''' The Easy Notepad. bar.note_MouseClick shows and hides it and places it from
''' Resource\notetop.src and Resource\noteleft.src, which this form writes when it is hidden, so
''' it comes back where the user left it.
''' </summary>
Public Class notepad
    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    Private Sub notepad_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            Dim t As New StreamWriter(App_Path() & "Resource\notetop.src")
            t.Write(Me.Top)
            t.Close()
            Dim l As New StreamWriter(App_Path() & "Resource\noteleft.src")
            l.Write(Me.Left)
            l.Close()
        End If
    End Sub
End Class
End Namespace
