Namespace CyreRia
''' <summary>
''' The main form. It shows the bar, hides itself once the bar has created its helper forms, and
''' closing it ends the program. Its timers serve the bar: Timer2 reloads it on Refresh and
''' animator grows the hovered icon (benda).
''' </summary>
Public Class launcher
    Public benda As PictureBox

    Private Sub launcher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bar.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Enabled by bar.starter once every helper form exists.
        Timer1.Enabled = False
        Me.Hide()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Enabled by the Refresh button: reloads the bar from its files.
        Timer2.Enabled = False
        bar.starter()
    End Sub

    Private Sub animator_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animator.Tick
        ' Grows the hovered icon up to 10 pixels over the 31x30 that iconic_MouseLeave restores.
        If benda Is Nothing Then
            animator.Enabled = False
            Return
        End If
        benda.Width += 2
        benda.Height += 2
        If benda.Width >= 41 Then
            benda.Width = 41
            benda.Height = 40
            animator.Enabled = False
        End If
    End Sub
End Class
End Namespace
