' Explorer.exe: stand-in for Windows' file manager, which frmAbout runs with the database folder. Under Mono the
' program finds it in its working folder or on PATH; it hands the folder to the desktop's opener (xdg-open).
Module Explorer
    ''' <summary>
    ''' Opens the folder given as the first argument with xdg-open.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim startInfo As New Diagnostics.ProcessStartInfo("xdg-open", """" & args(0) & """")
        startInfo.UseShellExecute = False
        Diagnostics.Process.Start(startInfo)
    End Sub
End Module
