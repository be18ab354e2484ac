' Stand-in for the VB run-time's Shell, compiled into the program: Mono's Shell can't start a
' .cmd file. This does what Windows does with a batch file, through the run-time's own Shell:
' it hands the file to the command interpreter that COMSPEC names (stubs/cmd under Mono).
Public Module ShellStandIn
    Public Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus) As Integer
        Return Interaction.Shell("""" & Environ("COMSPEC") & """ /c """ & PathName & """", Style)
    End Function
End Module
