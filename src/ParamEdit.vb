''' <summary>
''' Edits the selected CustomParam entry of the Profiles form, which stays disabled while this form
''' is open.
''' </summary>
Public Class ParamEdit

    Private Sub ParamEdit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs on every close path, Cancel, Save or window close, so Profiles is always unlocked
        ' again.
        Profiles.Enabled = True
    End Sub

    Private Sub ParamEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Profiles.Enabled = False
        Param.Text = CStr(Profiles.CustomParam.SelectedItem)
        Param.Select()
    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.Close()
    End Sub

    Private Sub ButSaveAddons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSaveAddons.Click
        ' Overwrites the selected entry in place, keeping the list's order and count.
        Profiles.CustomParam.Items.Item(Profiles.CustomParam.SelectedIndex) = Param.Text
        Me.Close()
    End Sub
End Class
