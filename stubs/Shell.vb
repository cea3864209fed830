''' <summary>
''' Stand-in for Visual Basic's Shell, which the launcher uses to start a game: under Mono, Shell
''' finds no file for a command that names a Windows-style path such as \games\arma2.exe. This
''' one starts the program the command names up to its ".exe" with the rest as its arguments, and
''' gives back the process id, as Shell does; the window style is not used.
''' </summary>
Module ShellOnMono
    Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus) As Integer
        Dim ExeEnd As Integer = InStr(PathName & " ", ".exe ", CompareMethod.Text) + 3
        If ExeEnd = 3 Then ExeEnd = Len(PathName)
        Return System.Diagnostics.Process.Start(Trim(Left(PathName, ExeEnd)), Trim(Mid(PathName, ExeEnd + 1))).Id
    End Function
End Module
