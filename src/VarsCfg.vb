''' <summary>
''' Holds the launcher's shared state as module fields: game paths and IDs, per-game addon and
''' sound-mod tables, window state, and each interface caption with an English default. ReadLang
''' overwrites captions from a key=value lang file, and ChangeLang copies them onto the controls of
''' one chosen form, so ReadLang has to run first for a translation to show. WriteMyConfig writes
''' the path fields and the ListOfAddons and ListOfSoundMod tables to DOWconfig.cfg, and FillAddons
''' and FillSounds copy the same tables into the main form's lists. The remaining helpers write a
''' starter profile, check for or create folders and files under ApplicationPath, turn a file path
''' into its folder, and pick a banner image by game number.
''' </summary>
Module VarsCfg
#Region "Vars"
    ''' <summary>
    ''' Matches the four game IDs of TitGame1 to TitGame4.
    ''' </summary>
    Public TotalGames As Integer = 4
    ''' <summary>
    ''' WriteMyConfig stores this value as the ArmaSteamID= line. Its starting value equals the
    ''' first entry of SteamIDarray.
    ''' </summary>
    Public ArmaSteamID As Integer = 33910
    Public SteamIDarray() As Integer = New Integer() {33910, 33900}
    ''' <summary>
    ''' Declared without a size, so it is Nothing until some code assigns an array to it.
    ''' </summary>
    Public SteamIDarray2() As Integer

    Public SteamIDCounter As Integer = 0
    ''' <summary>
    ''' Relative, backslash-separated path with no drive or leading separator. It has to be joined
    ''' to a base folder before it points anywhere.
    ''' </summary>
    Public SteamPath As String = "steamapps\common\arma 2\arma2.exe"
    Public CallHelp As String = ""
    Public CallHelpMSG As String = ""

    ''' <summary>
    ''' These are integers, not Booleans. WriteMyConfig writes their numeric value as written, so
    ''' the defaults give ForceSLI=0 and ForceCore=0 in the config file.
    ''' </summary>
    Public ForceCore As Integer = 0
    Public ForceSLI As Integer = 0

    ''' <summary>
    ''' Evaluated once, when the module is first initialized. Every file or folder path this module
    ''' opens or checks is built from it plus a backslash: the langs folder, DOWconfig.cfg, the
    ''' Profiles folder, and the names given to CheckExistingDir and CheckExistingFile.
    ''' </summary>
    Public ApplicationPath As String = My.Application.Info.DirectoryPath 'get and set application path
    ''' <summary>
    ''' WriteMyConfig writes cfgGame2Path, cfgGame2SteamPath, cfgOnSteamPath, cfgGamePath,
    ''' cfgOFPPath, cfgDefaultGame and cfgAppicationLang under the keys Arma2Path, Arma2SteamPath,
    ''' OnSteamPath, ArmaPath, OfpPath, DefaultGame and Lang. A field that is still Nothing is
    ''' concatenated as an empty string, which gives a line such as "ArmaPath=".
    ''' </summary>
    Public cfgGame2Path As String 'App path in config file
    Public cfgGame2SteamPath As String 'App steam copy path in config file 
    Public cfgOnSteamPath As String 'cpp app path in config file
    Public LocalcfgOnSteamPath As String 'cpp app path local made?
    Public cfgGamePath As String
    Public cfgOFPPath As String
    Public cfgCustomPath As String
    ''' <summary>
    ''' Besides the DefaultGame= line of the config, WriteBankProfile copies this value into each
    ''' new profile as GameID=.
    ''' </summary>
    Public cfgDefaultGame As String 'Default game id
    Public cfgAppicationLang As String 'Language

    ''' <summary>
    ''' WriteMyConfig saves this as the Skin= line.
    ''' </summary>
    Public SetSkin As String
    Public OpenedWindows As String

    Public InitCfg As Integer = 1
    Public TimerValue As Integer = 0

    ''' <summary>
    ''' Declared without As, so each of these is an Object array holding only index 0. Adding
    ''' entries needs a ReDim.
    ''' </summary>
    Public ArrayAddons(0) 'Favorites Array
    Public ArrayParam(0) 'Params Array

    Public ProfileRenamed As Integer = 0

    Public OldSelected As Integer = -1
    Public WarningColor As Color = Color.DarkRed

    Public TempLang As String
    Public TempSkin As String

    ''' <summary>
    ''' Setting either flag to True makes FillAddons or FillSounds rebuild its list. Each routine
    ''' clears its own flag before it refills, so one request causes one rebuild.
    ''' </summary>
    Public ReFillAddons As Boolean = False
    Public ReFillSounds As Boolean = False

    ''' <summary>
    ''' A String array filled from integer literals. Implicit conversion stores the strings "550"
    ''' and "710", so code that sizes a form from it must convert them back to numbers.
    ''' </summary>
    Public FormSize() As String = New String() {550, 710} 'Form default size and form status for change size.
    Public FormSizeStatus As String = "closed"
    Public FavEditMode As String = ""

    Public LoadingConfig As Boolean = False
    ''' <summary>
    ''' WriteMyConfig saves True as Closebox=1 and anything else as Closebox=0.
    ''' </summary>
    Public DefCloseBox As Boolean = True

    Public TitGame1 As String = "Operation Flashpoint"
    Public TitGame2 As String = "Armed Assault"
    Public TitGame3 As String = "ARMA II Steam Version"
    Public TitGame4 As String = "ARMA II"

    Public TempGame As Integer = 0

    ''' <summary>
    ''' Object array with bounds (0, 1): one row at index 0, with slot 0 for the server id and slot
    ''' 1 for its name. ReDim Preserve can resize only the last dimension, so adding rows to the
    ''' first dimension with ReDim drops the existing contents.
    ''' </summary>
    Public ServersArray(0, 1) 'Server array with: 0-id server seted in config file  1-Name of server seted in config file
    Public serverscount As Integer = 0
    ''' <summary>
    ''' Two rows by N columns. Row 0 holds the game number (1 to TotalGames) and row 1 the folder
    ''' name, one column per entry. Column 0 exists from the start, but WriteMyConfig and FillAddons
    ''' begin at column 1, so real entries go in columns 1 and up. To append one, ReDim Preserve the
    ''' second dimension, which is the only one Preserve can change.
    ''' </summary>
    Public ListOfAddons(1, 0) 'ListOfAddonsSeted in config file(by id)
    Public CounterAddons As Integer = 0
    ''' <summary>
    ''' Same two-row layout as ListOfAddons, with the game number in row 0 and the folder in row 1.
    ''' WriteMyConfig's [sound mods] section and FillSounds read it, both from column 1 onward.
    ''' </summary>
    Public ListOfSoundMod(1, 0)  'ListOfSoundModsSeted in config file
    Public CounteSoundMods As Integer = 0

    Public ArrayArmaDefDirs() As String = New String() {"AddOns", "BattlEye", "Campaigns", "DBE1", "Dta", "Keys", "Missions", "MPMissions", "MPTemplates", "Templates"}

    Public ShowOp As Boolean = True 'debug Hide options switch

    Public manualFolderadd As String
#End Region
    'Lang Vars
