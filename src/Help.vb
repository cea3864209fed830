' Shows a help dialog whose text and behaviour depend on VarsCfg.CallHelp, which is compared
' case-insensitively. On load, "steam" disables the Config form and shows fixed instructions for
' the Steam setup fields. On load, "test" disables the Main form, shows the message held in
' VarsCfg.CallHelpMSG, then clears that message. On close, the same value re-enables whichever
' form was disabled, so CallHelp must not change while the dialog is open. Any other value leaves
' both forms alone and the help text unset.
Imports System.Windows.Forms

Public Class help

    Private Sub ScanCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCancel.Click
        ' Closing raises help_FormClosed, which re-enables the form that help_Load disabled.
        Me.Close()

    End Sub

    Private Sub help_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The cases must match those in help_Load so the same form is restored; for example
        ' "Steam" lowercases to "steam" and re-enables Config.
        Select Case LCase(VarsCfg.CallHelp)
            Case "steam"
                Config.Enabled = True
            Case "test"
                Main.Enabled = True
        End Select

    End Sub

    Private Sub help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case LCase(VarsCfg.CallHelp)
            Case "steam"
                Config.Enabled = False
                Helptext.Text = "Setting ArmA II Steam version" & vbNewLine & _
                        vbNewLine & _
                        "On first field you must use your Steam application (Steam.exe), if you launch to Arma II and Steam is not running yet, this launcher will start Steam before Arma II." & vbNewLine & _
                        vbNewLine & _
                        "On next field PriveRia TellaTor will try search and set your Arma II directory automaticaly, if not found or or is incorrect, you must set manualy your Arma II exe (Arma2.exe) into your Steam folder, usually on:" & vbNewLine & _
                        "([Steam folder]\steamapps\common\arma 2\arma2.exe)." & vbNewLine & _
                        vbNewLine & _
                        "PriveRia TellaTor will call your ArmA II using Steam parameters, but this launcher need manage your Add-ons saved on your folders into Arma II folder, for this reason you need set your Arma II folder pointing to your Arma II .exe file." & vbNewLine & _
                        vbNewLine & _
                        "In last field you must select your Arma II Steam application ID, for some reason Steam is using 2 numbers ID for Arma II,by default is using 33910, but some people are using on their Steam the ID 33900, this AppID for Arma II is asigned by Steam, and this launcher need the correct AppID for send to Steam the information about what Steam game are we launching." & vbNewLine & _
                        vbNewLine & _
                        "If you dont know your Steam ID for Arma II, you can make an shortcut of Arma2 from Steam game list using right click over Arma II, then check the properties of the shortcut and check what number is using your Steam -applaunch 33910 or -applaunch 33900. Or just try with both option, if Arma II is started success, then you have the correct number."

            Case "test"
                Main.Enabled = False
                Helptext.Text = VarsCfg.CallHelpMSG
                ' The message is cleared once copied, so it is shown only by this opening of the
                ' dialog.
                VarsCfg.CallHelpMSG = ""
        End Select

    End Sub

End Class
