' Stand-in for Visual Basic's Shell: Windows starts a whole path holding spaces, where Mono's Shell cuts it at the first space.
Module ShellWindows

    ''' <summary>
    ''' A PathName naming an existing file is quoted, with Windows' backslashes as this system's
    ''' separator, so the whole path is started; any other command line goes on as it is.
    ''' </summary>
    Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        If System.IO.File.Exists(PathName) Then PathName = """" & PathName.Replace("\"c, System.IO.Path.DirectorySeparatorChar) & """"
        Return Interaction.Shell(PathName, Style, Wait, Timeout)
    End Function

End Module