#Region "Langs"
    ''' <summary>
    ''' Each caption below keeps its English default until ReadLang finds a key with the same name,
    ''' in any letter case, in the chosen lang file. ChangeLang then copies the values onto the
    ''' controls of the matching form.
    ''' </summary>
    Public ParamBoxText As String = "Arma parameters"
    Public ProfilesBoxText As String = "Profiles"
    Public AddonsBoxText As String = "Addons list"
    Public SounModsBoxText As String = "Sound mods"
    Public CusParamBoxText As String = "Custom Parameters"

    Public LangCustomGameLabel As String = "Custom Arma Folder"
    Public LangButEngage As String = "Engage and Play"
    Public LangButNOTEngage As String = "Unavailable..."
    Public LangButTest As String = "Test Command Line"
    Public LangChkQueen As String = "Queen Gambit"
    Public LangButConfig As String = "&Config"
    Public LangButProfiles As String = "&Profiles"
    Public LangButAddons As String = "&Addons"
    Public LangButAbout As String = "Abou&t"

    ''' <summary>
    ''' ReadLang has no key for LangShowServerName, LangShowServerName2 or JoinServer, so a lang
    ''' file leaves these three at their defaults.
    ''' </summary>
    Public LangShowServerName As String = "Join server: "
    Public LangShowServerName2 As String = "None"
    ''' <summary>
    ''' Module field initializers run in declaration order, so this takes the value
    ''' LangShowServerName2 holds at that moment. A later change to LangShowServerName2 does not
    ''' carry over to this field.
    ''' </summary>
    Public JoinServer As String = LangShowServerName2
    Public LangGrpSelServer As String = "My favorites"
    Public LangButShowServers As String = "&Show favorites"
    Public LangButUnsel1 As String = "&Unselect"
    Public LangButFavorites As String = "&Favorites"
    Public LangButRefresh As String = "&Refresh All"
    Public LangButUnsel2 As String = "&Unselect"
    Public LangButton2 As String = "&Hidde"

    Public FoldDialogArmaPath As String = "Select your Armed Assault directory"
    Public ArmaPathCaption As String = "Armed Assault directory"
    Public OFPPathCaption As String = "Operation Flashpoint directory"
    Public ArmaIIPathCaption As String = "Armed Assault II directory"
    Public ArmaIISPathCaption As String = "Armed Assault II Steam directory"
    Public LangSelectorCaption As String = "Languaje interfase"

    Public LangSkipIntroCaption As String = "Skip Intro"
    Public LangWindowModeCaption As String = "Window"
    Public LangWorldCaption As String = "World Empty (fast start)"

    Public Config_Config As String = "TellaTor - Config"
    Public Config_GroupBox3 As String = "Main Screen Skin"

    Public Config_ButtonCancelConfig As String = "&Cancel"
    Public Config_ButtonSaveConfig As String = "&Save config"

    Public Config_SkinClear As String = "Clear Skin"
    Public Config_SkinWood As String = "Woodland Skin"
    Public Config_SkinMar As String = "Wood Marpat Skin"

    Public GameArmaIISpath As String = "Steam path"
    Public GameArmaIISGpath As String = "Steam Arma real directory"
    Public GameArmaIIpath As String = "Arma II path"
    Public GameArmaSpath As String = "Arma path"
    Public GameOFPSpath As String = "Operation Flashpoint path"
    Public GrpDefGame As String = "My default game"
    Public GrpCloseBox As String = "Default autoclose"
    Public CloseOption As String = "Close VELSAVIK launchpad after go"

    Public ButSearchSVman As String = "Search manualy"
    Public LanLabAppID As String = "Steam APP ID"
    Public LanGrpArma2Set As String = "ArmA II Only"
    Public LanSetSLI As String = "Force SLI on Vista and Windows 7"
    Public LanLabMCore As String = "Multi core procesor"

    Public LangManageAddon As String = "TellaTor - Manage Addons"
    Public LangGrpAddons As String = "Installed Addons"
    Public LangGrpSound As String = "Installed Sound Mods"
    Public LangButAddonMove As String = "&Move to Sound"
    Public LangButAddonDel As String = "&Remove"
    Public LangButAddManual As String = "&Add Addon"
    Public LangButSoundMove As String = "M&ove to Addon"
    Public LangButSoundDel As String = "R&emove"
    Public LangButSoundManual As String = "A&dd Sound Mod"
    Public LangButScanMods As String = "Sca&n for Addons and Sounds"
    Public LangButCancel As String = "&Cancel"
    Public LangButSaveAddons As String = "&Save Chabges"
    Public LangLabel1 As String = "NOTE: Make sure all folders on this list are Addons and NOT sound mod"
    Public LangLabel2 As String = "NOTE: Make sure all folders on this list are Sound Mods"
    Public LangManageAddonSel As String = "TellaTor - Select Game"
    Public LangManageAddonSelTxt As String = "Dogs of War TellaTor are seted for more than 1 game, please select the game for manage Addons"

    Public LangScanAddons As String = "Arma Launchpaf - Scan for Addons"
    Public LangScanAddons_GrpScan As String = "Select Addons to Add"
    Public LangScanAddons_Selall As String = "S&elect All"
    Public LangScanAddons_Unselall As String = "&Unselect all"
    Public LangScanAddons_InvSelAll As String = "&Invert Selection"
    Public LangScanAddons_Label1 As String = "Scan Directory"
    Public LangScanAddons_ScanCancel As String = "&Close"
    Public LangScanAddons_ScanAdd As String = "&Add selected to &Mod List"
    Public LangScanAddons_ScanAddSound As String = "&Add selected to &Sound List"
    Public LangScanAddons_NOTFOUND As String = "No available foulders found"

    Public ManualAdd_ManualAdd As String = "TellaTor - Manual Add"
    Public ManualAdd_ManualLabel As String = "Add addon folder manualy"
    Public ManualAdd_ScanCancel As String = "&Cancel"
    Public ManualAdd_ManAdd As String = "&Add Addon Folder"
    Public ManualAdd_ManAddSound As String = "&Add &Sound Folder"

    Public Profiles_Profiles As String = "TellaTor - Profiles Manager"
    Public Profiles_GrpProfiles As String = "Profiles List"
    Public Profiles_GrpData As String = "Profile Data"
    Public Profiles_GrpParam As String = "Custom params"
    Public Profiles_GrpGame As String = "Custom Game"
    Public Profiles_GrpAddons As String = "Select default addons for this profile"
    Public Profiles_GrpSound As String = "Select default soun mod for this profile"
    Public Profiles_ButEdit As String = "&Edit Profile"
    Public Profiles_ButNew As String = "&New profile"
    Public Profiles_ButCopy As String = "&Copy Profile"
    Public Profiles_ButDel As String = "&Delete Profile"
    Public Profiles_Label3 As String = "Profile Name"
    Public Profiles_ChkIntro As String = "Skip Intro"
    Public Profiles_ChkWindow As String = "Window"
    Public Profiles_Chkworld As String = "World Empty (fast start)"
    Public Profiles_ChkQueen As String = "Queen Gambit"
    Public Profiles_ButRemove As String = "Del"
    Public Profiles_Button1 As String = "Help"
    Public Profiles_ButAdd As String = "Add"
    Public Profiles_Label1 As String = "Select custom Arma folder"
    Public Profiles_ScanCancel As String = "&Close"
    Public Profiles_ButCancel As String = "&Cancel"
    Public Profiles_ButSaveAddons As String = "&Save Changes"
    Public Profiles_JoinServerLabel As String = "Join Server"

    Public Fav_manFav As String = "TellaTor - Favorites Manager"
    Public Fav_GrpListOfFav As String = "My favorite server list"
    Public Fav_GrpManFavData As String = "Server data"
    Public Fav_ScanCancel As String = "&Close"
    Public Fav_ButCancel As String = "&Cancel"
    Public Fav_ButSaveAddons As String = "&Save Changes"
    Public Fav_ButEditFav As String = "&Edit"
    Public Fav_ButDelFav As String = "&Delete"
    Public Fav_ButAddFav As String = "&Add New"
    Public Fav_LabServName As String = "Server Name"
    Public Fav_LabIP As String = "Set server IP"
    Public Fav_LabPort As String = "Server Port (optional)"
    Public LabURL As String = "Or server URL"
    Public ButPaste As String = "Paste server"
    Public LabPass As String = "Server Password"

    Public LangSetupError As String = "Oops here is an error, unable to save config"
    Public LangSetupErrorPath As String = "You must write the correct path to Armed Assault game"
    Public ScanAddReadArmaDir As String = "Error reading Armed Assault directory, please check you config or add it manually"

    ''' <summary>
    ''' %1% in the next message is plain text here; nothing in this module replaces it.
    ''' </summary>
    Public ProfilesFreeName As String = "Unable to find a free name for new profile, try deleting some ""New profile x"" in your profiles folders"
    Public ProfilesFreeNewN As String = "Unable to find a free name for new profile, try deleting some ""%1% - Copy"" in your profiles folders"

    Public ManualAddAlreadyFolder As String = "This folder is already in addon list"
    Public ManualAddAlreadySFolder As String = "This folder is already in sound mods list"

    Public manAddonRemoveAddon As String = "Are you sure about remove the selected folders from Addons list?"
    Public manAddonRemoveAddonTitle As String = "Removing addons from list"
    Public manAddonRemoveSAddon As String = "Are you sure about remove the selected folders from Sound Mod list?"
    Public manAddonRemoveSAddonTitle As String = "Removing sounds from list"

    Public MainNoProfiles As String = "No profiles folder found, this folder with default profile file has been created"
    Public MainReadProfile As String = "Error reading file if you change some profile files please restart VELSAVIK - Tellator!"
    Public MainTestCommandLine As String = "This is your arma command line with selected items on the profile"
    Public MainLanfFolder As String = "No lang folder found, this folder with default lang file has been created"
    Public MainLanfFile As String = "No lang files found, default lang file has been created"

    Public ConfigArmaPathDialog As String = "Select your Arma file and path"
    Public ConfigArmaIIPathDialog As String = "Select your Arma II file and path"
    Public ConfigArmaIISPathDialog As String = "Select your Steam file and path"
    Public ConfigArmaIISGPathDialog As String = "Select your Arma II file and path into Steam directory"
    Public ConfigOFPPathDialog As String = "Select your Operation Flashpoint file and path"
    Public ProfileArmaCustomPathDialog As String = "Select your Custom Arma file and path"

    Public ManualAddAddonDialog As String = "Select the addon folder"
    Public ManualAddSoundDialog As String = "Select the Sound Mod addon folder"

    Public StripCustomGame As String = "Default"
    Public langStripProfileLabel As String = "Profile:"
    Public langStripArmaPathLabel As String = "Game:"
    Public langStripArmaAvailLabel As String = "Found:"
    Public langStripQueenAvailableLabel As String = "Queen Gambit found:"
    Public IsDefault As String = "Default"
    Public IsCustom As String = "Custom"
    Public IsYesVal As String = "Yes"
    Public IsNotVal As String = "No"
    Public CloseBoxTit As String = "Close lau&ncher after go"
#End Region

#Region "Functions"
    ''' <summary>
    ''' Reads ApplicationPath\langs\&lt;strLangFile&gt;.cfg line by line and overwrites the matching
    ''' caption fields. Only lines that contain "strLang " are used; every other line is skipped. An
    ''' unknown key is ignored, and a key missing from the file keeps its current value, so a
    ''' partial lang file falls back to the English defaults for the rest. Any exception, such as a
    ''' missing file, is absorbed by the empty Catch. Captions already assigned before that point
    ''' keep their new values.
    ''' </summary>
    Sub ReadLang(ByVal strLangFile)
        ' Seeded with a non-Nothing value so the Do While test passes before the first ReadLine.
        Dim linea As String = "none"
        Try
            Dim objcfg As New System.IO.StreamReader(ApplicationPath & "\langs\" & strLangFile.ToString & ".cfg")

            ' ReadLine returns Nothing at end of file, and that Nothing still goes through one
            ' more pass. InStr on Nothing returns 0, so that pass assigns nothing, and the loop
            ' then ends.
            Do While Not linea Is Nothing
                linea = objcfg.ReadLine()
                ' Worked example: the line strLang LangButTest = "Test it" is kept here. The next
                ' steps turn it into LangButTest="Test it", split it into the key LangButTest and
                ' the value "Test it", strip the quotes to get Test it, and match the lower-cased
                ' key to assign LangButTest.
                If InStr(linea, "strLang ") <> 0 Then
                    ' vbTextCompare removes every occurrence of "strLang " in any letter case, not
                    ' only the leading one. The key is left at the start of the line.
                    linea = Replace(linea, "strLang ", "", Compare:=vbTextCompare)
                    ' Only an equals sign with exactly one space on each side is collapsed. With
                    ' "Key =Value" the trailing space stays on the key, which the Trim below
                    ' removes. With "Key= Value" the leading space stays in the caption.
                    linea = linea.Replace(" = ", "=")
                    ' The limit of 2 splits only at the first equals sign, so a caption may itself
                    ' contain "=". A line with no "=" yields a single element, and reading Arr(1)
                    ' then throws into the Catch.
                    Dim Arr() As String = Split(linea, "=", 2, vbBinaryCompare)
                    Arr(0) = Trim(Arr(0))
                    ' Every double quote in the value is removed, not just the surrounding pair,
                    ' so a caption cannot keep a literal quote character.
                    Arr(1) = Arr(1).Replace("""", "")
                    ' Both sides are lower-cased, so "LANGBUTTEST", "langButTest" and
                    ' "LangButTest" all select the same case. Each Case LCase("...") spelling only
                    ' needs the right letters.
                    Select Case LCase(Arr(0))
                        Case LCase("paramboxtext")
                            ParamBoxText = Arr(1)
                        Case LCase("profilesboxtext")
                            ProfilesBoxText = Arr(1)
                        Case LCase("addonsboxtext")
                            AddonsBoxText = Arr(1)
                        Case LCase("sounmodsboxtext")
                            SounModsBoxText = Arr(1)
                        Case LCase("cusparamboxtext")
                            CusParamBoxText = Arr(1)
                        Case LCase("langcustomgamelabel")
                            LangCustomGameLabel = Arr(1)

                        Case LCase("langbutengage")
                            LangButEngage = Arr(1)
                        Case LCase("langbutnotengage")
                            LangButNOTEngage = Arr(1)
                        Case LCase("langbuttest")
                            LangButTest = Arr(1)
                        Case LCase("langchkqueen")
                            LangChkQueen = Arr(1)
                        Case LCase("langbutconfig")
                            LangButConfig = Arr(1)
                        Case LCase("langbutprofiles")
                            LangButProfiles = Arr(1)
                        Case LCase("langbutaddons")
                            LangButAddons = Arr(1)
                        Case LCase("langbutabout")
                            LangButAbout = Arr(1)
                        Case LCase("LangGrpSelServer")
                            LangGrpSelServer = Arr(1)
                        Case LCase("LangButShowServers")
                            LangButShowServers = Arr(1)
                        Case LCase("LangButUnsel1")
                            LangButUnsel1 = Arr(1)
                        Case LCase("LangButFavorites")
                            LangButFavorites = Arr(1)
                        Case LCase("LangButRefresh")
                            LangButRefresh = Arr(1)
                        Case LCase("LangButUnsel2")
                            LangButUnsel2 = Arr(1)
                        Case LCase("LangButton2")
                            LangButton2 = Arr(1)
                        Case LCase("folddialogarmapath")
                            FoldDialogArmaPath = Arr(1)
                        Case LCase("armapathcaption")
                            ArmaPathCaption = Arr(1)
                        Case LCase("OFPPathCaption")
                            OFPPathCaption = Arr(1)
                        Case LCase("ArmaIIPathCaption")
                            ArmaIIPathCaption = Arr(1)
                        Case LCase("ArmaIISPathCaption")
                            ArmaIISPathCaption = Arr(1)
                        Case LCase("langselectorcaption")
                            LangSelectorCaption = Arr(1)
                        Case LCase("langskipintrocaption")
                            LangSkipIntroCaption = Arr(1)
                        Case LCase("langwindowmodecaption")
                            LangWindowModeCaption = Arr(1)
                        Case LCase("langworldcaption")
                            LangWorldCaption = Arr(1)

                        Case LCase("Config_Config")
                            Config_Config = Arr(1)
                        Case LCase("Config_GroupBox3")
                            Config_GroupBox3 = Arr(1)
                        Case LCase("Config_ButtonCancelConfig")
                            Config_ButtonCancelConfig = Arr(1)
                        Case LCase("Config_ButtonSaveConfig")
                            Config_ButtonSaveConfig = Arr(1)
                        Case LCase("Config_SkinClear")
                            Config_SkinClear = Arr(1)
                        Case LCase("Config_SkinWood")
                            Config_SkinWood = Arr(1)
                        Case LCase("Config_SkinMar")
                            Config_SkinMar = Arr(1)

                        Case LCase("GameArmaIISpath")
                            GameArmaIISpath = Arr(1)
                        Case LCase("GameArmaIISGpath")
                            GameArmaIISGpath = Arr(1)
                        Case LCase("GameArmaIIpath")
                            GameArmaIIpath = Arr(1)
                        Case LCase("GameArmaSpath")
                            GameArmaSpath = Arr(1)
                        Case LCase("GameOFPSpath")
                            GameOFPSpath = Arr(1)
                        Case LCase("GrpDefGame")
                            GrpDefGame = Arr(1)
                        Case LCase("GrpCloseBox")
                            GrpCloseBox = Arr(1)
                        Case LCase("CloseOption")
                            CloseOption = Arr(1)
                        Case LCase("ButSearchSVman")
                            ButSearchSVman = Arr(1)

                        Case LCase("LanLabAppID")
                            LanLabAppID = Arr(1)
                        Case LCase("LanGrpArma2Set")
                            LanGrpArma2Set = Arr(1)
                        Case LCase("LanSetSLI")
                            LanSetSLI = Arr(1)
                        Case LCase("LanLabMCore")
                            LanLabMCore = Arr(1)

                        Case LCase("langManageAddon")
                            LangManageAddon = Arr(1)
                        Case LCase("langGrpAddons")
                            LangGrpAddons = Arr(1)
                        Case LCase("langGrpSound")
                            LangGrpSound = Arr(1)
                        Case LCase("langButAddonMove")
                            LangButAddonMove = Arr(1)
                        Case LCase("langButAddonDel")
                            LangButAddonDel = Arr(1)
                        Case LCase("langButAddManual")
                            LangButAddManual = Arr(1)
                        Case LCase("langButSoundMove")
                            LangButSoundMove = Arr(1)
                        Case LCase("langButSoundDel")
                            LangButSoundDel = Arr(1)
                        Case LCase("langButSoundManual")
                            LangButSoundManual = Arr(1)
                        Case LCase("langButScanMods")
                            LangButScanMods = Arr(1)
                        Case LCase("langButCancel")
                            LangButCancel = Arr(1)
                        Case LCase("langButSaveAddons")
                            LangButSaveAddons = Arr(1)
                        Case LCase("langLabel1")
                            LangLabel1 = Arr(1)
                        Case LCase("langLabel2")
                            LangLabel2 = Arr(1)
                        Case LCase("LangManageAddonSel")
                            LangManageAddonSel = Arr(1)
                        Case LCase("LangManageAddonSelTxt")
                            LangManageAddonSelTxt = Arr(1)

                        Case LCase("LangScanAddons")
                            LangScanAddons = Arr(1)
                        Case LCase("LangScanAddons_GrpScan")
                            LangScanAddons_GrpScan = Arr(1)
                        Case LCase("LangScanAddons_Selall")
                            LangScanAddons_Selall = Arr(1)
                        Case LCase("LangScanAddons_Unselall")
                            LangScanAddons_Unselall = Arr(1)
                        Case LCase("LangScanAddons_InvSelAll")
                            LangScanAddons_InvSelAll = Arr(1)
                        Case LCase("LangScanAddons_Label1")
                            LangScanAddons_Label1 = Arr(1)
                        Case LCase("LangScanAddons_ScanCancel")
                            LangScanAddons_ScanCancel = Arr(1)
                        Case LCase("LangScanAddons_ScanAdd")
                            LangScanAddons_ScanAdd = Arr(1)
                        Case LCase("LangScanAddons_ScanAddSound")
                            LangScanAddons_ScanAddSound = Arr(1)
                        Case LCase("LangScanAddons_NOTFOUND")
                            LangScanAddons_NOTFOUND = Arr(1)

                        Case LCase("ManualAdd_ManualAdd")
                            ManualAdd_ManualAdd = Arr(1)
                        Case LCase("ManualAdd_ManualLabel")
                            ManualAdd_ManualLabel = Arr(1)
                        Case LCase("ManualAdd_ScanCancel")
                            ManualAdd_ScanCancel = Arr(1)
                        Case LCase("ManualAdd_ManAdd")
                            ManualAdd_ManAdd = Arr(1)
                        Case LCase("ManualAdd_ManAddSound")
                            ManualAdd_ManAddSound = Arr(1)

                        Case LCase("Profiles_Profiles")
                            Profiles_Profiles = Arr(1)
                        Case LCase("Profiles_GrpProfiles")
                            Profiles_GrpProfiles = Arr(1)
                        Case LCase("Profiles_GrpData")
                            Profiles_GrpData = Arr(1)
                        Case LCase("Profiles_GrpParam")
                            Profiles_GrpParam = Arr(1)
                        Case LCase("Profiles_GrpGame")
                            Profiles_GrpGame = Arr(1)
                        Case LCase("Profiles_GrpAddons")
                            Profiles_GrpAddons = Arr(1)
                        Case LCase("Profiles_GrpSound")
                            Profiles_GrpSound = Arr(1)
                        Case LCase("Profiles_ButEdit")
                            Profiles_ButEdit = Arr(1)
                        Case LCase("Profiles_ButNew")
                            Profiles_ButNew = Arr(1)
                        Case LCase("Profiles_ButCopy")
                            Profiles_ButCopy = Arr(1)
                        Case LCase("Profiles_ButDel")
                            Profiles_ButDel = Arr(1)
                        Case LCase("Profiles_Label3")
                            Profiles_Label3 = Arr(1)
                        Case LCase("Profiles_ChkIntro")
                            Profiles_ChkIntro = Arr(1)
                        Case LCase("Profiles_ChkWindow")
                            Profiles_ChkWindow = Arr(1)
                        Case LCase("Profiles_Chkworld")
                            Profiles_Chkworld = Arr(1)
                        Case LCase("Profiles_ChkQueen")
                            Profiles_ChkQueen = Arr(1)
                        Case LCase("Profiles_ButRemove")
                            Profiles_ButRemove = Arr(1)
                        Case LCase("Profiles_Button1")
                            Profiles_Button1 = Arr(1)
                        Case LCase("Profiles_ButAdd")
                            Profiles_ButAdd = Arr(1)
                        Case LCase("Profiles_Label1")
                            Profiles_Label1 = Arr(1)
                        Case LCase("Profiles_ScanCancel")
                            Profiles_ScanCancel = Arr(1)
                        Case LCase("Profiles_ButCancel")
                            Profiles_ButCancel = Arr(1)
                        Case LCase("Profiles_ButSaveAddons")
                            Profiles_ButSaveAddons = Arr(1)
                        Case LCase("Profiles_JoinServerLabel")
                            Profiles_JoinServerLabel = Arr(1)

                        Case LCase("langsetuperror")
                            LangSetupError = Arr(1)
                        Case LCase("langsetuperrorPath")
                            LangSetupErrorPath = Arr(1)
                        Case LCase("ScanAddReadArmaDir")
                            ScanAddReadArmaDir = Arr(1)
                        Case LCase("ProfilesFreeName")
                            ProfilesFreeName = Arr(1)
                        Case LCase("ProfilesFreeNewN")
                            ProfilesFreeNewN = Arr(1)
                        Case LCase("ManualAddAlreadyFolder")
                            ManualAddAlreadyFolder = Arr(1)
                        Case LCase("ManualAddAlreadySFolder")
                            ManualAddAlreadySFolder = Arr(1)
                        Case LCase("manAddonRemoveAddon")
                            manAddonRemoveAddon = Arr(1)
                        Case LCase("manAddonRemoveAddonTitle")
                            manAddonRemoveAddonTitle = Arr(1)
                        Case LCase("manAddonRemoveSAddon")
                            manAddonRemoveSAddon = Arr(1)
                        Case LCase("manAddonRemoveSAddonTitle")
                            manAddonRemoveSAddonTitle = Arr(1)
                        Case LCase("MainNoProfiles")
                            MainNoProfiles = Arr(1)
                        Case LCase("MainReadProfile")
                            MainReadProfile = Arr(1)
                        Case LCase("MainTestCommandLine")
                            MainTestCommandLine = Arr(1)
                        Case LCase("MainLanfFolder")
                            MainLanfFolder = Arr(1)
                        Case LCase("MainLanfFile")
                            MainLanfFile = Arr(1)
                        Case LCase("ConfigArmaPathDialog")
                            ConfigArmaPathDialog = Arr(1)
                        Case LCase("ProfileArmaCustomPathDialog")
                            ProfileArmaCustomPathDialog = Arr(1)
                        Case LCase("ManualAddAddonDialog")
                            ManualAddAddonDialog = Arr(1)
                        Case LCase("ManualAddSoundDialog")
                            ManualAddSoundDialog = Arr(1)
                        Case LCase("ConfigArmaIIPathDialog")
                            ConfigArmaIIPathDialog = Arr(1)
                        Case LCase("ConfigArmaIISPathDialog")
                            ConfigArmaIISPathDialog = Arr(1)
                        Case LCase("ConfigArmaIISGPathDialog")
                            ConfigArmaIISGPathDialog = Arr(1)
                        Case LCase("ConfigOFPPathDialog")
                            ConfigOFPPathDialog = Arr(1)

                        Case LCase("StripCustomGame")
                            StripCustomGame = Arr(1)
                        Case LCase("langStripProfileLabel")
                            langStripProfileLabel = Arr(1)
                        Case LCase("langStripArmaPathLabel")
                            langStripArmaPathLabel = Arr(1)
                        Case LCase("langStripArmaAvailLabel")
                            langStripArmaAvailLabel = Arr(1)
                        Case LCase("langStripQueenAvailableLabel")
                            langStripQueenAvailableLabel = Arr(1)
                        Case LCase("IsDefault")
                            IsDefault = Arr(1)
                        Case LCase("IsCustom")
                            IsCustom = Arr(1)
                        Case LCase("IsYesVal")
                            IsYesVal = Arr(1)
                        Case LCase("IsNotVal")
                            IsNotVal = Arr(1)
                        Case LCase("CloseBoxTit")
                            CloseBoxTit = Arr(1)

                        Case LCase("Fav_manFav")
                            Fav_manFav = Arr(1)
                        Case LCase("Fav_GrpListOfFav")
                            Fav_GrpListOfFav = Arr(1)
                        Case LCase("Fav_GrpManFavData")
                            Fav_GrpManFavData = Arr(1)
                        Case LCase("Fav_ScanCancel")
                            Fav_ScanCancel = Arr(1)
                        Case LCase("Fav_ButCancel")
                            Fav_ButCancel = Arr(1)
                        Case LCase("Fav_ButSaveAddons")
                            Fav_ButSaveAddons = Arr(1)
                        Case LCase("Fav_ButEditFav")
                            Fav_ButEditFav = Arr(1)
                        Case LCase("Fav_ButDelFav")
                            Fav_ButDelFav = Arr(1)
                        Case LCase("Fav_ButAddFav")
                            Fav_ButAddFav = Arr(1)
                        Case LCase("Fav_LabServName")
                            Fav_LabServName = Arr(1)
                        Case LCase("Fav_LabIP")
                            Fav_LabIP = Arr(1)
                        Case LCase("Fav_LabPort")
                            Fav_LabPort = Arr(1)
                        Case LCase("LabURL")
                            LabURL = Arr(1)
                        Case LCase("ButPaste")
                            ButPaste = Arr(1)
                        Case LCase("LabPass")
                            LabPass = Arr(1)

                    End Select
                End If
            Loop
            ' Reached only when the loop ends normally, after ReadLine has returned Nothing.
            objcfg.Close()
        Catch
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current caption fields onto the controls of one form, chosen by StrForm in any
    ''' letter case: "main", "cfg", "manaddon", "scan", "manual", "profile" or "favorites". Any
    ''' other value changes nothing. Forms are reached through their VB default instances; touching
    ''' one creates that instance if it does not exist yet. Call this after ReadLang so the new
    ''' language is on the controls.
    ''' </summary>
    Sub ChangeLang(ByVal StrForm)
        Select Case LCase(StrForm)
            Case "all", "main"
                Main.GrpMainParams.Text = ParamBoxText
                Main.GrpSelProf.Text = ProfilesBoxText
                Main.GrpSelAdd.Text = AddonsBoxText
                Main.GrpSelSound.Text = SounModsBoxText
                Main.GrpCusParams.Text = CusParamBoxText
                Main.ChkIntro.Text = LangSkipIntroCaption
                Main.ChkWindow.Text = LangWindowModeCaption
                Main.Chkworld.Text = LangWorldCaption
                Main.CustomGameLabel.Text = LangCustomGameLabel
                ' The engage button starts with the unavailable caption (LangButNOTEngage), not
                ' LangButEngage. The status-strip value labels below likewise start at IsDefault
                ' and IsYesVal.
                Main.ButEngage.Text = LangButNOTEngage
                Main.ButTest.Text = LangButTest
                Main.ChkQueen.Text = LangChkQueen
                Main.ButConfig.Text = LangButConfig
                Main.ButProfiles.Text = LangButProfiles
                Main.ButAddons.Text = LangButAddons
                Main.ButAbout.Text = LangButAbout
                Main.StripProfileLabel.Text = langStripProfileLabel
                Main.StripProfile.Text = IsDefault
                Main.StripArmaPathLabel.Text = langStripArmaPathLabel
                Main.StripArmaPath.Text = IsDefault
                Main.StripArmaAvailLabel.Text = langStripArmaAvailLabel
                Main.StripArmaAvailable.Text = IsYesVal
                Main.CloseVelsaVik.Text = CloseBoxTit

                Main.GrpSelServer.Text = LangGrpSelServer
                Main.ButShowServers.Text = LangButShowServers
                Main.ButUnsel1.Text = LangButUnsel1
                Main.ButFavorites.Text = LangButFavorites
                Main.ButRefresh.Text = LangButRefresh
                Main.ButUnsel2.Text = LangButUnsel2
                Main.Button2.Text = LangButton2

            ' Is = "all" matches the same value as a plain "all" in a Case list.
            Case Is = "all", "cfg"
                Config.GroupBox5.Text = ArmaPathCaption
                Config.GroupBox4.Text = OFPPathCaption

                Config.GroupBox6.Text = ArmaIIPathCaption
                Config.GroupBox1.Text = ArmaIISPathCaption
                Config.GroupBox2.Text = LangSelectorCaption

                Config.Text = Config_Config
                Config.GroupBox3.Text = Config_GroupBox3

                Config.ButtonCancelConfig.Text = Config_ButtonCancelConfig
                Config.ButtonSaveConfig.Text = Config_ButtonSaveConfig

                Config.SkinClear.Text = Config_SkinClear
                Config.SkinWood.Text = Config_SkinWood
                Config.SkinMar.Text = Config_SkinMar

                Config.LabArma2Steampath.Text = GameArmaIISpath
                Config.OnSteamDir.Text = GameArmaIISGpath
                Config.LabArma2Path.Text = GameArmaIIpath
                Config.LabArmaPath.Text = GameArmaSpath
                Config.LabOFPpath.Text = GameOFPSpath
                Config.GroupBox7.Text = GrpDefGame
                Config.GroupBox8.Text = GrpCloseBox
                Config.DefClose.Text = CloseOption
                Config.ButArmaSteamGamePath.Text = ButSearchSVman

                Config.LabAppID.Text = LanLabAppID
                Config.GrpArma2Set.Text = LanGrpArma2Set
                Config.SetSLI.Text = LanSetSLI
                Config.LabMCore.Text = LanLabMCore

            Case Is = "all", "manaddon"
                ManageAddon.Text = LangManageAddon
                ManageAddon.GrpAddons.Text = LangGrpAddons
                ManageAddon.GrpSound.Text = LangGrpSound
                ManageAddon.ButAddonMove.Text = LangButAddonMove
                ManageAddon.ButAddonDel.Text = LangButAddonDel
                ManageAddon.ButAddManual.Text = LangButAddManual
                ManageAddon.ButSoundMove.Text = LangButSoundMove
                ManageAddon.ButSoundDel.Text = LangButSoundDel
                ManageAddon.ButSoundManual.Text = LangButSoundManual
                ManageAddon.ButScanMods.Text = LangButScanMods
                ManageAddon.ButCancel.Text = LangButCancel
                ManageAddon.ButSaveAddons.Text = LangButSaveAddons
                ManageAddon.Label1.Text = LangLabel1
                ManageAddon.Label2.Text = LangLabel2

                ' The game-selection dialog gets its captions in the manaddon branch and reuses
                ' LangButCancel for its cancel button.
                SelectGame.Text = LangManageAddonSel
                SelectGame.Label1.Text = LangManageAddonSelTxt
                SelectGame.ButCancel.Text = LangButCancel

            Case Is = "all", "scan"
                ScanAddons.Text = LangScanAddons
                ScanAddons.GrpScan.Text = LangScanAddons_GrpScan
                ScanAddons.Selall.Text = LangScanAddons_Selall
                ScanAddons.Unselall.Text = LangScanAddons_Unselall
                ScanAddons.InvSelAll.Text = LangScanAddons_InvSelAll
                ScanAddons.Label1.Text = LangScanAddons_Label1
                ScanAddons.ScanCancel.Text = LangScanAddons_ScanCancel
                ScanAddons.ScanAdd.Text = LangScanAddons_ScanAdd
                ScanAddons.ScanAddSound.Text = LangScanAddons_ScanAddSound
                ScanAddons.NOTFOUND.Text = LangScanAddons_NOTFOUND

            Case Is = "all", "manual"
                ManualAdd.Text = ManualAdd_ManualAdd
                ManualAdd.ManualLabel.Text = ManualAdd_ManualLabel
                ManualAdd.ScanCancel.Text = ManualAdd_ScanCancel
                ManualAdd.ManAdd.Text = ManualAdd_ManAdd
                ManualAdd.ManAddSound.Text = ManualAdd_ManAddSound

            Case Is = "all", "profile"
                Profiles.Text = Profiles_Profiles
                Profiles.GrpProfiles.Text = Profiles_GrpProfiles
                Profiles.GrpData.Text = Profiles_GrpData
                Profiles.GrpParam.Text = Profiles_GrpParam
                Profiles.GrpGame.Text = Profiles_GrpGame
                Profiles.GrpAddons.Text = Profiles_GrpAddons
                Profiles.GrpSound.Text = Profiles_GrpSound
                Profiles.ButEdit.Text = Profiles_ButEdit
                Profiles.ButNew.Text = Profiles_ButNew
                Profiles.ButCopy.Text = Profiles_ButCopy
                Profiles.ButDel.Text = Profiles_ButDel
                Profiles.Label3.Text = Profiles_Label3
                Profiles.ChkIntro.Text = Profiles_ChkIntro
                Profiles.ChkWindow.Text = Profiles_ChkWindow
                Profiles.Chkworld.Text = Profiles_Chkworld
                Profiles.ChkQueen.Text = Profiles_ChkQueen
                Profiles.ButRemove.Text = Profiles_ButRemove
                Profiles.Button1.Text = Profiles_Button1
                Profiles.ButAdd.Text = Profiles_ButAdd
                Profiles.Label1.Text = Profiles_Label1
                Profiles.ScanCancel.Text = Profiles_ScanCancel
                Profiles.ButCancel.Text = Profiles_ButCancel
                Profiles.ButSaveAddons.Text = Profiles_ButSaveAddons
                Profiles.JoinServerLabel.Text = Profiles_JoinServerLabel
            Case Is = "all", "favorites"
                ManageFav.Text = Fav_manFav
                ManageFav.GrpListOfFav.Text = Fav_GrpListOfFav
                ManageFav.GrpManFavData.Text = Fav_GrpManFavData
                ManageFav.ScanCancel.Text = Fav_ScanCancel
                ManageFav.ButCancel.Text = Fav_ButCancel
                ManageFav.ButSaveAddons.Text = Fav_ButSaveAddons
                ManageFav.ButEditFav.Text = Fav_ButEditFav
                ManageFav.ButDelFav.Text = Fav_ButDelFav
                ManageFav.ButAddFav.Text = Fav_ButAddFav
                ManageFav.LabServName.Text = Fav_LabServName
                ManageFav.LabIP.Text = Fav_LabIP
                ManageFav.LabPort.Text = Fav_LabPort
                ManageFav.LabURL.Text = LabURL
                ManageFav.ButPaste.Text = ButPaste
                ManageFav.LabPass.Text = LabPass
        End Select

    End Sub

    Sub WriteMyConfig() 'Write VELSAVIK configuration file

        Try
            ' This StreamWriter constructor creates DOWconfig.cfg, or truncates it if it exists,
            ' so each save rewrites the whole file from the module fields.
            Dim objwriter As New System.IO.StreamWriter(ApplicationPath & "\DOWconfig.cfg")

            objwriter.WriteLine("Dog of War - Armed Assault Launchpad")
            objwriter.WriteLine("- By Quariza www.weltedex.example")
            objwriter.WriteLine("")
            objwriter.WriteLine("[config]")
            objwriter.WriteLine("Arma2Path=" & cfgGame2Path)
            objwriter.WriteLine("Arma2SteamPath=" & cfgGame2SteamPath)
            objwriter.WriteLine("OnSteamPath=" & cfgOnSteamPath)

            objwriter.WriteLine("ArmaPath=" & cfgGamePath)
            objwriter.WriteLine("OfpPath=" & cfgOFPPath)
            objwriter.WriteLine("DefaultGame=" & cfgDefaultGame)
            objwriter.WriteLine("Lang=" & cfgAppicationLang)
            objwriter.WriteLine("Skin=" & SetSkin)
            objwriter.WriteLine("ArmaSteamID=" & ArmaSteamID)
            objwriter.WriteLine("ForceSLI=" & ForceSLI)
            objwriter.WriteLine("ForceCore=" & ForceCore)
            ' Stores the Boolean as 1 or 0, not as the text True or False.
            If DefCloseBox = True Then
                objwriter.WriteLine("Closebox=1")
            Else
                objwriter.WriteLine("Closebox=0")
            End If
            objwriter.WriteLine("")
            objwriter.WriteLine("[addons]")
            ' Groups the output by game number: the outer loop goes through games 1 to TotalGames,
            ' and the inner loop writes each column whose row 0 equals that number. Example:
            ' column 1 = (2, "@a") and column 2 = (1, "@b") produce AddonFolder1=@b and then
            ' AddonFolder2=@a. An entry whose game number is outside 1 to TotalGames is never
            ' written.
            For intCar As Integer = 1 To TotalGames
                ' UBound on dimension 2 is the index of the last column. Starting at 1 skips
                ' column 0, and a table still at its initial size (1, 0) writes no lines.
                For intCarA As Integer = 1 To UBound(ListOfAddons, 2)
                    ' Row 0 is Object, so the comparison with the Integer loop counter uses
                    ' late-bound conversion. A stored 2 or "2" both match game 2.
                    If ListOfAddons(0, intCarA) = intCar Then
                        objwriter.WriteLine("AddonFolder" & intCar & "=" & ListOfAddons(1, intCarA))
                    End If
                Next intCarA
            Next intCar

            objwriter.WriteLine("")
            objwriter.WriteLine("[sound mods]")
            ' Same grouping as the addons loop, written with the ModSoundFolder<game>= prefix from
            ' ListOfSoundMod.
            For intCar As Integer = 1 To TotalGames
                For intCarA As Integer = 1 To UBound(ListOfSoundMod, 2)
                    If ListOfSoundMod(0, intCarA) = intCar Then
                        objwriter.WriteLine("ModSoundFolder" & intCar & "=" & ListOfSoundMod(1, intCarA))
                    End If
                Next intCarA
            Next intCar

            objwriter.WriteLine("")
            ' Closing flushes the buffered lines to disk; until then the file can stay truncated
            ' or incomplete.
            objwriter.Close()
        Catch ex As Exception
            ' Any I/O failure is shown in a critical message box and the routine returns normally.
            MsgBox("Error!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds Main.AddonRdy from row 1 of ListOfAddons, one item per column from column 1 onward,
    ''' regardless of game number. The list is cleared first, so repeated calls do not duplicate
    ''' items.
    ''' </summary>
    Sub FillAddons()
        ' Runs when the first dimension's upper bound is above 0 or when ReFillAddons was set.
        ' With the declared shape (1, 0) that bound is 1, so the test passes without the flag.
        If UBound(ListOfAddons, 1) > 0 Or ReFillAddons = True Then
            ReFillAddons = False
            Main.AddonRdy.Items.Clear()
            For intCar As Integer = 1 To UBound(ListOfAddons, 2)
                Main.AddonRdy.Items.Add(ListOfAddons(1, intCar))
            Next intCar
        End If
    End Sub

    ''' <summary>
    ''' Sound-mod counterpart of FillAddons. It refills Main.SoundRdy from row 1 of ListOfSoundMod,
    ''' from column 1 onward, and clears ReFillSounds first.
    ''' </summary>
    Sub FillSounds()
        If UBound(ListOfSoundMod, 1) > 0 Or ReFillSounds = True Then
            ReFillSounds = False
            Main.SoundRdy.Items.Clear()
            For intCar As Integer = 1 To UBound(ListOfSoundMod, 2)
                Main.SoundRdy.Items.Add(ListOfSoundMod(1, intCar))
            Next intCar
        End If
    End Sub

    ''' <summary>
    ''' Turns a file or folder path into a folder path ending in a backslash. A path that already
    ''' ends in "\" is returned unchanged. Examples: "C:\Games" has no dot, so it becomes
    ''' "C:\Games\". "C:\Games\a2.exe" has its last dot after its last slash at position 9, so it is
    ''' cut to "C:\Games\". "C:\v1.2\game" has its dot before the last slash, so it becomes
    ''' "C:\v1.2\game\".
    ''' </summary>
    Function MakeClosePath(ByVal strPath)
        MakeClosePath = ""
        ' An empty input returns "" because of the default set just above. Nothing else is
        ' checked.
        If strPath = "" Then
            Exit Function
        End If
        If Mid(strPath, Len(strPath), 1) <> "\" Then
            Dim LngDotPos As Integer = InStrRev(strPath, ".")
            Dim LngSlashPos As Integer = InStrRev(strPath, "\")
            ' No dot, or a dot inside an earlier folder name, means the last segment is treated as
            ' a folder and a backslash is appended.
            If LngDotPos = 0 Or LngDotPos < LngSlashPos Then
                strPath = strPath & "\"
            ElseIf LngSlashPos > 0 And LngDotPos > 0 And LngDotPos > LngSlashPos And LngSlashPos > 2 Then
                strPath = Mid(strPath, 1, LngSlashPos)
            Else
                ' Falls back to "c:\" when the last segment looks like a file but the last
                ' backslash is missing or at position 1 or 2. Examples: "a2.exe" and "\a2.exe"
                ' both give "c:\".
                strPath = "c:\"
            End If
        End If
        Return strPath
    End Function

    ''' <summary>
    ''' Returns an empty string for any input, because the argument is overwritten before it is
    ''' returned.
    ''' </summary>
    Function MakeOnlyFile(ByVal strPath)
        strPath = ""
        Return strPath
    End Function

    ''' <summary>
    ''' Writes a starter profile file named &lt;strNewProfileName&gt;.cfg in the Profiles folder,
    ''' using fixed default switches, the current default game and every addon now listed in
    ''' Main.AddonRdy. The custom game and sound mod sections are left empty. The Profiles folder
    ''' has to exist already; a failure to create the file only shows a message.
    ''' </summary>
    Sub WriteBankProfile(ByVal strNewProfileName)
        Try
            Dim strNewProfileNameSource As String = ApplicationPath & "\Profiles\" & strNewProfileName & ".cfg" 'Write file for new profile do not exits
            ' This constructor overwrites a profile that already has the same name, so callers
            ' must choose a free name first.
            Dim objwriterPro As New System.IO.StreamWriter(strNewProfileNameSource)
            objwriterPro.WriteLine("Dog of War - Armed Assault Launchpad")
            objwriterPro.WriteLine("- By Quariza www.weltedex.example")
            objwriterPro.WriteLine("")
            objwriterPro.WriteLine("[profile params]")
            ' Default switches: SkipIntro on, and WindowMode, EmptyWorld and QueenGambit off,
            ' written as 1 or 0.
            objwriterPro.WriteLine("SkipIntro=1")
            objwriterPro.WriteLine("WindowMode=0")
            objwriterPro.WriteLine("EmptyWorld=0")
            objwriterPro.WriteLine("QueenGambit=0")
            objwriterPro.WriteLine("")
            objwriterPro.WriteLine("[profile custom params]")
            ' Takes cfgDefaultGame as it is now; if it is Nothing, the line is written as
            ' "GameID=".
            objwriterPro.WriteLine("GameID=" & cfgDefaultGame)

            objwriterPro.WriteLine("")
            objwriterPro.WriteLine("[profile custom game]")
            objwriterPro.WriteLine("")
            objwriterPro.WriteLine("[profile addons]")
            ' The counter runs 1 to Count and indexes with intCr - 1, covering items 0 to Count -
            ' 1. An empty list writes no Addon= lines, and the loop body does not run.
            For intCr As Integer = 1 To Main.AddonRdy.Items.Count
                ' Copies the visible list items, not ListOfAddons, so the profile gets whatever
                ' FillAddons or other code last put in Main.AddonRdy.
                objwriterPro.WriteLine("Addon=" & Main.AddonRdy.Items(intCr - 1).ToString)
            Next intCr
            objwriterPro.WriteLine("")
            objwriterPro.WriteLine("[profile sound mods]")
            objwriterPro.WriteLine("")
            objwriterPro.Close()
        Catch ex As Exception
            MsgBox("Error!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        Finally

        End Try
    End Sub

#Region "Direcotiry Functions"

    ''' <summary>
    ''' Returns True only when ApplicationPath\&lt;StrDir&gt; already exists. If it is missing, the
    ''' result stays False even when "make" (any letter case) creates it just now, so callers cannot
    ''' tell "created" from "left missing" by the result. Any other StrMakeIt value only checks.
    ''' </summary>
    Function CheckExistingDir(ByVal StrDir, ByVal StrMakeIt)
        CheckExistingDir = False
        ' The trailing backslash and the Directory attribute make Dir look for a folder by that
        ' name. An empty result means no such folder was found.
        If Dir(ApplicationPath & "\" & StrDir & "\", FileAttribute.Directory) = "" Then
            Select Case LCase(StrMakeIt)
                Case "make"
                    Try
                        My.Computer.FileSystem.CreateDirectory(ApplicationPath & "\" & StrDir)
                    Catch ex As Exception
                        ' After the message, End stops the whole application at once; no later
                        ' code or form closing logic runs.
                        MsgBox("Error!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
                        End
                    Finally

                    End Try
            End Select
        Else
            CheckExistingDir = True
        End If
    End Function

    ''' <summary>
    ''' Checks ApplicationPath\&lt;StrFile&gt; exactly as given. With "make" it creates that file
    ''' empty. The result is False whenever the checked name was missing. A creation failure ends
    ''' the application after the message.
    ''' </summary>
    Function CheckExistingFile(ByVal StrFile, ByVal StrMakeIt)
        ' StrFile may include a subfolder, since it is only appended after ApplicationPath and a
        ' backslash.
        CheckExistingFile = False
        ' Dir with no attribute argument searches for normal files. A result of "" means no
        ' matching file.
        If Dir(ApplicationPath & "\" & StrFile) = "" Then
            Select Case LCase(StrMakeIt)
                Case "make"
                    Try
                        Dim strNewProfileNameSource As String = ApplicationPath & "\" & StrFile
                        ' Opening a StreamWriter and closing it right away leaves a zero-length
                        ' file on disk.
                        Dim objwriterPro As New System.IO.StreamWriter(strNewProfileNameSource)
                        objwriterPro.Close()
                    Catch ex As Exception
                        MsgBox("Error!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
                        End
                    Finally

                    End Try
            End Select
        Else
            CheckExistingFile = True
        End If
    End Function
#End Region

    ''' <summary>
    ''' Returns the Image of one of the Config form's banner picture boxes: GameRef 1 gives IconOFP,
    ''' 2 gives IconARMA, 3 gives IconARMAIIsteam and 4 gives IconARMAII. Reading these controls
    ''' goes through the Config default instance, so the Config form must be available.
    ''' </summary>
    Function GetGameBanner(ByVal GameRef)
        ' Default for any GameRef outside 1 to 4, including 0 or Nothing. It is the same image
        ' that case 4 returns.
        GetGameBanner = Config.IconARMAII.Image
        ' GameRef is untyped, so a string such as "3" also matches Case 3 through implicit
        ' conversion.
        Select Case GameRef
            Case 1
                GetGameBanner = Config.IconOFP.Image
            Case 2
                GetGameBanner = Config.IconARMA.Image
            Case 3
                GetGameBanner = Config.IconARMAIIsteam.Image
            Case 4
                GetGameBanner = Config.IconARMAII.Image
        End Select
    End Function

#End Region
End Module
