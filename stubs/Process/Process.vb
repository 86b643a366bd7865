' Stand-in for System.Diagnostics.Process.Start as the program calls it, compiled into the program on Linux, where
' the program's own Process comes before the imported one. Mono 6.8's shell start never hands a file or a web
' address on to the desktop's opener, so Start gives them to xdg-open itself, and runs a named program as it is.
Friend Class Process
    ''' <summary>
    ''' Opens a file or a web address with the desktop's opener, xdg-open.
    ''' </summary>
    Public Shared Sub Start(ByVal fileName As String)
        Start("xdg-open", """" & fileName & """")
    End Sub

    ''' <summary>
    ''' Runs a program with its arguments; as on Windows, one in the program's own folder comes before PATH.
    ''' </summary>
    Public Shared Sub Start(ByVal fileName As String, ByVal arguments As String)
        Dim besideProgram As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fileName)
        If IO.File.Exists(besideProgram) Then fileName = besideProgram
        Shell("""" & fileName & """ " & arguments, AppWinStyle.NormalFocus)
    End Sub
End Class
