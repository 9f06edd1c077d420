' Stands in, for Form1's links, for System.Diagnostics.Process.Start(address): on Linux, Mono 6.8 fails that call
' ("Cannot find the specified file") even with xdg-open on PATH, so on Unix the address goes to xdg-open itself.
Public Class Process
    Public Shared Sub Start(fileName As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Diagnostics.Process.Start("xdg-open", fileName)
        Else
            Diagnostics.Process.Start(fileName)
        End If
    End Sub
End Class
