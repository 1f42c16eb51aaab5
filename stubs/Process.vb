' Stand-in for System.Diagnostics.Process.Start(document), compiled only where the build is not on Windows:
' Mono cannot shell-execute a document, so the file is handed to the desktop's opener, xdg-open (Debian's xdg-utils).
Friend Class Process

    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Dim info As New ProcessStartInfo("xdg-open", """" & fileName & """")
        info.UseShellExecute = False
        Return System.Diagnostics.Process.Start(info)
    End Function

End Class
