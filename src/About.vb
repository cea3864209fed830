''' <summary>
''' Closes the about window when its close button is clicked.
''' </summary>
Public Class About

    Private Sub ButClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButClose.Click
        Me.Close()
    End Sub
End Class
