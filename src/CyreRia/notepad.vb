Imports System.IO
Namespace CyreRia
''' <summary>
''' The Easy Notepad. bar.note_MouseClick shows and hides it and places it from
''' Resource\notetop.src and Resource\noteleft.src, which this form writes when it is moved.
''' </summary>
Public Class notepad
    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    Private Sub notepad_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Only a shown notepad is recorded, so parking it off screen while hidden is not saved.
        If Me.Visible Then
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
