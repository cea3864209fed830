''' <summary>
''' Checks the configuration window: showing the saved paths and checking them as they are typed,
''' Steam paths and app ids, browsing, saving and cancelling, the help window, skins and languages.
''' OpenConfig clicks the main window's Config button and pumps; most tests start from Launch's
''' launcher, and those that save check DOWconfig.cfg and the other files, and what a restarted
''' launcher reads from them.
''' </summary>
Public Class ConfigTests

    Private Function OpenConfig() As zenroRa.Config
        Forms.Main.ButConfig.PerformClick()
        Pump()
        Return Forms.Config
    End Function

    <Fact>
    Sub ConfigShowsTheSavedPathsAndChecksThemAsTheyChange()
        Run(Sub()
                Launch()
                Dim config = OpenConfig()
                Assert.True(config.Visible)
                Assert.False(Forms.Main.Enabled)
                Assert.Equal(zenroRa.VarsCfg.cfgGame2Path, config.ArmaIIPath.Text)
                ' Launch's OfpPath names a file it never creates, so that label is marked invalid.
                Assert.EndsWith("(*invalid path)", config.LabOFPpath.Text)
                Assert.Equal(zenroRa.VarsCfg.GameArmaSpath, config.LabArmaPath.Text)
                ' Only games with a valid path are offered as default, in the order 4, 3, 2, with
                ' the saved DefaultGame=2 selected.
                Assert.Equal({zenroRa.VarsCfg.TitGame4, zenroRa.VarsCfg.TitGame3, zenroRa.VarsCfg.TitGame2}, config.DefGame.Items.Cast(Of String)())
                Assert.Equal(zenroRa.VarsCfg.TitGame2, config.DefGame.SelectedItem)

                ' Typing a missing file marks the label at once and drops game 2 from the default
                ' choices.
                config.ArmaPath.Text = Windows(Folder) & "\games\a1\nothing.exe"
                Assert.EndsWith("(*invalid path)", config.LabArmaPath.Text)
                Assert.DoesNotContain(zenroRa.VarsCfg.TitGame2, config.DefGame.Items.Cast(Of String)())
                Write("games\a1\readme.txt", "not a game")
                ' An existing file is still marked invalid here.
                config.ArmaPath.Text = Windows(Folder) & "\games\a1\readme.txt"
                Assert.EndsWith("(*invalid path)", config.LabArmaPath.Text)
                ' An empty path is not marked invalid.
                config.ArmaPath.Text = ""
                Assert.Equal(zenroRa.VarsCfg.GameArmaSpath, config.LabArmaPath.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TheSteamGamePathIsKeptRelativeToSteam()
        Run(Sub()
                Launch()
                Dim moved = Game("steam\games\x\arma2.exe")
                Dim config = OpenConfig()
                ' A full path inside Steam's folder is rewritten relative to it and reported ok.
                config.ArmaSteamGamePath.Text = moved
                Assert.Equal("games\x\arma2.exe", config.ArmaSteamGamePath.Text)
                Assert.EndsWith("(ok.)", config.OnSteamDir.Text)
                ' A relative path to a missing file is replaced with SteamPath.
                config.ArmaSteamGamePath.Text = "games\x\nothing.exe"
                Assert.Equal(zenroRa.VarsCfg.SteamPath, config.ArmaSteamGamePath.Text)
                ' With the file at Launch's OnSteamPath gone, the same entry is reported not
                ' found.
                File.Delete(Path.Combine(Folder, "steam/steamapps/common/arma 2/arma2.exe"))
                config.ArmaSteamGamePath.Text = "games\x\nothing.exe"
                Assert.EndsWith("(not found)", config.OnSteamDir.Text)
                ' A Steam executable that does not exist disables the game path box.
                config.ArmaIISteamPath.Text = Windows(Folder) & "\steam\nothing.exe"
                Assert.False(config.ArmaSteamGamePath.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub TheSteamAppIdsComeFromSteamIdCfg()
        Run(Sub()
                Fresh()
                ' Only steam_id lines become app ids, as integers; other keys are skipped.
                Write("SteamID.cfg", "steam_id=11111", "other=1", "steam_id=33900")
                ' This DOWconfig.cfg has no [config] heading, yet its ArmaSteamID picks the
                ' selected id.
                Write("DOWconfig.cfg", "ArmaSteamID=33900")
                Start()
                Dim config = OpenConfig()
                Assert.Equal({11111, 33900}, config.SteamAppID.Items.Cast(Of Integer)())
                Assert.Equal(33900, config.SteamAppID.SelectedItem)
            End Sub)
    End Sub

    <Fact>
    Sub BrowseFillsThePathBox()
        Run(Sub()
                Launch()
                Dim config = OpenConfig()
                ' Choice answers the file dialog Button3 opens, and the box takes it unchanged.
                Choice = Path.Combine(Folder, "games/a2/arma2.exe")
                config.Button3.PerformClick()
                Assert.Equal(Choice, config.ArmaPath.Text)
            End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheConfigThatTheNextStartReads()
        Run(Sub()
                Launch()
                ' Removing servers.cfg and Profiles shows that saving writes them afresh.
                File.Delete(Path.Combine(Folder, "servers.cfg"))
                Directory.Delete(Path.Combine(Folder, "Profiles"), True)
                Dim config = OpenConfig()
                config.DefGame.SelectedItem = zenroRa.VarsCfg.TitGame4
                config.SetSLI.Checked = False
                config.SetCore.SelectedIndex = 1
                config.SteamAppID.SelectedItem = 33910
                config.SkinMar.Checked = True
                config.DefClose.Checked = True
                config.ButtonSaveConfig.PerformClick()
                Pump()
                Assert.False(config.Visible)
                ' DefClose is copied to the main window's close check box.
                Assert.True(Forms.Main.CloseVelsaVik.Checked)
                Dim saved = Read("DOWconfig.cfg")
                ' Each line is matched with its newline, so a whole line must match; OnSteamPath
                ' stays relative, and Launch's addon and sound entries survive the save.
                For Each line In {"Arma2Path=" & zenroRa.VarsCfg.cfgGame2Path, "OnSteamPath=steamapps\common\arma 2\arma2.exe",
                                  "DefaultGame=4", "Skin=marpat", "ArmaSteamID=33910", "ForceSLI=0", "ForceCore=1", "Closebox=1",
                                  "AddonFolder2=@cba", "AddonFolder4=@a2mod", "ModSoundFolder2=@jsrs"}
                    Assert.Contains(line & Environment.NewLine, saved)
                Next
                Assert.Contains("[servers list]", Read("servers.cfg"))
                Assert.Contains("GameID=4", Read("Profiles\Default.cfg"))

                ' Restart clears the shared state and windows, so the values below come only from
                ' the saved files.
                Restart()
                Start()
                Assert.Equal("4", zenroRa.VarsCfg.cfgDefaultGame)
                Assert.Equal(1, zenroRa.VarsCfg.ForceCore)
                Assert.Equal("marpat", zenroRa.VarsCfg.SetSkin)
                ' With game 4 now the default, the ready list holds only its addon.
                Assert.Equal({"@a2mod"}, Forms.Main.AddonRdy.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Sub CancelWritesNothing()
        Run(Sub()
                Launch()
                Dim before = Read("DOWconfig.cfg")
                Dim config = OpenConfig()
                ' The cleared path must not reach DOWconfig.cfg, which is compared whole.
                config.ArmaPath.Text = ""
                config.ButtonCancelConfig.PerformClick()
                Pump()
                Assert.False(config.Visible)
                Assert.True(Forms.Main.Enabled)
                Assert.Equal(before, Read("DOWconfig.cfg"))
            End Sub)
    End Sub

    <Fact>
    Sub SteamHelpKeepsConfigDisabledUntilClosed()
        Run(Sub()
                Launch()
                Dim config = OpenConfig()
                config.Button5.PerformClick()
                Pump()
                Assert.StartsWith("Setting ArmA II Steam version", Forms.help.Helptext.Text)
                ' Config stays disabled while the help window is open.
                Assert.False(config.Enabled)
                Forms.help.ScanCancel.PerformClick()
                Pump()
                Assert.True(config.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub EachSkinGivesTheMainWindowItsLook()
        Run(Sub()
                Launch()
                Dim main = Forms.Main
                For Each skin In {"marpat", "wood", "clear"}
                    ' Saving closes the window, so config is opened afresh for each skin, with
                    ' exactly one skin box checked.
                    Dim config = OpenConfig()
                    config.SkinMar.Checked = skin = "marpat"
                    config.SkinWood.Checked = skin = "wood"
                    config.SkinClear.Checked = skin = "clear"
                    config.ButtonSaveConfig.PerformClick()
                    Pump()
                    Select Case skin
                        Case "marpat"
                            ' Assert.Same checks that the background is the very image object from
                            ' ImageContainer.
                            Assert.Same(Forms.ImageContainer.Marpat.Image, main.BackgroundImage)
                            Assert.Equal(Drawing.Color.Yellow, main.GrpSelProf.ForeColor)
                        Case "wood"
                            Assert.Same(Forms.ImageContainer.Woodland.Image, main.BackgroundImage)
                        Case "clear"
                            ' The clear skin has no background and takes its colours from About's
                            ' Label3 and Config's GroupBox1.
                            Assert.Null(main.BackgroundImage)
                            Assert.Equal(Forms.About.Label3.ForeColor, main.CustomGame.ForeColor)
                            Assert.Equal(Forms.Config.GroupBox1.ForeColor, main.GrpSelProf.ForeColor)
                    End Select
                Next
            End Sub)
    End Sub

    <Fact>
    Sub ChoosingALanguageRelabelsTheWindows()
        Run(Sub()
                ' Choosing the language changes shared text fields; these two are restored in
                ' Finally, so later tests see the built-in text even if this one fails.
                Dim saved = {zenroRa.VarsCfg.LangButTest, zenroRa.VarsCfg.Config_ButtonSaveConfig}
                Try
                    Launch()
                    ' The English.cfg next to the test binary is copied into the fresh folder's
                    ' langs.
                    Write("langs\English.cfg", File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "langs/English.cfg")))
                    ' The quotes and the spaces around and inside the value are dropped, so Try =
                    ' it is read as Try=it.
                    Write("langs\Test.cfg", "strLang LangButTest = ""Try = it""", "strLang Config_ButtonSaveConfig=Keep")
                    Dim config = OpenConfig()
                    ' Every .cfg in langs is offered by name, without its extension.
                    Assert.Equal({"English", "Test"}, config.LangSelector.Items.Cast(Of String)().OrderBy(Function(name) name))
                    config.LangSelector.SelectedItem = "Test"
                    config.ButtonSaveConfig.PerformClick()
                    Pump()
                    Assert.Equal("Try=it", Forms.Main.ButTest.Text)
                    Assert.Equal("Keep", OpenConfig().ButtonSaveConfig.Text)
                    Assert.Contains("Lang=Test" & Environment.NewLine, Read("DOWconfig.cfg"))
                Finally
                    zenroRa.VarsCfg.LangButTest = saved(0)
                    zenroRa.VarsCfg.Config_ButtonSaveConfig = saved(1)
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub EnglishGivesEveryKeyReadLangKnowsItsBuiltInText()
        Run(Sub()
                Fresh()
                Write("langs\English.cfg", File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "langs/English.cfg")))
                ' Every public shared String of VarsCfg except ApplicationPath, which Fresh
                ' pointed at the new folder.
                Dim fields = GetType(zenroRa.VarsCfg).GetFields().Where(Function(f) f.FieldType Is GetType(String) AndAlso f.Name <> "ApplicationPath").ToList()
                Dim before = fields.ToDictionary(Function(f) f.Name, Function(f) CStr(f.GetValue(Nothing)))
                ' Setting every field to ? makes the ones ReadLang fills stand out; all are put
                ' back before the asserts, so a failure leaves no ? behind.
                fields.ForEach(Sub(f) f.SetValue(Nothing, "?"))
                zenroRa.VarsCfg.ReadLang("English")
                Dim read = fields.Where(Function(f) CStr(f.GetValue(Nothing)) <> "?").ToDictionary(Function(f) f.Name, Function(f) CStr(f.GetValue(Nothing)))
                fields.ForEach(Sub(f) f.SetValue(Nothing, before(f.Name)))
                Assert.Equal(154, read.Count)
                ' Of those, only two differ from the built-in values; ProfilesFreeName differs
                ' just by its double quotes becoming single ones.
                Assert.Equal({"ProfilesFreeName", "ProfilesFreeNewN"}, read.Keys.Where(Function(name) read(name) <> before(name)))
                Assert.Equal(before("ProfilesFreeName").Replace("""", "'"), read("ProfilesFreeName"))
            End Sub)
    End Sub
End Class
