Public Class ManualAdd

    ''' <summary>
    ''' Runs on every way out (Cancel, a successful add, the window's close box), so the manager is
    ''' always re-enabled after Load disabled it.
    ''' </summary>
    Private Sub ManualAdd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ManageAddon.Enabled = True
        ManageAddon.Focus()
    End Sub 'activate manage addon

    Private Sub ManualAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ManageAddon.Enabled = False 'diactivate manage addon
        ChangeLang("manual") 'call lang

        ' Any value other than "addon" shows the sound button instead.
        If manualFolderadd = "addon" Then
            ManAdd.Visible = True 'button addon
            ManAddSound.Visible = False 'button addon
        Else
            ManAdd.Visible = False 'button sound
            ManAddSound.Visible = True 'button sound
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If manualFolderadd = "addon" Then
            FolderBrowserDialog1.Description = ManualAddAddonDialog & ":" 'call lang
        Else
            FolderBrowserDialog1.Description = ManualAddSoundDialog & ":" 'call lang
        End If

        FolderBrowserDialog1.SelectedPath = MakeClosePath(cfgGamePath) & Dir(MakeClosePath(cfgGamePath), FileAttribute.Directory) 'Path start
        FolderBrowserDialog1.ShowNewFolderButton = True

        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fullPath As String = FolderBrowserDialog1.SelectedPath.Replace("/", "\") 'path
            ' Keeps only the last folder name, e.g. "C:\Game\Addons\MyAddon" gives "MyAddon"; a
            ' path ending in "\" gives an empty name.
            If InStrRev(fullPath, "\") <> 0 Then
                Dim index As Integer = InStrRev(fullPath, "\")
                fullPath = Mid(fullPath, index + 1, Len(fullPath)) 'path
            End If
            AddFolder.Text = fullPath
            ' Both are enabled, but Load has hidden one, so only the visible button can be
            ' clicked.
            ManAdd.Enabled = True 'add button ON
            ManAddSound.Enabled = True 'add button ON
        End If
    End Sub 'path browser

    Private Sub ManAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManAdd.Click
        Dim AlreadyListed As Boolean = False 'list if no dupplicate
        For i As Integer = 1 To ManageAddon.ListBoxAddons.Items.Count
            ' The comparison ignores case, so "MyAddon" and "myaddon" count as the same entry; an
            ' empty list skips the loop.
            If LCase(ManageAddon.ListBoxAddons.Items.Item(i - 1)) = LCase(AddFolder.Text) Then 'check if adde is in list
                AlreadyListed = True 'if in list true
            End If
        Next
        If AlreadyListed = True Then
            MsgBox(ManualAddAlreadyFolder, MsgBoxStyle.Information) 'call lang
        Else
            ManageAddon.ListBoxAddons.Items.Add(AddFolder.Text) 'add to list
            ' On a duplicate the dialog stays open so another folder can be chosen.
            Me.Close()
        End If
    End Sub 'add addon

    Private Sub ManAddSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManAddSound.Click
        Dim AlreadyListed As Boolean = False 'list if no dupplicate
        For i As Integer = 1 To ManageAddon.ListBoxSounds.Items.Count
            If LCase(ManageAddon.ListBoxSounds.Items.Item(i - 1)) = LCase(AddFolder.Text) Then 'check if adde is in list
                AlreadyListed = True 'if in list true
            End If
        Next
        If AlreadyListed = True Then
            MsgBox(ManualAddAlreadySFolder, MsgBoxStyle.Information) 'call lang
        Else
            ManageAddon.ListBoxSounds.Items.Add(AddFolder.Text) 'add to list
            Me.Close()
        End If
    End Sub 'add sound

    Private Sub ScanCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCancel.Click
        Me.Close()
    End Sub 'cancel
End Class
