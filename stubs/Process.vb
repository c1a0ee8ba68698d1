' Stand-in for the Windows shell, which this machine lacks: the program's Process.Start(name) calls
' bind to this class, which hands the file to its associated program. On Windows that is the shell
' itself; elsewhere it is xdg-open (Debian's xdg-utils), given the file's full path.
Public Class Process

    Public Shared Sub Start(ByVal fileName As String)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            System.Diagnostics.Process.Start(fileName)
        Else
            Dim opener As New System.Diagnostics.ProcessStartInfo("xdg-open", """" & IO.Path.GetFullPath(fileName) & """")
            opener.UseShellExecute = False
            System.Diagnostics.Process.Start(opener)
        End If
    End Sub

End Class
