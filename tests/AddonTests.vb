''' <summary>
''' Checks the addon manager: choosing a game, moving, removing, saving, cancelling, manual adding
''' and scanning. Manage builds Launch's launcher, makes mod folders beside the executable in
''' cfgGamePath, then clicks through the game picker, so each test starts in one game's manager.
''' Clicks that open or close windows are followed by Pump; Reply answers confirmations and Choice
''' answers folder dialogs.
''' </summary>
Public Class AddonTests

    ''' <summary>The launcher's addon manager for the game whose button is given.</summary>
    Private Function Manage(ByVal choose As Func(Of zenroRa.SelectGame, Button)) As zenroRa.ManageAddon
        Launch()
        ' The scan test expects only @new1, @new2 and @snd from these: @cba and @JSRS (as @jsrs)
        ' are already listed, and AddOns and @noaddons are not offered.
        For Each modFolder In {"@cba\addons", "@new1\addons", "@new2\addons", "@snd\addons", "AddOns\addons", "@noaddons", "@JSRS"}
            ' The launcher's backslash path is turned into slashes before the folders are made.
            Directory.CreateDirectory(Path.Combine(zenroRa.VarsCfg.MakeClosePath(zenroRa.VarsCfg.cfgGamePath), modFolder).Replace("\", "/"))
        Next
        Forms.Main.ButAddons.PerformClick()
        Pump()
        choose(Forms.SelectGame).PerformClick()
        Pump()
        Return Forms.ManageAddon
    End Function

    <Fact>
    Sub SelectGameOffersTheGamesFound()
        Run(Sub()
                Launch()
                Forms.Main.ButAddons.PerformClick()
                Pump()
                Dim pick = Forms.SelectGame
                Assert.True(pick.Visible)
                ' The main window stays disabled while the picker is open, until it is cancelled.
                Assert.False(Forms.Main.Enabled)
                ' Game 1 is off because Launch's OfpPath names a file it never creates.
                Assert.Equal({True, True, True, False}, {pick.GoGame4.Enabled, pick.GoGame3.Enabled, pick.GoGame2.Enabled, pick.GoGame1.Enabled})
                pick.ButCancel.PerformClick()
                Pump()
                Assert.True(Forms.Main.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub OneGameFoundGoesStraightToTheManager()
        Run(Sub()
                Fresh()
                ' Only ArmaPath is given, so one game is found and the picker is skipped in favour
                ' of game 2's manager.
                Write("DOWconfig.cfg", "ArmaPath=" & Game("games\a1\arma.exe"), "Closebox=0", "AddonFolder2=@cba", "AddonFolder4=@a2mod")
                Start()
                Forms.Main.ButAddons.PerformClick()
                Pump()
                Assert.True(Forms.ManageAddon.Visible)
                Assert.Equal(2, zenroRa.VarsCfg.TempGame)
                Assert.Equal({"@cba"}, Listed(Forms.ManageAddon.ListBoxAddons))
            End Sub)
    End Sub

    <Fact>
    Sub MoveCarriesTheSelectedFoldersAcrossButNotOnesAlreadyThere()
        Run(Sub()
                Dim manager = Manage(Function(pick) pick.GoGame2)
                ' Launch writes @cba before @ace, so the lists are shown sorted.
                Assert.Equal({"@ace", "@cba"}, Listed(manager.ListBoxAddons))
                Assert.Equal({"@jsrs"}, Listed(manager.ListBoxSounds))
                manager.ListBoxSounds.Items.Add("@CBA")
                manager.ListBoxAddons.SetSelected(0, True)
                manager.ListBoxAddons.SetSelected(1, True)
                manager.ButAddonMove.PerformClick()
                ' @cba stays behind: the sound list already holds @CBA, and the duplicate check
                ' ignores case.
                Assert.Equal({"@cba"}, Listed(manager.ListBoxAddons))
                Assert.Equal({"@ace", "@CBA", "@jsrs"}, Listed(manager.ListBoxSounds))
                manager.ListBoxSounds.SetSelected(2, True)
                manager.ButSoundMove.PerformClick()
                Assert.Equal({"@cba", "@jsrs"}, Listed(manager.ListBoxAddons))
            End Sub)
    End Sub

    <Fact>
    Sub RemoveTakesOutTheSelectedFoldersWhenConfirmed()
        Run(Sub()
                Dim manager = Manage(Function(pick) pick.GoGame2)
                manager.ListBoxAddons.SetSelected(0, True)
                manager.ListBoxAddons.SetSelected(1, True)
                ' Answering No to the confirmation must leave both folders listed.
                Reply = DialogResult.No
                manager.ButAddonDel.PerformClick()
                Assert.Equal(2, manager.ListBoxAddons.Items.Count)
                Reply = DialogResult.Yes
                manager.ButAddonDel.PerformClick()
                Assert.Empty(manager.ListBoxAddons.Items)
                manager.ListBoxSounds.SetSelected(0, True)
                manager.ButSoundDel.PerformClick()
                Assert.Empty(manager.ListBoxSounds.Items)
            End Sub)
    End Sub

    <Fact>
    Sub SaveRebuildsTheListsOfEveryGame()
        Run(Sub()
                Dim manager = Manage(Function(pick) pick.GoGame2)
                manager.ListBoxAddons.Items.Add("@new1")
                manager.ListBoxSounds.Items.Clear()
                manager.ButSaveAddons.PerformClick()
                Pump()
                Dim saved = Read("DOWconfig.cfg")
                Dim lists = saved.Substring(saved.IndexOf("[addons]"))
                ' Game 2's addons are rewritten in list order, game 4's entries are kept, game 2's
                ' cleared sounds drop out, and each section ends with a blank line.
                Assert.Equal(String.Join(Environment.NewLine, {"[addons]", "AddonFolder2=@ace", "AddonFolder2=@cba", "AddonFolder2=@new1",
                                                               "AddonFolder4=@a2mod", "", "[sound mods]", "ModSoundFolder4=@a2snd", "", ""}), lists)
                ' The main window's ready lists then hold the mods of both games.
                Assert.Equal({"@ace", "@cba", "@new1", "@a2mod"}, Listed(Forms.Main.AddonRdy))
                Assert.Equal({"@a2snd"}, Listed(Forms.Main.SoundRdy))
                Assert.True(Forms.Main.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub CancelDiscardsTheEdits()
        Run(Sub()
                Dim manager = Manage(Function(pick) pick.GoGame4)
                Dim before = Read("DOWconfig.cfg")
                manager.ListBoxAddons.Items.Clear()
                manager.ButCancel.PerformClick()
                Pump()
                Assert.Equal(before, Read("DOWconfig.cfg"))
                ' The shared addon table keeps the size loaded from Launch's config (Restart
                ' starts it at upper bound 0), so cancel did not apply the cleared list.
                Assert.Equal(3, UBound(zenroRa.VarsCfg.ListOfAddons, 2))
            End Sub)
    End Sub

    <Fact>
    Sub ManualAddTakesTheLastFolderNameOnce()
        Run(Sub()
                Dim manager = Manage(Function(pick) pick.GoGame2)
                manager.ButAddManual.PerformClick()
                Pump()
                Dim adder = Forms.ManualAdd
                Assert.False(manager.Enabled)
                ' Choice answers the folder dialog Button3 opens; only the last folder name goes
                ' into the box.
                Choice = Path.Combine(Folder, "games/a1/@new1")
                adder.Button3.PerformClick()
                Assert.Equal("@new1", adder.AddFolder.Text)
                adder.ManAdd.PerformClick()
                Pump()
                Assert.Contains("@new1", Listed(manager.ListBoxAddons))
                Assert.True(manager.Enabled)

                manager.ButSoundManual.PerformClick()
                Pump()
                ' @JSRS is already a sound mod as @jsrs, so adding it shows
                ' ManualAddAlreadySFolder, keeps the window open and leaves the list alone.
                Choice = Path.Combine(Folder, "games/a1/@JSRS")
                Forms.ManualAdd.Button3.PerformClick()
                Forms.ManualAdd.ManAddSound.PerformClick()
                Pump()
                Assert.Equal({zenroRa.VarsCfg.ManualAddAlreadySFolder}, Messages)
                Assert.True(Forms.ManualAdd.Visible)
                Assert.Equal({"@jsrs"}, Listed(manager.ListBoxSounds))
            End Sub)
    End Sub

    <Fact>
    Sub ScanListsNewModFoldersAndAddsTheSelectedOnes()
        Run(Sub()
                Dim manager = Manage(Function(pick) pick.GoGame2)
                manager.ButScanMods.PerformClick()
                Pump()
                Dim scan = Forms.ScanAddons
                ' Every new folder found starts selected; the order is not checked.
                Assert.Equal({"@new1", "@new2", "@snd"}, Listed(scan.ListBox1).OrderBy(Function(name) name))
                Assert.Equal(3, scan.ListBox1.SelectedItems.Count)
                scan.InvSelAll.PerformClick()
                Assert.Equal(0, scan.ListBox1.SelectedItems.Count)
                scan.Selall.PerformClick()
                scan.Unselall.PerformClick()
                ' Only @snd is picked, so inverting leaves @new1 and @new2.
                scan.ListBox1.SetSelected(scan.ListBox1.Items.IndexOf("@snd"), True)
                scan.InvSelAll.PerformClick()
                Assert.Equal({"@new1", "@new2"}, scan.ListBox1.SelectedItems.Cast(Of String)().OrderBy(Function(name) name))
                ' Added folders leave the scan list, so select all then picks only @snd for
                ' ScanAddSound.
                scan.ScanAdd.PerformClick()
                scan.Selall.PerformClick()
                scan.ScanAddSound.PerformClick()
                Assert.Empty(scan.ListBox1.Items)
                Assert.Equal({"@ace", "@cba", "@new1", "@new2"}, Listed(manager.ListBoxAddons))
                Assert.Equal({"@jsrs", "@snd"}, Listed(manager.ListBoxSounds))
                ' Closing the scan window enables the manager again.
                scan.ScanCancel.PerformClick()
                Pump()
                Assert.True(manager.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub ScanWithNothingToAddGreysTheList()
        Run(Sub()
                Dim manager = Manage(Function(pick) pick.GoGame4)
                manager.ButScanMods.PerformClick()
                Pump(700)
                Dim scan = Forms.ScanAddons
                Assert.Empty(scan.ListBox1.Items)
                ' Game 4 has no folder to add, so the list is empty and greyed while Timer1 keeps
                ' running.
                Assert.False(scan.ListBox1.Enabled)
                Assert.True(scan.Timer1.Enabled)
            End Sub)
    End Sub
End Class
