''' <summary>
''' Lets the user pick which installed game to manage addons for. Load disables Main and enables one
''' button per configured path that points to an existing .exe, and it skips the choice when exactly
''' one is found. Each game button stores its number in VarsCfg.TempGame, opens ManageAddon owned by
''' Main and closes this form.
''' </summary>
Public Class SelectGame

    Private Sub GoGame4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoGame4.Click
        VarsCfg.TempGame = 4
        ManageAddon.Show(Main)
        Me.Close()
    End Sub

    Private Sub GoGame3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoGame3.Click
        VarsCfg.TempGame = 3
        ManageAddon.Show(Main)
        Me.Close()
    End Sub

    Private Sub GoGame2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoGame2.Click
        VarsCfg.TempGame = 2
        ManageAddon.Show(Main)
        Me.Close()
    End Sub

    Private Sub GoGame1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoGame1.Click
        VarsCfg.TempGame = 1
        ManageAddon.Show(Main)
        Me.Close()
    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        ' Main was disabled in Load, so cancelling re-enables it here.
        Main.Enabled = True
        Me.Close()
    End Sub

    Private Sub SelectGame_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub SelectGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main.Enabled = False
        VarsCfg.TempGame = 0
        Dim ChkGame As Integer = 0
        Dim LastChk As Integer = 0
        ' -----------------------Check if file exist...--------------------------
        If ChkFile(VarsCfg.cfgGame2Path) And VarsCfg.cfgGame2Path <> "" Then
            GoGame4.Enabled = True
            ' & joins as text, so a first hit gives "0"&"1" = 1 and a second gives "1"&"1" = 11.
            ChkGame = ChkGame & 1
            LastChk = 4
        Else
            GoGame4.Enabled = False
        End If
        If ChkFile(VarsCfg.cfgGame2SteamPath) And VarsCfg.cfgGame2SteamPath <> "" Then
            GoGame3.Enabled = True
            ChkGame = ChkGame & 1
            LastChk = 3
        Else
            GoGame3.Enabled = False
        End If
        If ChkFile(VarsCfg.cfgGamePath) And VarsCfg.cfgGamePath <> "" Then
            GoGame2.Enabled = True
            ChkGame = ChkGame & 1
            LastChk = 2
        Else
            GoGame2.Enabled = False
        End If
        If ChkFile(VarsCfg.cfgOFPPath) And VarsCfg.cfgOFPPath <> "" Then
            GoGame1.Enabled = True
            ChkGame = ChkGame & 1
            LastChk = 1
        Else
            GoGame1.Enabled = False
        End If
        ' ChkGame is 1 only when exactly one game was found. That game was the only one to set
        ' LastChk, so LastChk holds its number.
        If ChkGame = 1 Then
            VarsCfg.TempGame = LastChk
            ManageAddon.Show(Main)
            Me.Close()
        End If
        ChangeLang("manaddon")
    End Sub

    Function ChkFile(ByVal strFile)
        On Error Resume Next
        Dim dr As String
        ' Dir gives the matching file name, or an empty string when nothing matches. Only an
        ' existing file ending in "exe", in any case, counts. An error leaves dr empty, so the
        ' result is False.
        dr = Dir(strFile)
        If LCase(Microsoft.VisualBasic.Right(dr, 3)) = "exe" Then
            ChkFile = True
        Else
            ChkFile = False
        End If
        On Error GoTo 0
    End Function
End Class
