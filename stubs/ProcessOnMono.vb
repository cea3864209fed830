''' <summary>
''' Stand-in for Process.Start as the launcher calls it, with a web address to open in the
''' desktop's browser: under Mono here that call fails ("Cannot find the specified file") before it
''' reaches any opener. This one hands the address to xdg-open, the desktop's opener.
''' </summary>
Friend Class Process
    Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", fileName)
    End Function
End Class
