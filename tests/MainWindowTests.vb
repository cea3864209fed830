Public Class MainWindowTests

    <Fact>
    Sub StartReadsTheConfigAndMakesTheDefaultFiles()
        Run(Sub()
                Fresh()
                Dim exe = Game("games\a1\arma.exe")
                Write("DOWconfig.cfg", "[config]", "ArmaPath=" & exe, "DefaultGame=2", "Skin=clear",
                      "AddonFolder2=@cba", "ModSoundFolder2=@jsrs")
                Dim main = Start()
                Assert.Equal({"@cba"}, main.AddonRdy.Items.Cast(Of String)())
                Assert.Equal({"@jsrs"}, main.SoundRdy.Items.Cast(Of String)())
                Assert.Contains("GameID=2", Read("Profiles\Default.cfg"))
                Assert.Contains("steam_id=33910", Read("SteamID.cfg"))
                Assert.Contains("[servers list]", Read("servers.cfg"))
                Assert.Equal("Default", main.ListProfiles.SelectedItem)
                Assert.Equal(zenroRa.VarsCfg.IsYesVal, main.StripArmaAvailable.Text)
                Assert.True(main.ButEngage.Enabled)
                Assert.False(Forms.Config.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub StartWithoutConfigOpensConfig()
        Run(Sub()
                Fresh()
                Start()
                Assert.True(Forms.Config.Visible)
                Assert.False(Forms.Main.Enabled)
            End Sub)
    End Sub
End Class
