''' <summary>
''' Runs a game launcher's main window, built on settings shared through VarsCfg. On load it reads
''' DOWconfig.cfg key=value lines into VarsCfg and registers addon and sound-mod folders, each
''' tagged with a game number. It then makes sure SteamID.cfg and servers.cfg exist, loads them, and
''' lists the profile files. Selecting a profile resets the controls and passes each profile line to
''' ChkParam, which refills the addon and sound lists for the profile's game id and sets
''' VarsCfg.TempGame; the matching executable path is then checked to decide whether launching is
''' allowed. CreateCommandLine builds the launch string from the current control state, ButEngage
''' runs it and ButTest shows it. Timer1 opens and closes the server panel through the
''' FormSizeStatus states and pings every server when the panel has opened.
''' </summary>
Public Class Main

    Private Sub ButConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButConfig.Click
        ' Config is shown modeless with this form as owner, so both windows stay usable at the
        ' same time.
        Config.Show(Me)
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    'Loading of form
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DefaultGame is reset before reading, so a config file without a DefaultGame= line leaves
        ' 0 here.
        VarsCfg.cfgDefaultGame = 0

        'Button help
        ToolTip1.SetToolTip(ButTest, "Test Arma comand line as preview")
        'Load config help for steam and other
        ToolTip1.SetToolTip(Config.Button5, "Help for config Steam version")

        Dim strRow As String
        Dim strFileFolder As String
        ' strRow starts as a non-Nothing placeholder so the Do While loop is entered; ReadLine
        ' returns Nothing at end of file, and that ends every read loop in this form.
        strRow = "none"

        'Initialization of the app using the variabilies of config
        VarsCfg.InitCfg = 1

        Dim objReader As System.IO.StreamReader = Nothing
        Try
            ' A missing or unreadable DOWconfig.cfg throws here and jumps to the Catch block,
            ' which opens Config so the user can set the paths up.
            objReader = New System.IO.StreamReader(VarsCfg.ApplicationPath & "\DOWconfig.cfg")
            'Read and load all value of the config
            Do While strRow IsNot Nothing
                ' On the final pass ReadLine returns Nothing; InStr on it returns 0, so no branch
                ' matches before the loop condition ends reading.
                strRow = objReader.ReadLine()

                ' Keys are found by a case-insensitive substring test, and the first branch whose
                ' key appears anywhere in the line wins. Replace with CompareMethod.Text removes
                ' every occurrence of the key in any letter case, so "ARMAPATH=C:\g.exe" becomes
                ' "C:\g.exe".
                If InStr(LCase(strRow), "armapath=") Then
                    VarsCfg.cfgGamePath = Replace(strRow, "ArmaPath=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "arma2path=") Then
                    VarsCfg.cfgGame2Path = Replace(strRow, "Arma2Path=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "arma2steampath=") Then
                    VarsCfg.cfgGame2SteamPath = Replace(strRow, "Arma2SteamPath=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "onsteampath=") Then
                    VarsCfg.cfgOnSteamPath = Replace(strRow, "OnSteamPath=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "ofppath=") Then
                    VarsCfg.cfgOFPPath = Replace(strRow, "OfpPath=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "defaultgame=") Then
                    VarsCfg.cfgDefaultGame = Replace(strRow, "DefaultGame=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "lang=") Then
                    VarsCfg.cfgAppicationLang = Replace(strRow, "Lang=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "skin=") Then
                    VarsCfg.SetSkin = Replace(strRow, "Skin=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "armasteamid=") Then
                    VarsCfg.ArmaSteamID = Replace(strRow, "ArmaSteamID=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "forcesli=") Then
                    VarsCfg.ForceSLI = Replace(strRow, "ForceSLI=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "forcecore=") Then
                    VarsCfg.ForceCore = Replace(strRow, "ForceCore=", "", 1, -1, CompareMethod.Text)
                ElseIf InStr(LCase(strRow), "closebox=") Then
                    ' strRow is overwritten with the bare value, and since it is still not Nothing
                    ' the loop keeps reading. Only the exact text "1" turns the flag on.
                    strRow = Replace(strRow, "closebox=", "", 1, -1, CompareMethod.Text)

                    If strRow = "1" Then
                        VarsCfg.DefCloseBox = True
                    Else
                        VarsCfg.DefCloseBox = False
                    End If

                    ' The checkbox mirrors the flag; ButEngage_Click reads the checkbox, not the
                    ' flag, to decide whether to quit after launching.
                    If VarsCfg.DefCloseBox = True Then
                        CloseVelsaVik.Checked = True
                    Else
                        CloseVelsaVik.Checked = False
                    End If
                ElseIf InStr(LCase(strRow), "addonfolder=") Or InStr(LCase(strRow), "addonfolder2=") Then
                    'Load Arma2 Addon Folder
                    VarsCfg.TempGame = 2
                    strFileFolder = strRow
                    strFileFolder = Replace(strFileFolder, "AddonFolder=", "", 1, -1, CompareMethod.Text)
                    strFileFolder = Replace(strFileFolder, "AddonFolder2=", "", 1, -1, CompareMethod.Text)
                    Add_Addon(strFileFolder)
                ElseIf InStr(LCase(strRow), "addonfolder1=") Then
                    'Load OFP Addon Folder
                    VarsCfg.TempGame = 1
                    Add_Addon(Replace(strRow, "AddonFolder1=", "", 1, -1, CompareMethod.Text))
                ElseIf InStr(LCase(strRow), "addonfolder3=") Then
                    'Load ArmaS Addon Folder
                    VarsCfg.TempGame = 3
                    Add_Addon(Replace(strRow, "AddonFolder3=", "", 1, -1, CompareMethod.Text))
                ElseIf InStr(LCase(strRow), "addonfolder4=") Then
                    'Load Custom Game Addon Folder
                    VarsCfg.TempGame = 4
                    Add_Addon(Replace(strRow, "AddonFolder4=", "", 1, -1, CompareMethod.Text))
                ElseIf InStr(LCase(strRow), "modsoundfolder=") Or InStr(LCase(strRow), "modsoundfolder2=") Then
                    'Load Arma2 Sound Folder
                    VarsCfg.TempGame = 2
                    strFileFolder = strRow
                    strFileFolder = Replace(strFileFolder, "ModSoundFolder=", "", 1, -1, CompareMethod.Text)
                    strFileFolder = Replace(strFileFolder, "ModSoundFolder2=", "", 1, -1, CompareMethod.Text)
                    Add_SoundMod(strFileFolder)
                ElseIf InStr(LCase(strRow), "modsoundfolder1=") Then
                    'Load OFP Sound Folder
                    VarsCfg.TempGame = 1
                    Add_SoundMod(Replace(strRow, "ModSoundFolder1=", "", 1, -1, CompareMethod.Text))
                ElseIf InStr(LCase(strRow), "modsoundfolder3=") Then
                    'Load ArmaS Sound Folder
                    VarsCfg.TempGame = 3
                    Add_SoundMod(Replace(strRow, "ModSoundFolder3=", "", 1, -1, CompareMethod.Text))
                ElseIf InStr(LCase(strRow), "modsoundfolder4=") Then
                    'Load Custom Game Sound Folder
                    VarsCfg.TempGame = 4
                    Add_SoundMod(Replace(strRow, "ModSoundFolder4=", "", 1, -1, CompareMethod.Text))
                End If

            Loop
            ' The Finally block closes the reader as well; closing a StreamReader a second time
            ' has no further effect.
            objReader.Close()
            VarsCfg.InitCfg = 1
        Catch ex As Exception
            ' After a failure, only the game path, skin and init flag are reset. Other values read
            ' before the error keep what was loaded, and the skin falls back to "clear", which
            ' SelectSkin recognises.
            VarsCfg.cfgGamePath = ""
            VarsCfg.SetSkin = "clear"
            VarsCfg.InitCfg = 0
            Config.Show(Me)
        Finally
            If objReader IsNot Nothing Then objReader.Close()
        End Try
        'End initialization of the config

        'First initialization of language settings for main form (other form are manage in relative code)
        VarsCfg.ReadLang(VarsCfg.cfgAppicationLang)
        VarsCfg.ChangeLang("all")

        'First select of skin color
        SelectSkin()

        'First big init of addons
        VarsCfg.FillAddons()

        'First big init of Sound Mods
        VarsCfg.FillSounds()

        'Read SteamID and create a file if not exist.
        If VarsCfg.CheckExistingFile("SteamID.cfg", "") = False Then
            Try
                ' Writes a default SteamID.cfg. The header lines are ignored when the file is read
                ' back, because only lines containing "steam_id=" are collected.
                Dim strWritePath As String = VarsCfg.ApplicationPath & "\SteamID.cfg"
                Dim sWriter = New System.IO.StreamWriter(strWritePath)
                sWriter.WriteLine("Dog of War - Armed Assault Launchpad")
                sWriter.WriteLine("- By Quariza www.weltedex.com")
                sWriter.WriteLine("")
                sWriter.WriteLine("[steam applications ID for ArmA2]")
                sWriter.WriteLine("steam_id=33910") 'ArmA 2
                sWriter.WriteLine("steam_id=33900") 'ArmA 2 DEMO (for check installed game)
                sWriter.Close()
            Catch ex As Exception
                MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, vbCritical)
            Finally

            End Try
        End If

        'Read SteamID and load in ARRAY
        Try
            ' Each steam_id= line is appended at index SteamIDCounter after growing the array with
            ' ReDim Preserve. For example, two ids read with the counter at 0 give array indices 0
            ' and 1 and leave the counter at 2.
            Dim readerSteamID As New System.IO.StreamReader(VarsCfg.ApplicationPath & "\SteamID.cfg")
            strRow = "none"
            Do While strRow IsNot Nothing
                strRow = readerSteamID.ReadLine()
                If InStr(LCase(strRow), "steam_id=") Then
                    ReDim Preserve VarsCfg.SteamIDarray2(VarsCfg.SteamIDCounter)
                    VarsCfg.SteamIDarray2(VarsCfg.SteamIDCounter) = Replace(strRow, "steam_id=", "", 1, -1, CompareMethod.Text)
                    VarsCfg.SteamIDCounter = VarsCfg.SteamIDCounter + 1
                End If
            Loop
            readerSteamID.Close()
            ' Array assignment copies the reference, so SteamIDarray and SteamIDarray2 then name
            ' the same array.
            VarsCfg.SteamIDarray = VarsCfg.SteamIDarray2
        Catch ex As Exception
            MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, vbCritical)
        Finally

        End Try

        'Read SERVER and create a file if not exist.
        If VarsCfg.CheckExistingFile("servers.cfg", "") = False Then
            Try
                ' Creates servers.cfg with a header only, so the reader below always has a file to
                ' open.
                Dim strWritePath2 As String = VarsCfg.ApplicationPath & "\servers.cfg"
                Dim sWriter2 = New System.IO.StreamWriter(strWritePath2)
                sWriter2.WriteLine("Dog of War - Armed Assault Launchpad")
                sWriter2.WriteLine("- By Quariza www.weltedex.com")
                sWriter2.WriteLine("")
                sWriter2.WriteLine("[servers list]")
                sWriter2.Close()
            Catch ex As Exception
                MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, vbCritical)
            Finally

            End Try
        End If

        'Read SERVER and load in grid
        Dim readerServer As System.IO.StreamReader = Nothing
        Try
            readerServer = New System.IO.StreamReader(VarsCfg.ApplicationPath & "\servers.cfg")
            strRow = "none"
            Do While strRow IsNot Nothing
                strRow = readerServer.ReadLine()
                ' Each line containing "server=" becomes one grid row, in file order.
                If InStr(LCase(strRow), "server=") Then
                    AddServer(strRow)
                End If
            Loop
            readerServer.Close()
        Catch ex As Exception
            MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message, vbCritical)
        Finally
            If readerServer IsNot Nothing Then readerServer.Close()
        End Try

        ' The server grid starts with no selection, and JoinServer holds the "no server" text.
        ' CreateCommandLine compares against that text to leave out connect options, and
        ' ShowServerName_TextChanged uses it to disable the unselect buttons.
        ServerList.ClearSelection()
        VarsCfg.JoinServer = VarsCfg.LangShowServerName2
        ShowServerName.Text = VarsCfg.LangShowServerName & VarsCfg.JoinServer

        ' A Default profile is written when this check on the Profiles folder returns False.
        If VarsCfg.CheckExistingDir("Profiles", "Make") = False Then
            'Making default profile
            VarsCfg.WriteBankProfile("Default")
        End If

        'Initialization profiles list of choice
        FillMyProfiles()
        StripArmaPathLabel.Text = VarsCfg.langStripArmaPathLabel
        StripArmaAvailLabel.Text = VarsCfg.langStripArmaAvailLabel
    End Sub

    'Add server to grid server
    Public Sub AddServer(ByVal strLine)
        ' The new row is assumed to sit at index VarsCfg.serverscount, so that counter must always
        ' equal the number of grid rows added here.
        ServerList.Rows.Add(1)
        strLine = Replace(strLine, "server=", "", 1, -1, CompareMethod.Text)
        ' Fields may be separated by "###" or "||"; both are normalised to "||" before splitting.
        ' "server=Alpha###hostA###2302###pw" gives {"Alpha","hostA","2302","pw"}.
        strLine = Replace(strLine, "###", "||", 1, -1, CompareMethod.Text)

        Dim temp_Str() As String
        temp_Str = Split(strLine, "||")

        ' Column 0 holds the name, 1 the host, 2 the port and 5 the password. Columns 3 and 4 are
        ' left for GetPing's round-trip time and TTL. Missing trailing fields leave their cells
        ' empty.
        ServerList.Item(0, (VarsCfg.serverscount)).Value = temp_Str(0)
        If UBound(temp_Str) > 0 Then ServerList.Item(1, (VarsCfg.serverscount)).Value = temp_Str(1)

        If UBound(temp_Str) > 1 Then
            If temp_Str(2) <> "" Then
                ServerList.Item(2, (VarsCfg.serverscount)).Value = temp_Str(2)
            End If
        End If

        If UBound(temp_Str) > 2 Then
            If temp_Str(3) <> "" Then
                ServerList.Item(5, (VarsCfg.serverscount)).Value = temp_Str(3)
            Else
                ' An empty password field is stored explicitly as "", which CreateCommandLine
                ' tests before adding -password.
                ServerList.Item(5, (VarsCfg.serverscount)).Value = ""
            End If
        End If

        VarsCfg.serverscount = VarsCfg.serverscount + 1
    End Sub

    'Managing the list of personal profiles
    Public Sub FillMyProfiles()
        Dim strProfiles As String
        Dim strProfiles2 As String
        Dim strFilePath As String

        ListProfiles.Items.Clear()

        strFilePath = VarsCfg.MakeClosePath(VarsCfg.ApplicationPath) & "Profiles\*.cfg"
        ' Dir with a pattern returns the first matching file name, and each later Dir() call
        ' without arguments returns the next one; "" means no more files. "Sniper.cfg" is listed
        ' as "Sniper".
        strProfiles = Dir(strFilePath, FileAttribute.Normal)

        Do Until strProfiles = ""
            strProfiles2 = Replace(strProfiles, ".cfg", "", 1, -1, CompareMethod.Text)
            ListProfiles.Items.Add(strProfiles2)
            strProfiles = Dir()
        Loop

        ' When no profile file exists, the folder and a Default profile are created and "Default"
        ' is added, so the list is never empty before index 0 is selected.
        If ListProfiles.Items.Count = 0 Then
            VarsCfg.CheckExistingDir("Profiles", "Make")

            If VarsCfg.CheckExistingFile("Default.cfg", "") = False Then
                'Start customization profile
                VarsCfg.WriteBankProfile("Default")
            End If
            ListProfiles.Items.Add("Default")
        End If

        ListProfiles.SelectedIndex = 0
    End Sub

    'Add new addons
    Public Sub Add_Addon(ByVal strDirectory)

        'Trap error
        On Error GoTo TrapError

        ' ListOfAddons is a two-row table with one column per folder: row 0 holds the game tag and
        ' row 1 the folder. ReDim Preserve can only grow the last dimension, which is why entries
        ' are columns. With UBound 0, the first folder lands in column 1; column 0 is left
        ' unfilled and every reader loops from 1.
        ReDim Preserve VarsCfg.ListOfAddons(1, UBound(VarsCfg.ListOfAddons, 2) + 1)
        VarsCfg.ListOfAddons(1, UBound(VarsCfg.ListOfAddons, 2)) = strDirectory
        VarsCfg.ListOfAddons(0, UBound(VarsCfg.ListOfAddons, 2)) = VarsCfg.TempGame

        'Fix for array bug
        VarsCfg.CounterAddons = UBound(VarsCfg.ListOfAddons, 2)

        Exit Sub

        'Error handling
TrapError:
        Exit Sub
        'End error handling
    End Sub

    'Add new Sound Mod
    Public Sub Add_SoundMod(ByVal strSDirectory)
        ' Same column layout as Add_Addon but without an error trap. An exception here propagates
        ' into Main_Load's Catch block, which then handles it like an unreadable config file.
        ReDim Preserve VarsCfg.ListOfSoundMod(1, UBound(VarsCfg.ListOfSoundMod, 2) + 1)
        VarsCfg.ListOfSoundMod(1, UBound(VarsCfg.ListOfSoundMod, 2)) = strSDirectory
        VarsCfg.ListOfSoundMod(0, UBound(VarsCfg.ListOfSoundMod, 2)) = VarsCfg.TempGame

        'Fix for array bug
        VarsCfg.CounteSoundMods = UBound(VarsCfg.ListOfSoundMod, 2)
    End Sub

    Private Sub ButAddons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAddons.Click
        ' SelectGame, Profiles, About and ManageFav are all opened modeless with this form as
        ' owner.
        SelectGame.Show(Me)
    End Sub

    'Managing of main window
    Private Sub ButProfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButProfiles.Click
        Profiles.Show(Me)
    End Sub

    'Click on profile for select and use it
    Private Sub ListProfiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListProfiles.SelectedIndexChanged
        ' All profile-driven state is cleared first, because ChkParam only ever turns options on.
        ' ArrayAddons and ArrayParam are redimensioned without Preserve, leaving one empty element
        ' at index 0; profile addons are stored from index 1.
        ChkIntro.Checked = False
        ChkWindow.Checked = False
        Chkworld.Checked = False
        ChkQueen.Checked = False
        VarsCfg.cfgCustomPath = ""

        ReDim VarsCfg.ArrayAddons(0)
        ReDim VarsCfg.ArrayParam(0)

        Dim strRow As String
        Dim strPath As String
        Dim strPath2 As String
        Dim i As Integer

        strRow = "none"
        CustomParam.Items.Clear()
        ' CustomGame is reset to the StripCustomGame placeholder text, which CreateCommandLine and
        ' the DBE1 check treat as "no custom executable".
        CustomGame.Text = VarsCfg.StripCustomGame

        StripArmaPath.Text = VarsCfg.IsDefault
        StripArmaPath.ForeColor = StripProfile.ForeColor
        SoundRdy.SelectedIndex = -1
        ' OldSelected is reset so the first sound-mod selection is recorded rather than treated as
        ' a second click that deselects.
        VarsCfg.OldSelected = -1

        ServerList.ClearSelection()
        VarsCfg.JoinServer = VarsCfg.LangShowServerName2
        ShowServerName.Text = VarsCfg.LangShowServerName & VarsCfg.JoinServer

        ' Handles a call with nothing selected, after the display has already been reset.
        If ListProfiles.SelectedIndex < 0 Then Exit Sub

        'Read the selected profile
        Dim Profilename As String
        Profilename = ListProfiles.SelectedItem.ToString

        Dim objProfiles As System.IO.StreamReader = Nothing
        Try
            objProfiles = New System.IO.StreamReader(VarsCfg.ApplicationPath & "\Profiles\" & Profilename & ".cfg")
            ' Every key is tested independently, without ElseIf. VarsCfg.TempGame is not reset at
            ' the start of this handler, so a profile without gameid= keeps the previous game's
            ' lists. Order within the file matters: soundmod= and server= lines match against list
            ' and grid contents present at that moment, while addon= values are only collected and
            ' applied after the loop.
            Do While strRow IsNot Nothing
                strRow = objProfiles.ReadLine()

                If InStr(LCase(strRow), "skipintro=") Then
                    ChkParam("skip", strRow)
                End If

                If InStr(LCase(strRow), "windowmode=") Then
                    ChkParam("win", strRow)
                End If

                If InStr(LCase(strRow), "emptyworld=") Then
                    ChkParam("ewor", strRow)
                End If

                If InStr(LCase(strRow), "queengambit=") Then
                    ChkParam("queen", strRow)
                End If

                If InStr(LCase(strRow), "gameid=") Then
                    ChkParam("game", strRow)
                End If

                If InStr(LCase(strRow), "addon=") Then
                    ChkParam("addon", strRow)
                End If

                If InStr(LCase(strRow), "soundmod=") Then
                    ChkParam("sound", strRow)
                End If

                If InStr(LCase(strRow), "customparam=") Then
                    ChkParam("cuspara", strRow)
                End If

                If InStr(LCase(strRow), "customgame=") Then
                    ChkParam("cusgame", strRow)
                End If

                If InStr(LCase(strRow), "server=") Then
                    ChkParam("server", strRow)
                End If
            Loop

            objProfiles.Close()


            ' Each addon item is deselected, then reselected if any collected profile addon (index
            ' 1 upward) matches it ignoring case. ArrayAddons {"", "@cba"} selects an item shown
            ' as "@CBA".
            For i = 1 To AddonRdy.Items.Count
                AddonRdy.SetSelected((i - 1), False)
                For ix = 1 To UBound(VarsCfg.ArrayAddons)
                    If LCase(VarsCfg.ArrayAddons(ix)) = LCase(AddonRdy.Items(i - 1)) Then
                        AddonRdy.SetSelected((i - 1), True)
                    End If
                Next ix
            Next i

            ' The profile name in the status strip is updated only when the whole file was read
            ' without error.
            StripProfile.Text = Profilename

        Catch ex As Exception
            MsgBox(VarsCfg.MainReadProfile & vbCrLf & vbCrLf & ex.Message, vbCritical)
        Finally
            If objProfiles IsNot Nothing Then objProfiles.Close()
        End Try

        strPath = ""
        strPath2 = ""

        CustomGameLabel.Visible = False
        CustomGame.Visible = False

        ' TempGame was set by ChkParam's gameid handling. The string cases match numeric tags by
        ' conversion, so tag 4 selects Case "4". Any other value, including 0, is treated as a
        ' custom game that uses cfgCustomPath.
        Select Case VarsCfg.TempGame
            Case "4"
                ' Dir returns the file name when the configured path names an existing file, and
                ' "" otherwise.
                strPath = Dir(VarsCfg.cfgGame2Path, FileAttribute.Normal)
                StripArmaPath.Text = VarsCfg.TitGame4
                StripArmaPath.ForeColor = StripProfile.ForeColor
                GameLogo.Image = Config.IconARMAII.Image
            Case "3"
                strPath = Dir(VarsCfg.cfgGame2SteamPath, FileAttribute.Normal)
                StripArmaPath.Text = VarsCfg.TitGame3
                StripArmaPath.ForeColor = StripProfile.ForeColor
                GameLogo.Image = Config.IconARMAIIsteam.Image
                'Check if the game on steam is Arma or Arma2
                If strPath <> "" Then
                    ' Game 3 also needs the file named by cfgOnSteamPath inside the
                    ' cfgGame2SteamPath folder; without it the game counts as not available.
                    If Dir(VarsCfg.MakeClosePath(VarsCfg.cfgGame2SteamPath) & VarsCfg.cfgOnSteamPath, FileAttribute.Normal) = "" Then
                        strPath = ""
                    End If
                End If
            Case "2"
                strPath = Dir(VarsCfg.cfgGamePath, FileAttribute.Normal)
                StripArmaPath.Text = VarsCfg.TitGame2
                StripArmaPath.ForeColor = StripProfile.ForeColor
                GameLogo.Image = Config.IconARMA.Image
            Case "1"
                strPath = Dir(VarsCfg.cfgOFPPath, FileAttribute.Normal)
                StripArmaPath.Text = VarsCfg.TitGame1
                StripArmaPath.ForeColor = StripProfile.ForeColor
                GameLogo.Image = Config.IconOFP.Image
            Case Else
                strPath = Dir(VarsCfg.cfgCustomPath, FileAttribute.Normal)
                StripArmaPath.Text = VarsCfg.IsCustom
                StripArmaPath.ForeColor = VarsCfg.WarningColor
                GameLogo.Image = ImageContainer.iconCus.Image

                CustomGameLabel.Visible = True
                CustomGame.Visible = True
                CustomGame.Text = VarsCfg.cfgCustomPath
        End Select

        'If missing the correct EXE don't use the path finded
        If LCase(Strings.Right(strPath, 3)) <> "exe" Then strPath = ""

        'Enable ARMA EXE selected
        If strPath <> "" And LCase(Strings.Right(strPath, 3)) = "exe" Then
            ' ButEngage is enabled only when an executable was found; ButTest adds its warning
            ' when this button is disabled.
            ButEngage.Enabled = True
            ButEngage.Text = VarsCfg.LangButEngage
        Else
            ButEngage.Enabled = False
            ButEngage.Text = VarsCfg.LangButNOTEngage
        End If

        If strPath <> "" And LCase(Strings.Right(strPath, 3)) = "exe" Then
            If strPath2 = "????" Then
                StripArmaAvailable.Text = strPath2
                StripArmaAvailable.ForeColor = VarsCfg.WarningColor
            Else
                StripArmaAvailable.Text = VarsCfg.IsYesVal
                StripArmaAvailable.ForeColor = StripProfile.ForeColor
            End If
        Else
            StripArmaAvailable.Text = VarsCfg.IsNotVal
            StripArmaAvailable.ForeColor = VarsCfg.WarningColor
            ButEngage.Enabled = False
            ButEngage.Text = VarsCfg.LangButNOTEngage
        End If

        ChkQueen.Enabled = True


        ' The DBE1 folder is looked for under the custom game path when CustomGame is empty or
        ' differs from the placeholder, and otherwise under cfgGamePath.
        If CustomGame.Text = "" Or LCase(CustomGame.Text) <> LCase(VarsCfg.StripCustomGame) Then
            strPath = Dir(VarsCfg.MakeClosePath(CustomGame.Text) & "DBE1\", vbDirectory)
            strPath2 = "????"
        Else
            strPath = Dir(VarsCfg.MakeClosePath(VarsCfg.cfgGamePath) & "DBE1\", vbDirectory)
        End If

        ' ChkQueen stays enabled only if that DBE1 directory exists. CreateCommandLine adds
        ' ";DBE1" only when the box is both checked and enabled.
        If strPath <> "" Then
            ChkQueen.Enabled = True
            If strPath2 = "????" Then
                'NOP
            End If
        Else
            ChkQueen.Enabled = False
        End If

    End Sub

    'Select all items from profile file
    Public Sub ChkParam(ByVal strParam, ByVal StrValue)
        ' strParam selects which key prefix to strip from the raw profile line, again
        ' case-insensitively. Checkboxes are only set, never cleared, here.
        Select Case strParam
            Case "skip"
                StrValue = Replace(StrValue, "SkipIntro=", "", 1, -1, CompareMethod.Text)
                If StrValue = "1" Then
                    ChkIntro.Checked = True
                End If
            Case "win"
                StrValue = Replace(StrValue, "WindowMode=", "", 1, -1, CompareMethod.Text)
                If StrValue = "1" Then
                    ChkWindow.Checked = True
                End If
            Case "ewor"
                StrValue = Replace(StrValue, "EmptyWorld=", "", 1, -1, CompareMethod.Text)
                If StrValue = "1" Then
                    Chkworld.Checked = True
                End If
            Case "queen"
                StrValue = Replace(StrValue, "QueenGambit=", "", 1, -1, CompareMethod.Text)
                If StrValue = "1" Then
                    ChkQueen.Checked = True
                End If

            Case "addon"
                StrValue = Replace(StrValue, "Addon=", "", 1, -1, CompareMethod.Text)
                ' Appends the value after the last element, so profile addons start at index 1
                ' after the caller's reset.
                ReDim Preserve VarsCfg.ArrayAddons(UBound(VarsCfg.ArrayAddons) + 1)
                VarsCfg.ArrayAddons(UBound(VarsCfg.ArrayAddons)) = StrValue

            Case "sound"
                StrValue = Replace(StrValue, "SoundMod=", "", 1, -1, CompareMethod.Text)
                Dim i As Integer
                ' The last matching sound item wins. Setting SelectedIndex raises
                ' SoundRdy_SelectedIndexChanged, which records it in OldSelected.
                For i = 1 To SoundRdy.Items.Count
                    If LCase(SoundRdy.Items(i - 1)) = LCase(StrValue) Then
                        SoundRdy.SelectedIndex = (i - 1)
                    End If
                Next i

            Case "cuspara"
                StrValue = Replace(StrValue, "CustomParam=", "", 1, -1, CompareMethod.Text)
                ' Each stored custom parameter is added and selected; CreateCommandLine emits only
                ' selected items.
                CustomParam.Items.Add(StrValue)
                CustomParam.SetSelected(CustomParam.Items.Count - 1, True)

            Case "cusgame"
                StrValue = Replace(StrValue, "CustomGame=", "", 1, -1, CompareMethod.Text)
                CustomGame.Text = StrValue
                ' cfgCustomPath is read by the caller's Case Else when the game id is not 1 to 4.
                VarsCfg.cfgCustomPath = StrValue

            ' The saved name is matched against the Server column ignoring case; the first
            ' matching row becomes the current row, the one CreateCommandLine reads.
            Case "server"
                StrValue = Replace(StrValue, "server=", "", 1, -1, CompareMethod.Text)

                Dim i As Integer
                For i = 0 To (ServerList.Rows.Count - 1)
                    If LCase(ServerList.Item(0, i).Value) = LCase(StrValue) Then
                        ' Moving CurrentCell also raises ServerList_SelectionChanged, which sets
                        ' JoinServer to the same name.
                        ServerList.CurrentCell = ServerList.Item(0, i)
                        VarsCfg.JoinServer = ServerList.Item(0, i).Value
                        ShowServerName.Text = VarsCfg.LangShowServerName & VarsCfg.JoinServer
                        Exit For
                    End If
                Next i

            Case "game"

                ' The prefix is removed case-insensitively, so "GameID=3" gives "3".
                StrValue = Replace(StrValue, "gameid=", "", 1, -1, CompareMethod.Text)
                ' ChkQueen is hidden for every game id except 2.
                ChkQueen.Visible = False

                ' Ids 1 to 4 list only the table columns whose row-0 tag equals the id. Any other
                ' id lists every registered addon and sound mod. A value that Int cannot convert
                ' throws into the caller's Catch block, which reports a profile read error.
                Select Case StrValue
                    Case "1" 'OFP game
                        ButEngage.Image = ImageContainer.EngOFP.Image
                        AddonRdy.Items.Clear()
                        SoundRdy.Items.Clear()

                        For i = 1 To (UBound(VarsCfg.ListOfAddons, 2))
                            If VarsCfg.ListOfAddons(0, i) = Int(StrValue) Then
                                AddonRdy.Items.Add(VarsCfg.ListOfAddons(1, i))
                            End If
                        Next i

                        For i = 1 To (UBound(VarsCfg.ListOfSoundMod, 2))
                            If VarsCfg.ListOfSoundMod(0, i) = Int(StrValue) Then
                                SoundRdy.Items.Add(VarsCfg.ListOfSoundMod(1, i))
                            End If
                        Next i

                        ' TempGame is set after the lists are filled; the caller reads it after
                        ' the file loop to choose the executable path.
                        VarsCfg.TempGame = Int(StrValue)

                    Case "2" 'Arma 1
                        ChkQueen.Visible = True
                        ButEngage.Image = ImageContainer.EngArma.Image
                        AddonRdy.Items.Clear()
                        SoundRdy.Items.Clear()

                        For i = 1 To (UBound(VarsCfg.ListOfAddons, 2))
                            If VarsCfg.ListOfAddons(0, i) = Int(StrValue) Then
                                AddonRdy.Items.Add(VarsCfg.ListOfAddons(1, i))
                            End If
                        Next i

                        For i = 1 To (UBound(VarsCfg.ListOfSoundMod, 2))
                            If VarsCfg.ListOfSoundMod(0, i) = Int(StrValue) Then
                                SoundRdy.Items.Add(VarsCfg.ListOfSoundMod(1, i))
                            End If
                        Next i

                        VarsCfg.TempGame = Int(StrValue)

                    Case "3" 'Arma 2 Steam
                        ButEngage.Image = ImageContainer.EngArmaS.Image
                        AddonRdy.Items.Clear()
                        SoundRdy.Items.Clear()

                        For i = 1 To (UBound(VarsCfg.ListOfAddons, 2))
                            If VarsCfg.ListOfAddons(0, i) = Int(StrValue) Then
                                AddonRdy.Items.Add(VarsCfg.ListOfAddons(1, i))
                            End If
                        Next i

                        For i = 1 To (UBound(VarsCfg.ListOfSoundMod, 2))
                            If VarsCfg.ListOfSoundMod(0, i) = Int(StrValue) Then
                                SoundRdy.Items.Add(VarsCfg.ListOfSoundMod(1, i))
                            End If
                        Next i

                        VarsCfg.TempGame = Int(StrValue)

                    Case "4" 'Arma 2
                        ButEngage.Image = ImageContainer.EngArma2.Image
                        AddonRdy.Items.Clear()
                        SoundRdy.Items.Clear()

                        For i = 1 To (UBound(VarsCfg.ListOfAddons, 2))
                            If VarsCfg.ListOfAddons(0, i) = Int(StrValue) Then
                                AddonRdy.Items.Add(VarsCfg.ListOfAddons(1, i))
                            End If
                        Next i

                        For i = 1 To (UBound(VarsCfg.ListOfSoundMod, 2))
                            If VarsCfg.ListOfSoundMod(0, i) = Int(StrValue) Then
                                SoundRdy.Items.Add(VarsCfg.ListOfSoundMod(1, i))
                            End If
                        Next i

                        VarsCfg.TempGame = Int(StrValue)

                    Case Else 'Custom game
                        ButEngage.Image = ImageContainer.engCus.Image
                        AddonRdy.Items.Clear()
                        SoundRdy.Items.Clear()

                        For i = 1 To (UBound(VarsCfg.ListOfAddons, 2))
                            AddonRdy.Items.Add(VarsCfg.ListOfAddons(1, i))
                        Next i

                        For i = 1 To (UBound(VarsCfg.ListOfSoundMod, 2))
                            SoundRdy.Items.Add(VarsCfg.ListOfSoundMod(1, i))
                        Next i

                        VarsCfg.TempGame = Int(StrValue)

                End Select
        End Select
    End Sub

    Private Sub AddonRdy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddonRdy.SelectedIndexChanged
        'NOP
    End Sub

    Private Sub ButEngage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButEngage.Click
        Dim strCommand As String

        ' The same string is shown by ButTest, so the preview matches what is launched.
        strCommand = CreateCommandLine()

        Try
            ' Shell starts the command line as given. When the close option is checked, End stops
            ' the whole application straight after the launch.
            Shell(strCommand, AppWinStyle.NormalFocus)

            If CloseVelsaVik.Checked = True Then
                End
            End If
        Catch ex As Exception
            MsgBox("Error!" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & "Run Dogs of War launcher config for check the correct setup", vbCritical)
        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Returns executable, switches and the -mod list as one string; every switch part begins with
    ''' a space, so they join directly after the executable.
    ''' </summary>
    Public Function CreateCommandLine()
        Dim strExeFile As String
        Dim strCommand As String
        Dim strAddon As String
        Dim i As Integer

        strExeFile = ""
        strCommand = ""
        strAddon = ""

        'Set path default and general
        If VarsCfg.TempGame = 0 And CustomGame.Text <> "" And LCase(CustomGame.Text) <> LCase(VarsCfg.StripCustomGame) Then
            strExeFile = CustomGame.Text
        Else
            If VarsCfg.TempGame <> 0 Then
                Select Case VarsCfg.TempGame
                    Case "4" 'Arma2
                        strExeFile = VarsCfg.cfgGame2Path
                    Case "3" 'Arma2 Steam
                        ' For game 3 the configured path is run with -applaunch and
                        ' VarsCfg.ArmaSteamID as its arguments.
                        strExeFile = VarsCfg.cfgGame2SteamPath & " -applaunch " & VarsCfg.ArmaSteamID
                        ' ForceSLI 1 adds " -winxp". ForceCore 1 adds " -cpuCount=2", and any
                        ' other non-zero value adds " -cpuCount=4". For example, ForceSLI 1 with
                        ' ForceCore 2 gives " -winxp -cpuCount=4".
                        If VarsCfg.ForceSLI = 1 Then
                            strCommand = strCommand & " -winxp"
                        End If
                        If VarsCfg.ForceCore <> 0 Then
                            strCommand = strCommand & " -cpuCount="
                            If VarsCfg.ForceCore = 1 Then
                                strCommand = strCommand & "2"
                            Else
                                strCommand = strCommand & "4"
                            End If
                        End If
                    Case "2" 'Arma 1
                        strExeFile = VarsCfg.cfgGamePath
                    Case "1" 'Arma OFP
                        strExeFile = VarsCfg.cfgOFPPath
                End Select
            End If
        End If

        If ChkIntro.Checked = True Then
            strCommand = strCommand & " -nosplash"
        End If

        If ChkWindow.Checked = True Then
            strCommand = strCommand & " -window"
        End If

        If Chkworld.Checked = True Then
            strCommand = strCommand & " -world=empt"
        End If

        ' Each selected custom parameter is prefixed with " -". A stored "-maxMem=2047" first
        ' becomes " --maxMem=2047", and the Replace below collapses it to " -maxMem=2047"; that
        ' Replace applies to the whole switch string.
        For i = 1 To CustomParam.SelectedItems.Count
            strCommand = strCommand & " -" & CustomParam.SelectedItems.Item(i - 1).ToString
        Next i
        strCommand = Replace(strCommand, "--", "-", 1, -1, CompareMethod.Binary)

        ' Connect options come from the grid's current row, not from a name lookup. If that row
        ' has no host, port and password are skipped too. Row {Alpha, hostA, 2302, , , pw} adds "
        ' -connect=hostA -port=2302 -password=pw".
        If VarsCfg.JoinServer <> VarsCfg.LangShowServerName2 And Trim(VarsCfg.JoinServer) <> "" And Trim(VarsCfg.JoinServer) <> " " Then
            If ServerList.Item(1, ServerList.CurrentRow.Index).Value <> "" Then
                strCommand = strCommand & " -connect=" & ServerList.Item(1, ServerList.CurrentRow.Index).Value

                If ServerList.Item(2, ServerList.CurrentRow.Index).Value <> "" Then
                    strCommand = strCommand & " -port=" & ServerList.Item(2, ServerList.CurrentRow.Index).Value
                End If

                If ServerList.Item(5, ServerList.CurrentRow.Index).Value <> "" Then
                    strCommand = strCommand & " -password=" & ServerList.Item(5, ServerList.CurrentRow.Index).Value
                End If
            End If
        End If

        ' Every mod name is added with a leading ";". Selected "@a", "@b" and sound mod "@s" give
        ' ";@a;@b;@s", which the step below turns into " -mod=@a;@b;@s". With nothing selected the
        ' string stays "" and no -mod switch is added.
        For i = 1 To AddonRdy.SelectedItems.Count
            strAddon = strAddon & ";" & AddonRdy.SelectedItems.Item(i - 1).ToString
        Next i

        If ChkQueen.Checked = True And ChkQueen.Enabled = True Then
            strAddon = strAddon & ";DBE1"
        End If

        If SoundRdy.SelectedIndex >= 0 Then
            strAddon = strAddon & ";" & SoundRdy.Items(SoundRdy.SelectedIndex)
        End If

        If InStr(strAddon, ";") = 1 Then
            strAddon = " -mod=" & Mid(strAddon, 2, Len(strAddon))
        End If

        CreateCommandLine = strExeFile & strCommand & strAddon
    End Function

    Private Sub SoundRdy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoundRdy.Click
        'NOP
    End Sub

    Private Sub SoundRdy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundRdy.SelectedIndexChanged
        ' Makes the single sound-mod selection toggleable: the same index arriving again while
        ' recorded clears the selection, and that clearing raises this event with -1, which is
        ' then recorded.
        If SoundRdy.SelectedIndex = VarsCfg.OldSelected And SoundRdy.SelectedIndex >= 0 Then
            SoundRdy.SetSelected(VarsCfg.OldSelected, False)
        Else
            VarsCfg.OldSelected = SoundRdy.SelectedIndex
        End If
    End Sub

    Private Sub ButAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAbout.Click
        About.Show(Me)
    End Sub

    Public Sub SelectSkin()

        ' The "clear" skin (any letter case) copies colours from controls on the About and Config
        ' forms and removes the background image. Every other value uses fixed colours with
        ' transparent backgrounds, with the Marpat image for "marpat" and the Woodland image for
        ' any other name.
        If LCase(VarsCfg.SetSkin) = "clear" Then
            CustomGameLabel.ForeColor = About.Label3.ForeColor
            CustomGameLabel.BackColor = About.Label3.BackColor

            CustomGame.ForeColor = About.Label3.ForeColor
            CustomGame.BackColor = About.Label3.BackColor

            GrpCusParams.ForeColor = Config.GroupBox1.ForeColor
            GrpCusParams.BackColor = Config.GroupBox1.BackColor

            GrpSelSound.ForeColor = Config.GroupBox1.ForeColor
            GrpSelSound.BackColor = Config.GroupBox1.BackColor

            GrpSelAdd.ForeColor = Config.GroupBox1.ForeColor
            GrpSelAdd.BackColor = Config.GroupBox1.BackColor

            GrpSelProf.ForeColor = Config.GroupBox1.ForeColor
            GrpSelProf.BackColor = Config.GroupBox1.BackColor

            GrpMainParams.ForeColor = Config.GroupBox1.ForeColor
            GrpMainParams.BackColor = Config.GroupBox1.BackColor

            Me.BackgroundImage = Nothing
        Else
            CustomGameLabel.ForeColor = Color.Goldenrod
            CustomGameLabel.BackColor = Color.Transparent

            CustomGame.ForeColor = Color.Gainsboro
            CustomGame.BackColor = Color.Transparent

            GrpCusParams.ForeColor = Color.Yellow
            GrpCusParams.BackColor = Color.Transparent

            GrpSelSound.ForeColor = Color.Yellow
            GrpSelSound.BackColor = Color.Transparent

            GrpSelAdd.ForeColor = Color.Yellow
            GrpSelAdd.BackColor = Color.Transparent

            GrpSelProf.ForeColor = Color.Yellow
            GrpSelProf.BackColor = Color.Transparent

            GrpMainParams.ForeColor = Color.Yellow
            GrpMainParams.BackColor = Color.Transparent

            If LCase(VarsCfg.SetSkin) = "marpat" Then
                Me.BackgroundImage = ImageContainer.Marpat.Image
            Else
                Me.BackgroundImage = ImageContainer.Woodland.Image
            End If
        End If
    End Sub

    Private Sub ButTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButTest.Click
        ' The warning is stored first so the next line can append it after the command line.
        If ButEngage.Enabled = False Then
            VarsCfg.CallHelpMSG = vbCrLf & vbCrLf & "WARNING!" & vbCrLf & "Game path not found you can't launch to the game, please check the correct path on Config screen."
        End If

        ' The help form is shown after CallHelp is set to "test", with the preview text in
        ' CallHelpMSG.
        VarsCfg.CallHelpMSG = VarsCfg.MainTestCommandLine & vbCrLf & vbCrLf & CreateCommandLine() & VarsCfg.CallHelpMSG

        VarsCfg.CallHelp = "test"
        help.Show(Me)
    End Sub

    Private Sub ButFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButFavorites.Click
        ManageFav.Show(Me)
    End Sub

    Private Sub ServerList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ServerList.CellContentClick
        'Event for select a server
        GetPing(ServerList.CurrentRow.Index)
    End Sub

    Private Sub ServerList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServerList.SelectionChanged
        'Event for select a server
        If ServerList.CurrentRow Is Nothing Then Exit Sub
        VarsCfg.JoinServer = ServerList.Item(0, ServerList.CurrentRow.Index).Value
        ShowServerName.Text = VarsCfg.LangShowServerName & VarsCfg.JoinServer
    End Sub

    'Timer for open the server list
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick advances a four-state cycle, and the height changes by 10 per tick. If
        ' FormSize(0) were 400 and FormSize(1) 455, opening would pass 410 to 450, then 460 would
        ' be clamped to 455 on the sixth growing tick. Both panel buttons only start the timer;
        ' the current state decides the direction.
        If VarsCfg.FormSizeStatus = "closed" Then
            ButShowServers.Visible = False
            ButUnsel1.Visible = False
            ShowServerName.Visible = False

            GrpSelServer.Visible = False
            ' The closed state only hides the controls and switches to opening; resizing starts on
            ' the next tick.
            VarsCfg.FormSizeStatus = "opening"
            Exit Sub
        End If

        If VarsCfg.FormSizeStatus = "opening" Then
            Me.Height = Me.Height + 10

            If Me.Height >= VarsCfg.FormSize(1) Then
                Me.Height = VarsCfg.FormSize(1)
                VarsCfg.FormSizeStatus = "opened"
                GrpSelServer.Visible = True
                Timer1.Enabled = False

                ' Once fully open, the timer stops and every listed server is pinged.
                GetPing(-1)
            End If

            Exit Sub
        End If

        If VarsCfg.FormSizeStatus = "opened" Then
            ButShowServers.Visible = False
            ButUnsel1.Visible = False
            ShowServerName.Visible = False

            GrpSelServer.Visible = False
            VarsCfg.FormSizeStatus = "closing"
            Exit Sub
        End If

        If VarsCfg.FormSizeStatus = "closing" Then
            Me.Height = Me.Height - 10

            ' Closing clamps to FormSize(0), restores the summary controls and stops the timer.
            If Me.Height <= VarsCfg.FormSize(0) Then
                Me.Height = VarsCfg.FormSize(0)
                VarsCfg.FormSizeStatus = "closed"
                GrpSelServer.Visible = False
                ButShowServers.Visible = True
                ButUnsel1.Visible = True
                ShowServerName.Visible = True

                Timer1.Enabled = False
            End If

            Exit Sub

        End If
    End Sub

    'Server ping result
    Public Sub GetPing(ByVal strMode)
        Dim strURL As String
        Dim strPing As String
        Dim Results As Object
        Dim i As Integer

        ' A mode of -1 clears columns 3 and 4 and pings every row that has a host. Any other
        ' numeric value is taken as a single row index. The port column is not used by the ping.
        If strMode = -1 Then
            For i = 1 To ServerList.Rows.Count
                ServerList.Item(3, i - 1).Value = ""
                ServerList.Item(4, i - 1).Value = ""
            Next i

            PingBar.Visible = True
            PingBar.Maximum = ServerList.Rows.Count
            ' The busy cursor, progress bar and status label stay visible until every row has been
            ' pinged.
            Me.Cursor = Cursors.AppStarting
            Label1.Text = "Check server: "
            Label1.Visible = True

            For i = 1 To ServerList.Rows.Count
                If i <= PingBar.Maximum Then
                    PingBar.Value = i
                    PingBar.Increment(1)
                End If

                ' Update calls repaint the bar, label and grid while this loop keeps the UI thread
                ' busy.
                PingBar.Update()

                Label1.Text = "Check server: " & ServerList.Item(0, i - 1).Value
                Label1.Update()

                If ServerList.Item(1, i - 1).Value <> "" Then
                    strURL = ServerList.Item(1, i - 1).Value

                    If ServerList.Item(2, i - 1).Value <> "" Then
                        'NOP
                    End If

                    strPing = PingServer(strURL)

                    ' A result without "|" is replaced so Split always yields two parts.
                    If InStr(strPing, "|") = 0 Then
                        strPing = "n/a|n/a"
                    End If

                    Results = Split(strPing, "|")

                    ' A numeric round-trip time gains " ms", so "42|54" shows "42 ms" and TTL
                    ' "54"; texts such as "n/a", "Offline" or "Net error" are shown unchanged.
                    If IsNumeric(Results(0)) = True Then
                        Results(0) = Results(0) & " ms"
                    End If

                    ServerList.Item(3, i - 1).Value = Results(0)
                    ServerList.Item(4, i - 1).Value = Results(1)

                    ServerList.Update()
                End If
            Next i

            Me.Cursor = Cursors.Default
            PingBar.Visible = False
            Label1.Visible = False
        ElseIf IsNumeric(strMode) Then
            'Call for only one entry
            If ServerList.Item(1, strMode).Value <> "" Then
                ServerList.Item(3, strMode).Value = ""
                ServerList.Item(4, strMode).Value = ""

                ServerList.Update()

                strURL = ServerList.Item(1, strMode).Value

                If ServerList.Item(2, strMode).Value <> "" Then
                    'NOP
                End If

                strPing = PingServer(strURL)

                If InStr(strPing, "|") = 0 Then
                    strPing = "n/a|n/a"
                End If

                Results = Split(strPing, "|")

                If IsNumeric(Results(0)) = True Then
                    Results(0) = Results(0) & " ms"
                End If

                ServerList.Item(3, strMode).Value = Results(0)
                ServerList.Item(4, strMode).Value = Results(1)
            End If
        End If
    End Sub

    'Sub Function for ping server Server Hostname
    Public Function PingServer(ByVal strURL)
        ' Returns "roundtrip|ttl" as text in every case. With no network available it returns "Net
        ' error|Net error"; any exception during probing gives "Offline|Offline".
        Dim ttlTimes As Integer
        Dim ttlMS As String = "n/a"
        Dim ttlTTL As String = "n/a"

        ttlTimes = 0

        If My.Computer.Network.IsAvailable = True Then
            'Check connection
            Try
                ' Up to five reachability probes with a 2900 ms timeout. The first success leads
                ' to one detailed ping and ends the loop; five failures leave "n/a|n/a".
                Do While ttlMS = "n/a" And ttlTimes < 5
                    ttlTimes = ttlTimes + 1
                    If My.Computer.Network.Ping(strURL, 2900) = True Then
                        Dim pingSender As New System.Net.NetworkInformation.Ping()
                        Dim options As New System.Net.NetworkInformation.PingOptions()

                        ' The detailed ping sends 32 ASCII bytes with DontFragment and a 900 ms
                        ' timeout, and records its round-trip milliseconds and reply TTL.
                        options.DontFragment = True
                        Dim strPing As String = "aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa"
                        Dim Buffer As Byte() = System.Text.Encoding.ASCII.GetBytes(strPing)
                        Dim Timeout As Integer = 900

                        Dim reply As System.Net.NetworkInformation.PingReply = pingSender.Send(strURL, Timeout, Buffer, options)

                        ttlMS = reply.RoundtripTime.ToString()
                        ttlTTL = reply.Options.Ttl.ToString
                        Exit Do
                    Else
                        ttlMS = "n/a"
                        ttlTTL = "n/a"
                    End If
                Loop
            Catch ex As Exception
                ttlMS = "Offline"
                ttlTTL = "Offline"
            End Try
        Else
            ttlMS = "Net error"
            ttlTTL = "Net error"
        End If

        'Return the result of ping
        Return ttlMS & "|" & ttlTTL
    End Function

    Private Sub ButShowServers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButShowServers.Click
        'Open serverlist
        Timer1.Enabled = True
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Close serverlist
        Timer1.Enabled = True
    End Sub

    Private Sub ButRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRefresh.Click
        GetPing(-1)
    End Sub

    Private Sub ButUnsel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUnsel2.Click
        'UnsetServer
        ServerList.ClearSelection()
        ' Restores the same "no server" state that Main_Load and profile selection set up.
        VarsCfg.JoinServer = VarsCfg.LangShowServerName2
        ShowServerName.Text = VarsCfg.LangShowServerName & VarsCfg.JoinServer


    End Sub

    Private Sub ButUnsel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUnsel1.Click
        'UnsetServer
        ServerList.ClearSelection()
        VarsCfg.JoinServer = VarsCfg.LangShowServerName2
        ShowServerName.Text = VarsCfg.LangShowServerName & VarsCfg.JoinServer
    End Sub

    Private Sub ShowServerName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowServerName.TextChanged
        ' The unselect buttons are disabled while the label shows only the prefix or the prefix
        ' followed by the "no server" text.
        If ShowServerName.Text = VarsCfg.LangShowServerName Or ShowServerName.Text = VarsCfg.LangShowServerName & VarsCfg.LangShowServerName2 Then
            ButUnsel1.Enabled = False
            ButUnsel2.Enabled = False
        Else
            ButUnsel1.Enabled = True
            ButUnsel2.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' PingServerForm is opened without an owner.
        PingServerForm.Show()
    End Sub
End Class
