Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Stand-in for the members of My.Computer.FileSystem that the launcher calls, built into it:
''' under Mono, CopyFile finds no source file and DeleteFile asks no confirmation. CreateDirectory
''' and RenameFile hand on to Visual Basic's own.
''' </summary>
Friend Class FileSystemOnMono
    Sub CreateDirectory(ByVal directory As String)
        FileIO.FileSystem.CreateDirectory(directory)
    End Sub

    Sub RenameFile(ByVal file As String, ByVal newName As String)
        FileIO.FileSystem.RenameFile(file, newName)
    End Sub

    Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As UIOption, ByVal onUserCancel As UICancelOption)
        System.IO.File.Copy(sourceFileName, destinationFileName)
    End Sub

    Sub DeleteFile(ByVal file As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption, ByVal onUserCancel As UICancelOption)
        If showUI = UIOption.AllDialogs AndAlso MsgBox("Are you sure you want to permanently delete this file?" & vbCrLf & vbCrLf & System.IO.Path.GetFileName(file.Replace("\", "/")), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) <> MsgBoxResult.Yes Then
            If onUserCancel = UICancelOption.ThrowException Then Throw New OperationCanceledException()
            Exit Sub
        End If
        System.IO.File.Delete(file)
    End Sub
End Class

Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New FileSystemOnMono()
    End Class
End Namespace
