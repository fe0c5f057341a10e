' Stand-in for the Shell function of the Visual Basic runtime (Microsoft.VisualBasic.Interaction),
' which Form1 calls to start the on-screen keyboard. Under Mono, the runtime's Shell takes
' "utility\tastiera\tastiera.exe" as one file name with backslashes in it and throws
' FileNotFoundException. The unqualified calls in the project bind to this module first; it turns
' the backslashes into the folder separator and hands the call on to the runtime's Shell.
Module ShellMono

    Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        Return Interaction.Shell(PathName.Replace("\"c, IO.Path.DirectorySeparatorChar), Style, Wait, Timeout)
    End Function

End Module
