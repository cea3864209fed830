''' <summary>
''' Covers the profile editor opened from the main window: listing, selecting, creating, copying,
''' deleting, renaming and saving profiles, editing custom parameters, browsing for a custom game
''' and the parameters help page. OpenProfiles starts the main window with the Alpha and Beta
''' profiles plus any extra ones, clicks ButProfiles and returns the open Profiles form, so every
''' test begins with the main window disabled behind it. Edits follow a fixed order: select a
''' profile, press ButEdit to enable GrpData, change controls, then save or cancel. Reply, Choice
''' and Messages stand in for the answers and messages of dialogs, so tests set them before the
''' click that needs them.
''' </summary>
Public Class ProfilesTests

    ''' <summary>
    ''' Alpha holds an empty CustomParam line, which the editor is expected to list as an empty
    ''' entry.
    ''' </summary>
    Private ReadOnly Alpha As String() = {"Alpha", "WindowMode=1", "GameID=4", "Addon=@a2mod", "SoundMod=@a2snd",
                                          "CustomParam=nologs", "CustomParam=", "server=Local Two"}
    Private ReadOnly Beta As String() = {"Beta", "SkipIntro=1", "GameID=2", "Addon=@ace"}

    ''' <summary>
    ''' Extra profile arrays are appended after Alpha and Beta, so those two are always present and
    ''' listed first.
    ''' </summary>
    Private Function OpenProfiles(ByVal ParamArray more()() As String) As zenroRa.Profiles
        Launch({Alpha, Beta}.Concat(more).ToArray())
        Forms.Main.ButProfiles.PerformClick()
        Pump()
        Return Forms.Profiles
    End Function

    <Fact>
    Sub ProfilesListsEveryProfileAndClosingRefreshesMain()
        Run(Sub()
                Dim profiles = OpenProfiles()
                Assert.True(profiles.Visible)
                Assert.False(Forms.Main.Enabled)
                Assert.Equal({"Alpha", "Beta"}, Listed(profiles.ListProfiles))
                ' The file is written while the editor is open; closing it must rescan the folder
                ' so the main list picks up Gamma.
                Write("Profiles\Gamma.cfg", "GameID=2")
                profiles.ScanCancel.PerformClick()
                Pump()
                Assert.True(Forms.Main.Enabled)
                Assert.Equal({"Alpha", "Beta", "Gamma"}, Listed(Forms.Main.ListProfiles))
            End Sub)
    End Sub

    <Fact>
    Sub SelectingAProfileShowsItsData()
        Run(Sub()
                ' Gamma sets ProfileGame=4 and no GameID, yet selecting it later is expected to
                ' show game 4.
                Dim profiles = OpenProfiles({"Gamma", "ProfileGame=4"})
                ' The game chooser offers games 4, 3 and 2 in that order plus Custom; game 1 is
                ' not offered.
                Assert.Equal({zenroRa.VarsCfg.TitGame4, zenroRa.VarsCfg.TitGame3, zenroRa.VarsCfg.TitGame2, "Custom"}, profiles.SetGame.Items.Cast(Of String)())
                profiles.ListProfiles.SelectedItem = "Alpha"
                Assert.Equal("Alpha", profiles.ProfName.Text)
                Assert.True(profiles.ChkWindow.Checked And Not profiles.ChkIntro.Checked)
                Assert.Equal(zenroRa.VarsCfg.TitGame4, profiles.SetGame.SelectedItem)
                Assert.Equal({"@a2mod"}, Listed(profiles.AddonRdy))
                Assert.Equal(1, profiles.AddonRdy.SelectedItems.Count)
                Assert.Equal("@a2snd", profiles.SoundRdy.SelectedItem)
                Assert.Equal({"", "nologs"}, Listed(profiles.CustomParam))
                Assert.Equal("Local Two", profiles.JoinServerOption.SelectedItem)
                ' Selecting a profile only displays it; the data group stays disabled until Edit
                ' or New.
                Assert.False(profiles.GrpData.Enabled)

                profiles.ListProfiles.SelectedItem = "Beta"
                Assert.Equal(zenroRa.VarsCfg.TitGame2, profiles.SetGame.SelectedItem)
                ' Beta's addon list is expected in this order in the editor, which differs from
                ' the main window's @cba, @ace order.
                Assert.Equal({"@ace", "@cba"}, Listed(profiles.AddonRdy))
                ' Beta has no server line, so no server is selected.
                Assert.Equal(-1, profiles.JoinServerOption.SelectedIndex)

                profiles.ListProfiles.SelectedItem = "Gamma"
                Assert.Equal(zenroRa.VarsCfg.TitGame4, profiles.SetGame.SelectedItem)
            End Sub)
    End Sub

    <Fact>
    Sub NewAndCopyTakeTheNextFreeName()
        Run(Sub()
                Dim profiles = OpenProfiles()
                ' New writes its file at once with GameID=2 and opens it for editing.
                profiles.ButNew.PerformClick()
                Assert.Equal("New Profile", profiles.ListProfiles.SelectedItem)
                Assert.True(profiles.GrpData.Enabled)
                Assert.Contains("GameID=2", Read("Profiles\New Profile.cfg"))
                profiles.ButCancel.PerformClick()
                ' Cancel keeps the first new file on disk, so the second New takes the "(1)"
                ' suffix.
                profiles.ButNew.PerformClick()
                Assert.True(File.Exists(Path.Combine(Folder, "Profiles/New Profile(1).cfg")))
                profiles.ButCancel.PerformClick()

                ' Copies follow the same rule: the first is "Alpha - Copy", the next gets "(1)",
                ' and each is a byte-for-byte copy of Alpha.cfg.
                For Each copy In {"Alpha - Copy", "Alpha - Copy(1)"}
                    profiles.ListProfiles.SelectedItem = "Alpha"
                    profiles.ButCopy.PerformClick()
                    Assert.Equal(Read("Profiles\Alpha.cfg"), Read("Profiles\" & copy & ".cfg"))
                Next
                ' Six entries: Alpha, Beta, two new profiles and two copies.
                Assert.Equal(6, profiles.ListProfiles.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteRemovesTheFileOnlyWhenConfirmed()
        Run(Sub()
                Dim profiles = OpenProfiles()
                profiles.ListProfiles.SelectedItem = "Beta"
                ' Reply answers the delete confirmation; No must leave the file in place.
                Reply = DialogResult.No
                profiles.ButDel.PerformClick()
                Assert.True(File.Exists(Path.Combine(Folder, "Profiles/Beta.cfg")))
                Reply = DialogResult.Yes
                ' Beta is selected again so the confirmed delete targets it.
                profiles.ListProfiles.SelectedItem = "Beta"
                profiles.ButDel.PerformClick()
                Assert.False(File.Exists(Path.Combine(Folder, "Profiles/Beta.cfg")))
                Assert.Equal({"Alpha"}, Listed(profiles.ListProfiles))
            End Sub)
    End Sub

    <Fact>
    Sub SaveRenamesAndWritesTheEdits()
        Run(Sub()
                Dim profiles = OpenProfiles()
                profiles.ListProfiles.SelectedItem = "Beta"
                profiles.ButEdit.PerformClick()
                profiles.ProfName.Text = "Zulu"
                profiles.ChkQueen.Checked = True
                profiles.AddCustomLine.Text = "nologs"
                profiles.ButAdd.PerformClick()
                profiles.SetGame.SelectedItem = zenroRa.VarsCfg.TitGame4
                profiles.AddonRdy.SetSelected(profiles.AddonRdy.Items.IndexOf("@a2mod"), True)
                profiles.SoundRdy.SelectedItem = "@a2snd"
                profiles.JoinServerOption.SelectedItem = "Local One"
                profiles.ButSaveAddons.PerformClick()
                ' Saving under a new name removes the old file rather than leaving both.
                Assert.False(File.Exists(Path.Combine(Folder, "Profiles/Beta.cfg")))
                Dim saved = Read("Profiles\Zulu.cfg")
                ' Each expected line is followed by a newline so a longer value cannot match by
                ' prefix; WindowMode=0 appears because Beta never set it, and the sound key is
                ' written as SoundMOD.
                For Each line In {"SkipIntro=1", "WindowMode=0", "QueenGambit=1", "CustomParam=nologs", "Server=Local One",
                                  "GameID=4", "Addon=@a2mod", "SoundMOD=@a2snd"}
                    Assert.Contains(line & Environment.NewLine, saved)
                Next
                ' Switching the game to 4 drops the earlier @ace selection from what is written.
                Assert.DoesNotContain("Addon=@ace", saved)
                Assert.Equal("Zulu", profiles.ListProfiles.SelectedItem)
                Assert.False(profiles.GrpData.Enabled)

                profiles.ButEdit.PerformClick()
                profiles.ChkIntro.Checked = False
                ' Cancel reloads the saved values, so the unchecked intro box returns to checked.
                profiles.ButCancel.PerformClick()
                Assert.True(profiles.ChkIntro.Checked)
            End Sub)
    End Sub

    <Fact>
    Sub ARenameOntoAnotherProfileWritesNothing()
        Run(Sub()
                Dim profiles = OpenProfiles()
                Dim beta = Read("Profiles\Beta.cfg")
                profiles.ListProfiles.SelectedItem = "Alpha"
                profiles.ButEdit.PerformClick()
                profiles.ProfName.Text = "Beta"
                profiles.ButSaveAddons.PerformClick()
                ' Exactly one message is expected, starting with "Error!", and neither profile
                ' file may change.
                Assert.StartsWith("Error!", Messages.Single())
                Assert.Equal(beta, Read("Profiles\Beta.cfg"))
                Assert.True(File.Exists(Path.Combine(Folder, "Profiles/Alpha.cfg")))
            End Sub)
    End Sub

    <Fact>
    Sub CustomParametersAreAddedRemovedAndEdited()
        Run(Sub()
                Dim profiles = OpenProfiles()
                profiles.ListProfiles.SelectedItem = "Beta"
                profiles.ButEdit.PerformClick()
                ' Empty text and a lone dash both keep ButAdd disabled.
                For Each refused In {"", "-"}
                    profiles.AddCustomLine.Text = refused
                    Assert.False(profiles.ButAdd.Enabled)
                Next
                profiles.AddCustomLine.Text = "-nopause"
                profiles.ButAdd.PerformClick()
                profiles.AddCustomLine.Text = "nologs"
                profiles.ButAdd.PerformClick()
                profiles.CustomParam.SelectedIndex = profiles.CustomParam.Items.IndexOf("-nopause")
                ' ParamEdit opens with the selected parameter; saving there replaces it in the
                ' list.
                profiles.ButParamEdit.PerformClick()
                Pump()
                Assert.Equal("-nopause", Forms.ParamEdit.Param.Text)
                Forms.ParamEdit.Param.Text = "-maxmem=512"
                Forms.ParamEdit.ButSaveAddons.PerformClick()
                Pump()
                profiles.CustomParam.SelectedIndex = profiles.CustomParam.Items.IndexOf("nologs")
                ' Removing nologs leaves only the edited parameter.
                profiles.ButRemove.PerformClick()
                Assert.Equal({"-maxmem=512"}, Listed(profiles.CustomParam))
            End Sub)
    End Sub

    <Fact>
    Sub BrowseFillsTheCustomGame()
        Run(Sub()
                Dim profiles = OpenProfiles()
                profiles.ListProfiles.SelectedItem = "Beta"
                profiles.ButEdit.PerformClick()
                profiles.SetGame.SelectedItem = "Custom"
                ' Choice is the path the browse dialog returns; ButCut must copy it unchanged into
                ' CustomGame.
                Choice = Path.Combine(Folder, "games/a2/arma2.exe")
                profiles.ButCut.PerformClick()
                Assert.Equal(Choice, profiles.CustomGame.Text)
            End Sub)
    End Sub

    <Fact>
    Sub HelpShowsTheParametersPageAndItsLinkOpensTheBrowser()
        Run(Sub()
                Dim profiles = OpenProfiles()
                ' An xdg-open file in the test folder's bin directory is put first on PATH, so
                ' opening the link runs it instead of the system one; the assertion expects the
                ' opened address in bin\opened.txt.
                Game("bin\xdg-open", "xdg-open")
                Dim searched = Environment.GetEnvironmentVariable("PATH")
                Environment.SetEnvironmentVariable("PATH", Path.Combine(Folder, "bin") & ":" & searched)
                Try
                    profiles.Button1.PerformClick()
                    Pump()
                    Dim help = Forms.ParamsHelp
                    help.SwArma.PerformClick()
                    ' Switching from the first game's page to the second game's page chooses which
                    ' startup parameters page the link points to.
                    help.SwArmaII.PerformClick()
                    help.Width = 600
                    ' The label is expected to track the form width less 40, here 600 gives 560.
                    Assert.Equal(560, help.BrowLabel.Width)
                    ' LinkLabel has no PerformClick, so its protected OnLinkClicked is called
                    ' through reflection with the first link.
                    GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Invoke(help.LinkLabel1, {New LinkLabelLinkClickedEventArgs(help.LinkLabel1.Links(0))})
                    ' The longer wait lets the started xdg-open finish writing its file.
                    Pump(1000)
                    Assert.Contains("_Startup_Parameters", Read("bin\opened.txt"))
                    help.Button1.PerformClick()
                    Pump()
                    Assert.False(help.Visible)
                Finally
                    ' PATH is restored even on failure so later tests do not find the fake opener.
                    Environment.SetEnvironmentVariable("PATH", searched)
                End Try
            End Sub)
    End Sub
End Class
