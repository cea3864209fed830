Imports System.Windows
Imports System.Windows.Forms

Public Class guide

    Private Sub guide_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadGuide.Dock = DockStyle.Fill 'For extend tho all Form (it works for auto re-size)

        ' LoadFile with only a path expects RTF content and throws when the file is not valid RTF.
        ReadGuide.LoadFile(VarsCfg.MakeClosePath(VarsCfg.ApplicationPath) & "Guide how do.rtf")
    End Sub

End Class
