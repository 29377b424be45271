' Stand-in for System.Diagnostics.Process, compiled into the program only where it is not built on
' Windows. On Windows the shell hands a URL given as FileName to the browser; Mono on Linux does not
' (Start throws "Cannot find the specified file"). This class, in the program's root namespace, is
' found before System.Diagnostics.Process, and hands the URL to the desktop's URL opener, xdg-open, as
' one quoted argument, so that a '#' in it survives.
Public Class Process

    Public ReadOnly StartInfo As New ProcessStartInfo

    Sub Start()
        Global.System.Diagnostics.Process.Start("xdg-open", """" & StartInfo.FileName & """")
    End Sub

End Class
