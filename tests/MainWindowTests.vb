''' <summary>
''' Exercises the main launcher window end to end: each test runs inside Run, builds a game folder
''' and config files, starts the form, then drives its controls and checks list contents, status
''' labels and the command line that CreateCommandLine builds. Launch takes profile arrays whose
''' first item is the profile name and whose remaining items are that profile's lines. Tests read
''' and change the shared zenroRa.VarsCfg values, so expectations such as the CPU count flags depend
''' on what a test has set there. Pump lets queued UI work run before assertions that follow a click
''' or a form opening.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Sub StartReadsTheConfigAndMakesTheDefaultFiles()
        Run(Sub()
                Fresh()
                Dim exe = Game("games\a1\arma.exe")
                ' The config points ArmaPath at the first game's exe and makes game 2 the default,
                ' so the generated Default profile is expected to carry GameID=2 and the folder
                ' keys ending in 2 feed the addon and sound lists.
                Write("DOWconfig.cfg", "[config]", "ArmaPath=" & exe, "DefaultGame=2", "Skin=clear",
                      "AddonFolder2=@cba", "ModSoundFolder2=@jsrs")
                Dim main = Start()
                Assert.Equal({"@cba"}, main.AddonRdy.Items.Cast(Of String)())
                Assert.Equal({"@jsrs"}, main.SoundRdy.Items.Cast(Of String)())
                Assert.Contains("GameID=2", Read("Profiles\Default.cfg"))
                ' Besides the default profile, starting is expected to create SteamID.cfg and an
                ' empty servers.cfg with its section header.
                Assert.Contains("steam_id=33910", Read("SteamID.cfg"))
                Assert.Contains("[servers list]", Read("servers.cfg"))
                Assert.Equal("Default", main.ListProfiles.SelectedItem)
                Assert.Equal(zenroRa.VarsCfg.IsYesVal, main.StripArmaAvailable.Text)
                Assert.True(main.ButEngage.Enabled)
                ' A readable config means the config dialog stays hidden; the next test shows the
                ' opposite case.
                Assert.False(Forms.Config.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub StartWithoutConfigOpensConfig()
        Run(Sub()
                Fresh()
                Start()
                ' With no DOWconfig.cfg the config dialog opens and the main window is disabled
                ' until it is dealt with.
                Assert.True(Forms.Config.Visible)
                Assert.False(Forms.Main.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub ChoosingAProfileLoadsIt()
        Run(Sub()
                ' Alpha stores its server in lower case as "local two", yet the assertions below
                ' expect the stored "Local Two" name to be matched and its address and port used.
                Dim main = Launch({"Alpha", "WindowMode=1", "EmptyWorld=1", "GameID=4", "Addon=@a2mod",
                                   "SoundMod=@a2snd", "CustomParam=nologs", "CustomParam=-maxmem=512", "server=local two"},
                                  {"Beta", "SkipIntro=1", "GameID=2", "Addon=@ace"})
                ' Alpha is expected to be selected first, and its SkipIntro absence leaves
                ' ChkIntro unchecked.
                Assert.Equal("Alpha", main.ListProfiles.SelectedItem)
                Assert.False(main.ChkIntro.Checked)
                Assert.True(main.ChkWindow.Checked And main.Chkworld.Checked)
                Assert.Equal({"@a2mod"}, main.AddonRdy.SelectedItems.Cast(Of String)())
                Assert.Equal("@a2snd", main.SoundRdy.SelectedItem)
                ' Both CustomParam lines are selected, including the one that already starts with
                ' a dash.
                Assert.Equal(2, main.CustomParam.SelectedItems.Count)
                Assert.Equal("Local Two", zenroRa.VarsCfg.JoinServer)
                Assert.Contains(" -connect=localhost -port=2402 ", main.CreateCommandLine())
                Assert.Equal(zenroRa.VarsCfg.TitGame4, main.StripArmaPath.Text)

                ' Switching profile reloads every control: Beta's game 2 lists both @cba and @ace
                ' with only @ace selected, it has no custom parameters, and with no server line
                ' JoinServer falls back to LangShowServerName2.
                main.ListProfiles.SelectedItem = "Beta"
                Assert.True(main.ChkIntro.Checked)
                Assert.False(main.ChkWindow.Checked)
                Assert.Equal({"@cba", "@ace"}, main.AddonRdy.Items.Cast(Of String)())
                Assert.Equal({"@ace"}, main.AddonRdy.SelectedItems.Cast(Of String)())
                Assert.Equal(0, main.CustomParam.Items.Count)
                Assert.Equal(zenroRa.VarsCfg.LangShowServerName2, zenroRa.VarsCfg.JoinServer)
                Assert.Equal(zenroRa.VarsCfg.IsYesVal, main.StripArmaAvailable.Text)
                Assert.True(main.ButEngage.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub AProfileForAGameNotFoundCannotEngage()
        Run(Sub()
                ' GameID=1 has no exe in the test folder, so the game shows as not available,
                ' Engage is disabled and no addons are listed.
                Dim main = Launch({"Ofp", "GameID=1"})
                Assert.Equal(zenroRa.VarsCfg.TitGame1, main.StripArmaPath.Text)
                Assert.Equal(zenroRa.VarsCfg.IsNotVal, main.StripArmaAvailable.Text)
                Assert.False(main.ButEngage.Enabled)
                Assert.Empty(main.AddonRdy.Items)
            End Sub)
    End Sub

    <Fact>
    Sub TestCommandLineShowsItAndDisablesMain()
        Run(Sub()
                Dim main = Launch({"Ofp", "GameID=1", "WindowMode=1"})
                ' Test works even when Engage is disabled; it opens the help form with the command
                ' line and a warning while the main window stays disabled until ScanCancel closes
                ' it.
                main.ButTest.PerformClick()
                Pump()
                Assert.True(Forms.help.Visible)
                Assert.False(main.Enabled)
                Assert.Contains("flashpoint.exe -window", Forms.help.Helptext.Text)
                Assert.Contains("WARNING!", Forms.help.Helptext.Text)
                Forms.help.ScanCancel.PerformClick()
                Pump()
                Assert.True(main.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub EngageStartsTheGameWithTheCommandLine()
        Run(Sub()
                Dim main = Launch({"Alpha", "WindowMode=1", "GameID=4", "Addon=@a2mod", "CustomParam=nologs"})
                main.ButEngage.PerformClick()
                ' The wait gives the started process time to record its command line before
                ' Started reads it.
                Pump(500)
                ' Order traced from the profile: exe name, then -window, then the custom parameter
                ' with a dash added ("nologs" becomes "-nologs"), then -mod with the addon.
                Assert.Equal("arma2.exe -window -nologs -mod=@a2mod", Started("games\a2\"))
            End Sub)
    End Sub

    <Fact>
    Sub TheSteamGameStartsThroughSteam()
        Run(Sub()
                Dim main = Launch({"Steam", "GameID=3"})
                Assert.True(main.ButEngage.Enabled)
                main.ButEngage.PerformClick()
                Pump(500)
                ' Game 3 is launched through steam.exe with -applaunch; under the current VarsCfg
                ' values the line ends with -winxp and -cpuCount=4.
                Assert.Equal("steam.exe -applaunch 33900 -winxp -cpuCount=4", Started("steam\"))
                zenroRa.VarsCfg.ForceCore = 1
                zenroRa.VarsCfg.ForceSLI = 0
                ' After ForceCore=1 and ForceSLI=0 the same profile drops -winxp and the count
                ' becomes -cpuCount=2.
                Assert.EndsWith("steam.exe -applaunch 33900 -cpuCount=2", main.CreateCommandLine())
            End Sub)
    End Sub

    <Fact>
    Sub OptionsMakeTheirFlags()
        Run(Sub()
                Dim main = Launch({"Arma", "GameID=2", "SkipIntro=1", "WindowMode=1", "EmptyWorld=1", "QueenGambit=1",
                                   "CustomParam=-maxmem=512", "CustomParam=nologs", "Addon=@cba", "Addon=@ace", "SoundMod=@jsrs"})
                ' Flag order expected: -nosplash, -window, -world=empt, custom parameters in
                ' profile order with dashes added where missing, then one -mod list of addons
                ' followed by the sound mod, joined by semicolons.
                Dim flags = " -nosplash -window -world=empt -maxmem=512 -nologs -mod=@cba;@ace;@jsrs"
                ' QueenGambit=1 alone does not enable ChkQueen; it stays disabled while the first
                ' game's folder has no DBE1\addons directory.
                Assert.False(main.ChkQueen.Enabled)
                Assert.EndsWith("arma.exe" & flags, main.CreateCommandLine())

                Directory.CreateDirectory(Path.Combine(Folder, "games/a1/DBE1/addons"))
                ' Deselecting then reselecting index 0 forces the profile to load again so the new
                ' DBE1 folder is noticed.
                main.ListProfiles.SelectedIndex = -1
                main.ListProfiles.SelectedIndex = 0
                Assert.True(main.ChkQueen.Enabled)
                ' Once enabled, DBE1 is inserted into the mod list after the addons and before the
                ' sound mod.
                Assert.EndsWith("arma.exe" & flags.Replace(";@jsrs", ";DBE1;@jsrs"), main.CreateCommandLine())
            End Sub)
    End Sub

    <Fact>
    Sub AProfileWithACustomGameListsEveryAddon()
        Run(Sub()
                ' GameID=0 with a CustomGame path: %folder% is expected to be replaced by the test
                ' folder in Windows form, the addon list holds every known addon, and the exe path
                ' starts the command line.
                Dim main = Launch({"Custom", "GameID=0", "CustomGame=%folder%\games\a2\arma2.exe", "Addon=@a2mod"})
                Assert.Equal({"@cba", "@ace", "@a2mod"}, main.AddonRdy.Items.Cast(Of String)())
                Assert.Equal(zenroRa.VarsCfg.IsCustom, main.StripArmaPath.Text)
                Assert.True(main.ButEngage.Enabled)
                Assert.Equal(Windows(Folder) & "\games\a2\arma2.exe -mod=@a2mod", main.CreateCommandLine())
            End Sub)
    End Sub

    <Fact>
    Sub AServerRowJoinsTheCommandLineUntilUnselected()
        Run(Sub()
                Dim main = Launch({"Arma", "GameID=2"})
                ' Column 0 of ServerList holds the server names read from servers.cfg.
                Assert.Equal({"Local One", "Local Two"}, Enumerable.Range(0, 2).Select(Function(r) main.ServerList.Item(0, r).Value))
                ' Making a row current shows its name after LangShowServerName and appends
                ' -connect and -port, plus -password when the row has one.
                main.ServerList.CurrentCell = main.ServerList.Item(0, 0)
                Assert.Equal(zenroRa.VarsCfg.LangShowServerName & "Local One", main.ShowServerName.Text)
                Assert.EndsWith(" -connect=127.0.0.1 -port=2302 -password=secret", main.CreateCommandLine())
                ' Moving to another row replaces the previous connect flags rather than adding to
                ' them.
                main.ServerList.CurrentCell = main.ServerList.Item(0, 1)
                Assert.EndsWith(" -connect=localhost -port=2402", main.CreateCommandLine())
                ' Unselecting removes every -connect flag and disables the unselect button itself.
                main.ButUnsel2.PerformClick()
                Assert.DoesNotContain("-connect", main.CreateCommandLine())
                Assert.False(main.ButUnsel2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub PingFillsPingAndTtl()
        Run(Sub()
                Dim main = Launch()
                ' Refresh pings each listed server; column 3 gets a time ending in " ms" and
                ' column 4 a numeric TTL.
                main.ButRefresh.PerformClick()
                For row = 0 To 1
                    Assert.EndsWith(" ms", CStr(main.ServerList.Item(3, row).Value))
                    Assert.True(IsNumeric(main.ServerList.Item(4, row).Value))
                Next
            End Sub)
    End Sub
End Class
