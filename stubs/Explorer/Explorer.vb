' Explorer.exe: stand-in for Windows' file manager, which the About box's database folder link runs with the
' folder. Placed next to the program, it hands the folder to the desktop's opener, xdg-open.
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
