' Manages launch profiles kept as .cfg text files in a Profiles folder under the application path:
' it lists them, loads one into the form's controls, and writes the controls back when the user
' saves. Selecting a list entry runs SelProfilesAction, which resets the controls, passes each
' file line to ChkParam, and then marks the addons collected in ArrayAddons. Choosing a game in
' SetGame refills the addon and sound lists through FillAddonsGame, so a game chosen during
' loading replaces those lists before addon and sound choices are applied. GoEditProfile enters
' edit mode and GoUnEditProfile leaves it, reselecting the entry so the file is read again. Main
' stays disabled while this form is open and is refreshed when it closes.
Option Explicit On 

Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Public Class Profiles
    ''' <summary>
    ''' Undoes the disabling done in Profiles_Load and asks Main to refill its own profile list, so
    ''' profiles added, renamed or deleted here appear there.
    ''' </summary>
    Private Sub Profiles_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.Enabled = True
        Main.Focus()
        Main.FillMyProfiles()
    End Sub
    ''' <summary>
    ''' Builds the game choices from the configured executable paths, then loads the profile list
    ''' and the server names taken from Main's server grid. Main stays disabled until FormClosed
    ''' runs.
    ''' </summary>
    Private Sub Profiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c As Integer
        Dim addLine As String
        Main.Enabled = False
        VarsCfg.ChangeLang("profile")
        FillProfiles()
        SetGame.Items.Clear()

        ' A game is offered only when its configured path is non-empty, ends in "exe" ignoring
        ' case, and ChkFile finds it on disk.
        If ChkFile(VarsCfg.cfgGame2Path) And VarsCfg.cfgGame2Path <> "" And LCase(Microsoft.VisualBasic.Right(VarsCfg.cfgGame2Path, 3)) = "exe" Then
            SetGame.Items.Add(VarsCfg.TitGame4)
        End If

        ' TitGame3 needs two executables: the configured one, and the path built from it with
        ' cfgOnSteamPath appended. Both must pass the same checks.
        addLine = VarsCfg.MakeClosePath(VarsCfg.cfgGame2SteamPath) & VarsCfg.cfgOnSteamPath

        If ChkFile(VarsCfg.cfgGame2SteamPath) And VarsCfg.cfgGame2SteamPath <> "" And LCase(Microsoft.VisualBasic.Right(VarsCfg.cfgGame2SteamPath, 3)) = "exe" Then
            If ChkFile(addLine) And addLine <> "" And LCase(Microsoft.VisualBasic.Right(addLine, 3)) = "exe" Then
                SetGame.Items.Add(VarsCfg.TitGame3)
            End If

        End If
        If ChkFile(VarsCfg.cfgGamePath) And VarsCfg.cfgGamePath <> "" And LCase(Microsoft.VisualBasic.Right(VarsCfg.cfgGamePath, 3)) = "exe" Then
            SetGame.Items.Add(VarsCfg.TitGame2)
        End If
        If ChkFile(VarsCfg.cfgOFPPath) And VarsCfg.cfgOFPPath <> "" And LCase(Microsoft.VisualBasic.Right(VarsCfg.cfgOFPPath, 3)) = "exe" Then
            SetGame.Items.Add(VarsCfg.TitGame1)
        End If
        SetGame.Items.Add("Custom")

        ' "Custom" is always added as the last item, so Count is at least 1 and Count - 1 selects
        ' Custom. That selection raises SetGame_SelectedIndexChanged, which lists every addon and
        ' sound mod.
        If SetGame.Items.Count > 0 Then
            SetGame.SelectedIndex = SetGame.Items.Count - 1
        Else
            SetGame.SelectedIndex = 0
        End If

        JoinServerOption.Items.Clear()
        ' Index 0 is the "-None" placeholder, and WriteChanges saves a server only when the
        ' selected index is above 0.
        JoinServerOption.Items.Add("-None")
        Try

            ' Column 0 of each grid row supplies the server name. Any exception while reading rows
            ' ends the loop quietly and keeps the names already added.
            For c = 0 To Main.ServerList.Rows.Count
                JoinServerOption.Items.Add(Main.ServerList.Item(0, c).Value)
            Next
        Catch
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when Dir finds a file matching strFile and the returned name ends in
    ''' "exe", ignoring case. For example, an existing path ending in run.exe gives "run.exe" and
    ''' True, while a missing file gives an empty name and False. On Error Resume Next turns any Dir
    ''' error into False as well.
    ''' </summary>
    Function ChkFile(ByVal strFile) As Object
        On Error Resume Next
        Dim strInput As Object
        strInput = Dir(strFile)
        If LCase(Microsoft.VisualBasic.Right(strInput, 3)) = "exe" Then ChkFile = True Else ChkFile = False
        On Error GoTo 0
    End Function
    ''' <summary>
    ''' Rebuilds the profile list from the .cfg files in the Profiles folder. The rebuilt list has
    ''' no selection, so only New is left enabled.
    ''' </summary>
    Sub FillProfiles()
        Dim ProfName As String
        Dim DisName As String
        Try
            ListProfiles.Items.Clear()
            ' The first Dir call with a pattern starts the enumeration. Each later Dir() without
            ' arguments returns the next match, and an empty string ends the loop.
            ProfName = Dir(VarsCfg.MakeClosePath(VarsCfg.ApplicationPath) & "Profiles\*.cfg", 0)
            While ProfName <> ""                                                                        'Carica Profili disponibili

                ' Removes ".cfg" ignoring case to get the display name, so "Night.CFG" becomes
                ' "Night". Other code turns the name back into a path by appending ".cfg".
                DisName = Replace(ProfName, ".cfg", "", 1, , CompareMethod.Text)
                ListProfiles.Items.Add(DisName)
                ProfName = Dir()            'Legge Successivo
            End While
            ButEdit.Enabled = False
            ButNew.Enabled = True
            ButCopy.Enabled = False
            ButDel.Enabled = False
        Catch ex As Exception
            MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
        End Try
    End Sub

    Private Sub ScanCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCancel.Click
        Me.Close()
    End Sub
    Private Sub ListProfiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListProfiles.DoubleClick
        If ListProfiles.SelectedIndices.Count > 0 Then
            GoEditProfile(ListProfiles.SelectedIndex)
        End If
    End Sub
    ''' <summary>
    ''' A click reloads the profile even when the selection does not change; a real change of
    ''' selection reloads it through ListProfiles_SelectedIndexChanged.
    ''' </summary>
    Private Sub ListProfiles_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListProfiles.MouseClick
        SelProfilesAction()
    End Sub
    Private Sub ListProfiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListProfiles.SelectedIndexChanged
        SelProfilesAction()
    End Sub
    ''' <summary>
    ''' Loads the selected profile file into the controls, or disables the buttons that need a
    ''' selection when nothing is selected. Controls are reset first, so keys missing from the file
    ''' fall back to unchecked, empty or unselected values.
    ''' </summary>
    Sub SelProfilesAction()
        Dim strGame As String
        Dim strLine As String
        Dim x, y As Integer
        Dim sr As StreamReader = Nothing
        If ListProfiles.SelectedIndices.Count > 0 Then
            'Reset Campi
            ChkIntro.Checked = False
            ChkWindow.Checked = False
            Chkworld.Checked = False
            ChkQueen.Checked = False
            'End Reset Campi
            ButEdit.Enabled = True
            ButNew.Enabled = True
            ButCopy.Enabled = True
            ButDel.Enabled = True
            ' ArrayAddons is cut back to one unused slot. ChkParam appends from index 1, and the
            ' matching loop below starts at 1.
            ReDim VarsCfg.ArrayAddons(0)
            ReDim VarsCfg.ArrayParam(0)
            ' Any non-Nothing value lets the read loop start. ReadLine returns Nothing at end of
            ' file, which stops the loop.
            strLine = "none"
            CustomParam.Items.Clear()
            CustomGame.Text = ""
            SoundRdy.SelectedIndex = -1
            ' OldSelected is cleared so SoundRdy_SelectedIndexChanged does not treat the first
            ' sound selection made during loading as a repeat and undo it.
            OldSelected = -1
            JoinServerOption.SelectedIndex = -1
            strGame = ListProfiles.SelectedItem.ToString


            ' Starts from the last game item, Custom, so a profile without GameID or ProfileGame
            ' shows as custom. A change of selection here also refills the addon and sound lists.
            If SetGame.Items.Count > 0 Then
                SetGame.SelectedIndex = SetGame.Items.Count - 1

            Else
                SetGame.SelectedIndex = 0

            End If
            GameLogo.Image = ImageContainer.iconCus.Image
            ChkQueen.Visible = False

            Try
                sr = New StreamReader(ApplicationPath & "\Profiles\" & strGame & ".cfg")
                ' Keys are found by substring in the lowercased line, so they match in any case
                ' and anywhere in the line, and a line goes to ChkParam once for every key it
                ' contains. A game choice refills AddonRdy and SoundRdy, so a SoundMod value only
                ' holds if it comes after the game line, and addons are matched only after the
                ' whole file is read.
                While Not strLine Is Nothing
                    strLine = sr.ReadLine()

                    If InStr(LCase(strLine), "skipintro=") <> 0 Then ChkParam("skip", strLine)
                    If InStr(LCase(strLine), "windowmode=") <> 0 Then ChkParam("win", strLine)
                    If InStr(LCase(strLine), "emptyworld=") <> 0 Then ChkParam("ewor", strLine)
                    If InStr(LCase(strLine), "queengambit=") <> 0 Then ChkParam("queen", strLine)
                    If InStr(LCase(strLine), "addon=") <> 0 Then ChkParam("addon", strLine)
                    If InStr(LCase(strLine), "soundmod=") <> 0 Then ChkParam("sound", strLine)
                    If InStr(LCase(strLine), "customparam=") <> 0 Then ChkParam("cuspara", strLine)
                    If InStr(LCase(strLine), "gameid=") <> 0 Then ChkParam("gameid", strLine)
                    If InStr(LCase(strLine), "profilegame=") <> 0 Then ChkParam("profilegame", strLine)
                    If InStr(LCase(strLine), "customgame=") <> 0 Then ChkParam("cusgame", strLine)
                    If InStr(LCase(strLine), "server=") <> 0 Then ChkParam("server", strLine)

                End While

                sr.Close()

                ' Each addon item is deselected, then selected again if any collected name matches
                ' it ignoring case. For example, with ArrayAddons holding an unused slot and
                ' "ModA", the item "moda" ends selected.
                For x = 1 To AddonRdy.Items.Count

                    AddonRdy.SetSelected(x - 1, False)
                    For y = 1 To UBound(ArrayAddons, 1)

                        If LCase(ArrayAddons(y)) = LCase(AddonRdy.Items(x - 1)) Then AddonRdy.SetSelected(x - 1, True)

                    Next y

                Next x
                ProfName.Text = strGame
            Catch ex As Exception
                MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Finally
                If sr IsNot Nothing Then sr.Close()
            End Try
        Else

            ButEdit.Enabled = False
            ButNew.Enabled = True
            ButCopy.Enabled = False
            ButDel.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Applies one profile line to the form. Each branch removes its key text ignoring case,
    ''' wherever it occurs in the line, and uses the rest as the value.
    ''' </summary>
    Sub ChkParam(ByVal strParam, ByVal StrValue)
        Dim i As Integer
        Dim j As Integer
        Select Case strParam
            Case "skip"
                StrValue = Replace(StrValue, "SkipIntro=", "", 1, , CompareMethod.Text)
                ' Only the exact value "1" checks the box. Any other value leaves the unchecked
                ' state set by SelProfilesAction.
                If StrValue = "1" Then ChkIntro.Checked = True
            Case "win"
                StrValue = Replace(StrValue, "WindowMode=", "", 1, , CompareMethod.Text)
                If StrValue = "1" Then ChkWindow.Checked = True
            Case "ewor"
                StrValue = Replace(StrValue, "EmptyWorld=", "", 1, , CompareMethod.Text)
                If StrValue = "1" Then Chkworld.Checked = True
            Case "queen"
                StrValue = Replace(StrValue, "QueenGambit=", "", 1, , CompareMethod.Text)
                If StrValue = "1" Then ChkQueen.Checked = True
            Case "addon"
                StrValue = Replace(StrValue, "Addon=", "", 1, , CompareMethod.Text)
                ' Grows the array by one and keeps earlier entries, so each Addon line is appended
                ' and index 0 stays unused.
                ReDim Preserve ArrayAddons(UBound(ArrayAddons) + 1)
                ArrayAddons(UBound(ArrayAddons)) = StrValue
            Case "sound"
                StrValue = Replace(StrValue, "SoundMod=", "", 1, , CompareMethod.Text)
                ' When several items match, the last one is selected. With no match the selection
                ' stays cleared.
                For i = 1 To SoundRdy.Items.Count

                    If LCase(SoundRdy.Items(i - 1)) = LCase(StrValue) Then SoundRdy.SelectedIndex = (i - 1)

                Next i
            Case "cuspara"
                StrValue = Replace(StrValue, "CustomParam=", "", 1, , CompareMethod.Text)
                CustomParam.Items.Add(StrValue)
            Case "gameid"
                StrValue = Replace(StrValue, "GameID=", "", 1, , CompareMethod.Text)
                ' Unknown ids, including the "0" written for custom games, select Custom.
                Select Case StrValue
                    Case "1"
                        SelectGameop(VarsCfg.TitGame1)
                    Case "2"
                        SelectGameop(VarsCfg.TitGame2)
                    Case "3"
                        SelectGameop(VarsCfg.TitGame3)
                    Case "4"
                        SelectGameop(VarsCfg.TitGame4)
                    Case Else
                        SelectGameop("Custom")
                End Select
            Case "cusgame"
                StrValue = Replace(StrValue, "CustomGame=", "", 1, , CompareMethod.Text)
                CustomGame.Text = StrValue
            Case "server"
                StrValue = Replace(StrValue, "server=", "", 1, , CompareMethod.Text)
                ' Selects the first entry that matches ignoring case. A server that is not listed
                ' leaves no selection, and the next save then writes no Server line.
                For j = 0 To JoinServerOption.Items.Count - 1
                    If LCase(StrValue) = LCase(JoinServerOption.Items(j)) Then
                        JoinServerOption.SelectedIndex = j
                        Exit For
                    End If

                Next j
            Case "profilegame"
                StrValue = Replace(StrValue, "ProfileGame=", "", 1, , CompareMethod.Text)
                ' Uses the same mapping as GameID but also sets the banner, and id 3 also shows
                ' ChkQueen. Whichever of GameID and ProfileGame is read later decides the selected
                ' game.
                Select Case StrValue
                    Case "1"
                        SelectGameop(VarsCfg.TitGame1)
                        GameLogo.Image = VarsCfg.GetGameBanner(1)
                    Case "2"
                        SelectGameop(VarsCfg.TitGame2)
                        GameLogo.Image = VarsCfg.GetGameBanner(2)
                    Case "3"
                        SelectGameop(VarsCfg.TitGame3)
                        GameLogo.Image = VarsCfg.GetGameBanner(3)
                        ChkQueen.Visible = True
                    Case "4"
                        SelectGameop(VarsCfg.TitGame4)
                        GameLogo.Image = VarsCfg.GetGameBanner(4)
                    Case Else
                        SelectGameop("Custom")
                        GameLogo.Image = ImageContainer.iconCus.Image
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Selects the SetGame item equal to strGame ignoring case, or the last one if several match.
    ''' With no match the selection is unchanged. A change raises SetGame_SelectedIndexChanged,
    ''' which refills the addon and sound lists.
    ''' </summary>
    Sub SelectGameop(ByVal strGame)

        Dim h As Integer
        For h = 0 To SetGame.Items.Count - 1
            If StrConv(SetGame.Items.Item(h), vbLowerCase) = StrConv(strGame, vbLowerCase) Then
                SetGame.SelectedIndex = h
            End If
        Next h
    End Sub
    ''' <summary>
    ''' Enters edit mode: the profile list is locked so the selection cannot change while the groups
    ''' holding the profile's settings are editable.
    ''' </summary>
    Sub GoEditProfile(ByVal strIndex As Object)

        GrpProfiles.Enabled = False
        GrpData.Enabled = True
        GrpParam.Enabled = True
        GrpGame.Enabled = True
        GrpAddons.Enabled = True
        GrpSound.Enabled = True
        ButCancel.Enabled = True
        ButSaveAddons.Enabled = True

    End Sub
    ''' <summary>
    ''' Leaves edit mode and reselects strIndex. Setting -1 first makes the next assignment a real
    ''' change even for the same index, so SelectedIndexChanged runs SelProfilesAction and reloads
    ''' the file, dropping unsaved edits. With strIndex -1 the list stays unselected.
    ''' </summary>
    Sub GoUnEditProfile(ByVal strIndex As Object)

        GrpProfiles.Enabled = True
        GrpData.Enabled = False
        GrpParam.Enabled = False
        GrpGame.Enabled = False
        GrpAddons.Enabled = False
        GrpSound.Enabled = False
        ButCancel.Enabled = False
        ButSaveAddons.Enabled = False
        JoinServerOption.SelectedIndex = -1
        ListProfiles.SelectedIndex = -1
        ListProfiles.SelectedIndex = strIndex
    End Sub
    Private Sub ButEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButEdit.Click
        If ListProfiles.SelectedIndices.Count > 0 Then
            GoEditProfile(ListProfiles.SelectedIndex)
        End If
    End Sub
    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        ' Cancel discards edits by reloading the current profile through GoUnEditProfile.
        GoUnEditProfile(ListProfiles.SelectedIndex)

    End Sub
    ''' <summary>
    ''' Saves the edited profile: when the name box differs, the file is renamed first, then the
    ''' controls are written over the file under the new name.
    ''' </summary>
    Private Sub ButSaveAddons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSaveAddons.Click
        Dim x As String

        x = ListProfiles.Items.Item(ListProfiles.SelectedIndex)
        ' ProfileRenamed tells WriteChanges that the list entry must be re-placed. The comparison
        ' ignores case, so a change only in letter case skips the rename and the file keeps its
        ' old casing.
        ProfileRenamed = 0
        If LCase(x) <> LCase(ProfName.Text) Then

            ProfileRenamed = 1
            Try
                My.Computer.FileSystem.RenameFile(ApplicationPath & "\Profiles\" & x & ".cfg", ProfName.Text & ".cfg")
            Catch ex As Exception
                MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                ' A failed rename stops here, so nothing is written and edit mode stays on.
                Exit Sub
            End Try
        End If

        WriteChanges(ProfName.Text)


    End Sub
    ''' <summary>
    ''' Overwrites the profile file with a header and one section per group of settings, then
    ''' updates the list entry and leaves edit mode.
    ''' </summary>
    Sub WriteChanges(ByVal strFileName)
        Dim q As String
        Dim sw As StreamWriter

        Dim w As Integer
        Dim j As Integer
        Dim i As Integer
        Try
            q = ApplicationPath & "\Profiles\" & strFileName & ".cfg"

            ' StreamWriter creates the file or replaces its contents.
            sw = New StreamWriter(q)

            sw.WriteLine("Dog of War - Armed Assault Launchpad")
            sw.WriteLine("- By Quariza www.author-site.example")
            sw.WriteLine("")


            sw.WriteLine("[profile params]")

            If ChkIntro.Checked = True Then
                sw.WriteLine("SkipIntro=1")
            Else
                sw.WriteLine("SkipIntro=0")
            End If

            If ChkWindow.Checked = True Then
                sw.WriteLine("WindowMode=1")
            Else
                sw.WriteLine("WindowMode=0")
            End If

            If Chkworld.Checked = True Then
                sw.WriteLine("EmptyWorld=1")
            Else
                sw.WriteLine("EmptyWorld=0")
            End If
            If ChkQueen.Checked = True Then
                sw.WriteLine("QueenGambit=1")
            Else
                sw.WriteLine("QueenGambit=0")
            End If
            sw.WriteLine("")

            sw.WriteLine("[profile custom params]")
            If CustomParam.Items.Count > 0 Then
                For w = 1 To CustomParam.Items.Count
                    sw.WriteLine("CustomParam=" & CustomParam.Items.Item(w - 1))
                Next w
            End If

            ' Index 0 is "-None", so only a chosen server is written.
            If JoinServerOption.SelectedIndex > 0 Then
                sw.WriteLine("Server=" & JoinServerOption.Items.Item(JoinServerOption.SelectedIndex))
            End If
            sw.WriteLine("")

            sw.WriteLine("[profile custom game]")
            ' Custom is saved as GameID=0. A listed game is saved as its number 1 to 4 by matching
            ' the selected title ignoring case, or as 0 when none matches. CustomGame is written
            ' in both cases when its box is not empty.
            If LCase(SetGame.SelectedItem) = "custom" Then

                sw.WriteLine("GameID=0")
                If CustomGame.Text <> "" Then
                    sw.WriteLine("CustomGame=" & CustomGame.Text)
                End If
            Else
                Select Case LCase(SetGame.SelectedItem)
                    Case LCase(VarsCfg.TitGame1)
                        TempGame = 1
                    Case LCase(VarsCfg.TitGame2)
                        TempGame = 2
                    Case LCase(VarsCfg.TitGame3)
                        TempGame = 3
                    Case LCase(VarsCfg.TitGame4)
                        TempGame = 4
                    Case Else
                        TempGame = 0
                End Select
                sw.WriteLine("GameID=" & TempGame)
                If CustomGame.Text <> "" Then
                    sw.WriteLine("CustomGame=" & CustomGame.Text)
                End If
            End If
            sw.WriteLine("")

            ' Because these sections come after the game section, reading applies them only after
            ' the lists have been refilled for the saved game.
            sw.WriteLine("[profile addons]")
            If AddonRdy.SelectedIndices.Count > 0 Then
                For j = 1 To AddonRdy.SelectedIndices.Count
                    sw.WriteLine("Addon=" & AddonRdy.Items(AddonRdy.SelectedIndices(j - 1)).ToString)
                Next j
            End If
            sw.WriteLine("")

            sw.WriteLine("[profile sound mods]")
            If SoundRdy.SelectedIndices.Count > 0 Then
                sw.WriteLine("SoundMOD=" & SoundRdy.Items(SoundRdy.SelectedIndex).ToString)
            End If
            sw.WriteLine("")

            sw.Close()
        Catch ex As Exception
            ' On any write error the method returns before the list update, so edit mode stays on.
            MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        'Fatto il file cfg

        i = ListProfiles.SelectedIndex
        ' After a rename, the old entry is replaced by the new name, and its position is found by
        ' a case-insensitive search; i stays -1 if it is not found. Without a rename the current
        ' index is reused.
        If ProfileRenamed <> 0 Then
            ListProfiles.Items.Remove(ListProfiles.Items.Item(i))
            ListProfiles.Items.Add(strFileName)
            i = -1
            For w = 1 To ListProfiles.Items.Count
                If LCase(ListProfiles.Items.Item(w - 1)) = LCase(strFileName) Then i = w - 1
            Next w
        End If

        ' Reselecting through GoUnEditProfile reloads the file just written into the controls.
        GoUnEditProfile(i)
    End Sub
    ''' <summary>
    ''' Empty text and "-" alone are refused as custom parameters, the same check that ButAdd_Click
    ''' uses.
    ''' </summary>
    Private Sub AddCustomLine_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCustomLine.TextChanged
        If AddCustomLine.Text <> "" And AddCustomLine.Text <> "-" Then
            ButAdd.Enabled = True
        Else
            ButAdd.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Adds the typed parameter and clears the box. Clearing raises TextChanged, which keeps Add
    ''' disabled.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        If AddCustomLine.Text <> "" And AddCustomLine.Text <> "-" Then
            CustomParam.Items.Add(AddCustomLine.Text)
            ButAdd.Enabled = False
            AddCustomLine.Text = ""
        End If
    End Sub
    Private Sub ButRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRemove.Click
        If CustomParam.SelectedIndices.Count > 0 Then
            CustomParam.Items.RemoveAt(CustomParam.SelectedIndex)
        End If
    End Sub
    Private Sub CustomParam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomParam.SelectedIndexChanged
        If CustomParam.SelectedIndices.Count > 0 Then
            ButRemove.Enabled = True
            ButParamEdit.Enabled = True
        Else
            ButRemove.Enabled = False
            ButParamEdit.Enabled = False
        End If
        If CustomParam.SelectedIndices.Count > 0 Then

            ButRemove.Enabled = True
        Else
            ButRemove.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick the custom game executable. The dialog starts in the current custom path
    ''' if one is set, otherwise in cfgGamePath, and only an OK result replaces the text.
    ''' </summary>
    Private Sub ButCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCut.Click
        If CustomGame.Text <> "" Then
            OpenFileDialog1.InitialDirectory = CustomGame.Text
        Else
            OpenFileDialog1.InitialDirectory = VarsCfg.cfgGamePath
        End If
        OpenFileDialog1.Title = ProfileArmaCustomPathDialog
        OpenFileDialog1.Filter = "Exe files (*.exe)|*.exe|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = "*.*"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            CustomGame.Text = OpenFileDialog1.FileName
        End If
    End Sub
    ''' <summary>
    ''' Picks the first unused name among "New Profile", "New Profile(1)", "New Profile(2)" and so
    ''' on, comparing ignoring case, with at most 10000 tries. For example, with "New Profile" and
    ''' "new profile(1)" listed, counts 0 and 1 are rejected and "New Profile(2)" is chosen.
    ''' </summary>
    Private Sub ButNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButNew.Click
        Dim CustomCount As Integer
        Dim NewProf As Boolean = False
        Dim FreeName As String = ""
        Dim i, j As Integer


        ' CustomCount starts at the Integer default of 0. If NewProf is still False when the loop
        ' ends, every name tried was taken.
        Do Until NewProf = True Or CustomCount >= 10000
            NewProf = True
            If CustomCount = 0 Then
                FreeName = "New Profile"
            Else
                FreeName = "New Profile" & "(" & CustomCount & ")"
            End If
            For i = 1 To ListProfiles.Items.Count
                If LCase(ListProfiles.Items.Item(i - 1)) = LCase(FreeName) Then
                    NewProf = False
                    Exit For
                End If
            Next i
            CustomCount = CustomCount + 1
        Loop
        If NewProf = False Then
            MsgBox(ProfilesFreeName, MsgBoxStyle.Exclamation)
        Else
            ListProfiles.Items.Add(FreeName)
            WriteBankProfile(FreeName)
            ' Selecting the new entry loads it through SelProfilesAction before edit mode starts.
            For j = 1 To ListProfiles.Items.Count
                If LCase(ListProfiles.Items.Item(j - 1)) = LCase(FreeName) Then
                    ListProfiles.SelectedIndex = j - 1
                End If
            Next j
            If ListProfiles.SelectedIndices.Count > 0 Then
                GoEditProfile(ListProfiles.SelectedIndex)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected profile file under the first free name of the form "name - Copy", then
    ''' "name - Copy(1)" and so on, using the same search as ButNew_Click. The copy is added to the
    ''' list but not selected.
    ''' </summary>
    Private Sub ButCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCopy.Click
        Dim CustomCount As Integer
        Dim NewProf As Boolean = False
        Dim FreeName As String = ""
        Dim i As Integer
        Dim entryName As String

        If ListProfiles.SelectedIndices.Count < 1 Then Exit Sub
        CustomCount = 0
        entryName = CStr(ListProfiles.Items.Item(ListProfiles.SelectedIndex))
        Do Until NewProf = True Or CustomCount >= 10000
            NewProf = True
            If CustomCount = 0 Then
                FreeName = entryName & " - Copy"
            Else
                FreeName = entryName & " - Copy" & "(" & CustomCount & ")"
            End If
            For i = 1 To ListProfiles.Items.Count
                If LCase(ListProfiles.Items.Item(i - 1)) = LCase(FreeName) Then
                    NewProf = False
                    Exit For
                End If
            Next i
            CustomCount = CustomCount + 1
        Loop
        If NewProf = False Then
            MsgBox(ProfilesFreeNewN.Replace("%1%", entryName), MsgBoxStyle.Exclamation)
        Else

            Try
                ' The file is copied before the entry is added, so a failing copy leaves the list
                ' unchanged.
                My.Computer.FileSystem.CopyFile(VarsCfg.ApplicationPath & "\Profiles\" & entryName & ".cfg", VarsCfg.ApplicationPath & "\Profiles\" & FreeName & ".cfg", UIOption.OnlyErrorDialogs, UICancelOption.DoNothing)

                ListProfiles.Items.Add(FreeName)
            Catch ex As Exception
                MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Finally
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected profile's file permanently after the system confirmation dialog, then
    ''' rebuilds the list, which clears the selection.
    ''' </summary>
    Private Sub ButDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDel.Click
        Dim i As Integer
        If ListProfiles.SelectedIndices.Count < 1 Then Exit Sub

        i = ListProfiles.SelectedIndex
        Dim q As String

        q = CStr(ListProfiles.Items.Item(i))
        Try
            Beep()
            ' With UICancelOption.DoNothing, a cancelled confirmation returns without an
            ' exception, and the list is simply rebuilt.
            My.Computer.FileSystem.DeleteFile(VarsCfg.ApplicationPath & "\Profiles\" & q & ".cfg", UIOption.AllDialogs, RecycleOption.DeletePermanently, UICancelOption.DoNothing)

            FillProfiles()

        Catch ex As Exception
            MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, Me)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' When the event reports the index already stored in OldSelected, that item is deselected, so
    ''' no sound mod is chosen; any other index is stored. For example, with OldSelected = 2, an
    ''' event reporting 2 deselects item 2, and the event raised by that deselection reports -1,
    ''' which is then stored.
    ''' </summary>
    Private Sub SoundRdy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoundRdy.SelectedIndexChanged
        If SoundRdy.SelectedIndex = OldSelected And SoundRdy.SelectedIndex >= 0 Then
            SoundRdy.SetSelected(OldSelected, False)

        Else
            OldSelected = SoundRdy.SelectedIndex
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ParamsHelp.Show()
    End Sub
    Private Sub ButParamEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButParamEdit.Click
        ParamEdit.Show(Me)
    End Sub

    ''' <summary>
    ''' Maps the chosen title to its game number for the banner and the addon and sound lists.
    ''' Listed games lock the custom path controls, and only TitGame2 shows ChkQueen. Any other
    ''' item, meaning Custom, unlocks the path controls and lists everything.
    ''' </summary>
    Private Sub SetGame_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetGame.SelectedIndexChanged
        Select Case SetGame.SelectedItem
            Case VarsCfg.TitGame4
                GameLogo.Image = VarsCfg.GetGameBanner(4)
                ButCut.Enabled = False
                CustomGame.Enabled = False
                ChkQueen.Visible = False
                FillAddonsGame(4)
            Case VarsCfg.TitGame3
                GameLogo.Image = VarsCfg.GetGameBanner(3)
                ButCut.Enabled = False
                CustomGame.Enabled = False
                ChkQueen.Visible = False
                FillAddonsGame(3)
            Case VarsCfg.TitGame2
                GameLogo.Image = VarsCfg.GetGameBanner(2)
                ButCut.Enabled = False
                CustomGame.Enabled = False
                ChkQueen.Visible = True
                FillAddonsGame(2)
            Case VarsCfg.TitGame1
                GameLogo.Image = VarsCfg.GetGameBanner(1)
                ButCut.Enabled = False
                CustomGame.Enabled = False
                ChkQueen.Visible = False
                FillAddonsGame(1)
            Case Else
                GameLogo.Image = ImageContainer.iconCus.Image
                ButCut.Enabled = True
                CustomGame.Enabled = True
                ChkQueen.Visible = False
                FillAddonsGame(0)
        End Select
    End Sub
    ''' <summary>
    ''' Fills AddonRdy and SoundRdy from the two-row tables ListOfAddons and ListOfSoundMod, where
    ''' row 0 holds a game number, row 1 holds a name, and column 0 is skipped. Game 0 takes every
    ''' column; any other number takes only the columns whose row 0 equals it.
    ''' </summary>
    Sub FillAddonsGame(ByVal StrGame As Object)
        Dim m As Integer
        Dim k As Integer

        ' A list is cleared only when its table has entries past column 0, so with an empty table
        ' the previous items stay.
        If UBound(ListOfAddons, 2) > 0 Then
            AddonRdy.Items.Clear()
            For m = 1 To UBound(ListOfAddons, 2)
                If StrGame = 0 Then
                    AddonRdy.Items.Add(ListOfAddons(1, m))
                Else
                    If ListOfAddons(0, m) = StrGame Then AddonRdy.Items.Add(ListOfAddons(1, m))
                End If

            Next m
        End If
        If UBound(ListOfSoundMod, 2) > 0 Then
            SoundRdy.Items.Clear()
            For k = 1 To UBound(ListOfSoundMod, 2)
                If StrGame = 0 Then
                    SoundRdy.Items.Add(ListOfSoundMod(1, k))
                Else
                    If ListOfSoundMod(0, k) = StrGame Then SoundRdy.Items.Add(ListOfSoundMod(1, k))
                End If

            Next k
        End If
        ' Update forces an immediate repaint of both lists.
        AddonRdy.Update()
        SoundRdy.Update()
    End Sub
End Class
