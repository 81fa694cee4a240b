Namespace CyreRia
''' <summary>
''' Opens what the user chose: a program, a document, a folder or a web address. Under Mono,
''' Process.Start of anything but an executable file throws instead of reaching the desktop, so
''' on Unix such a path goes to xdg-open, the desktop's own opener.
''' </summary>
Module pembuka
    Function bukain(ByVal path As String) As Process
        Try
            Return Process.Start(path)
        Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
            Return Process.Start("xdg-open", """" & path & """")
        End Try
    End Function
End Module
End Namespace
