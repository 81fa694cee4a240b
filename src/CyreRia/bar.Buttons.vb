' Handles the toolbar buttons on the bar form. Add Category asks for a name, creates matching
' folders under "Tab" and "Tab Picture", then reloads the category list. Refresh only enables a
' timer on the launcher form. Hovering over any button shows its action in the namaapp label.
Imports System.IO
Imports System.Windows.Forms
Namespace CyreRia
Partial Public Class bar
    Inherits System.Windows.Forms.Form

    Private Sub cate_Click(sender As System.Object, e As System.EventArgs) Handles cate.Click
        Dim gabun As String
        ' isright stays True for the whole handler and is reset at the end on every path, because
        ' the Try catches every exception.
        isright = True
        gabun = InputBox("Please insert new category name", "Category Express Creation")
        ' InputBox returns an empty string on Cancel or a blank entry, so nothing is created then.
        If gabun <> "" Then
            Try
                ' Only the Tab folder is checked for a duplicate; the matching Tab Picture folder
                ' is created right after it.
                If Directory.Exists(App_Path() & "Tab\" & gabun) = False Then
                    Directory.CreateDirectory(App_Path() & "Tab\" & gabun)
                    Directory.CreateDirectory(App_Path() & "Tab Picture\" & gabun)
                    catbar.animab.Enabled = True
                    tabexplore()
                Else
                    MsgBox("Category with that name is already exists", MsgBoxStyle.Information, "Error")
                End If
            Catch
                ' Any exception raised by the check or by either creation ends up here, with this
                ' one message.
                MsgBox("Category name cannot include special characther", MsgBoxStyle.Exclamation, "Error")
            End Try
        End If
        isright = False
    End Sub
    Private Sub ref_Click(sender As System.Object, e As System.EventArgs) Handles ref.Click
        ' Refresh does no work itself; it only enables launcher.Timer2.
        launcher.Timer2.Enabled = True
    End Sub

    Private Sub ref_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ref.MouseMove
        ' Each hover handler shows namaapp and puts a fixed label in it that names the button's
        ' action.
        namaapp.Visible = True
        namaapp.Text = "Refresh"
    End Sub

    Private Sub cate_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cate.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Add Category"
    End Sub

    Private Sub downf_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles downf.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Scroll Apps Down"
    End Sub

    Private Sub upf_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles upf.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Scroll Apps Up"
    End Sub

    Private Sub fdown_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles fdown.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Scroll Category Down"
    End Sub

    Private Sub fup_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles fup.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Scroll Category Up"
    End Sub
End Class
End Namespace
