''' <summary>
''' Checks the favourites window against the main window's server grid and servers.cfg: listing,
''' showing addresses, adding, editing, deleting, double-click, cancel and paste. OpenFavorites
''' opens it on Launch's two servers; Boxes gives the four address parts, the URL and the port in
''' that order, and Servers gives servers.cfg's server= lines, each name||address||port||password.
''' </summary>
Public Class FavoritesTests

    Private Function OpenFavorites() As zenroRa.ManageFav
        Launch()
        Forms.Main.ButFavorites.PerformClick()
        Pump()
        Return Forms.ManageFav
    End Function

    Private Function Boxes(ByVal favorites As zenroRa.ManageFav) As String()
        Return {favorites.IP1.Text, favorites.IP2.Text, favorites.IP3.Text, favorites.IP4.Text, favorites.ServURL.Text, favorites.Port.Text}
    End Function

    Private Function Servers() As String()
        Return File.ReadAllLines(Path.Combine(Folder, "servers.cfg")).Where(Function(line) line.StartsWith("server=")).ToArray()
    End Function

    <Fact>
    Sub FavoritesListsTheGridsServersAndKeepsMainDisabled()
        Run(Sub()
                Dim favorites = OpenFavorites()
                ' Names appear in the order of servers.cfg, and the main window is disabled until
                ' ScanCancel.
                Assert.Equal({"Local One", "Local Two"}, favorites.ListOfServerManage.Items.Cast(Of String)())
                Assert.False(Forms.Main.Enabled)
                favorites.ScanCancel.PerformClick()
                Pump()
                Assert.True(Forms.Main.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub SelectingAServerShowsItsAddressInTheBoxesOrAsUrl()
        Run(Sub()
                Dim favorites = OpenFavorites()
                favorites.ListOfServerManage.SelectedIndex = 0
                Assert.Equal("Local One", favorites.ServName.Text)
                ' A dotted address fills the four boxes and leaves the URL empty; a name goes to
                ' the URL box instead.
                Assert.Equal({"127", "0", "0", "1", "", "2302"}, Boxes(favorites))
                Assert.Equal("secret", favorites.UsePass.Text)
                favorites.ListOfServerManage.SelectedIndex = 1
                Assert.Equal({"", "", "", "", "localhost", "2402"}, Boxes(favorites))
                ' An empty last field gives no password.
                Assert.Equal("", favorites.UsePass.Text)
            End Sub)
    End Sub

    <Fact>
    Sub AddEditAndDeleteChangeTheGridAndServersCfg()
        Run(Sub()
                Dim favorites = OpenFavorites()
                Dim grid = Forms.Main.ServerList
                ' A new server is added as the grid's third row and the last line of servers.cfg,
                ' its address taken from the URL.
                favorites.ButAddFav.PerformClick()
                favorites.ServName.Text = "Local Three"
                favorites.ServURL.Text = "localhost"
                favorites.Port.Text = "2502"
                favorites.UsePass.Text = "pw"
                favorites.ButSaveAddons.PerformClick()
                Assert.Equal("Local Three", grid.Item(0, 2).Value)
                Assert.Equal("server=Local Three||localhost||2502||pw", Servers().Last())

                favorites.ListOfServerManage.SelectedIndex = 0
                favorites.ButEditFav.PerformClick()
                favorites.ServName.Text = "Local Four"
                favorites.IP4.Text = "4"
                favorites.ButSaveAddons.PerformClick()
                Assert.Equal("server=Local Four||127.0.0.4||2302||secret", Servers().First())
                Assert.Equal("Local Four", favorites.ListOfServerManage.Items(0))

                favorites.ListOfServerManage.SelectedIndex = 1
                ' Answering No leaves all three server lines; Yes removes Local Two from the list,
                ' the grid and the file, keeping the others' order.
                Reply = DialogResult.No
                favorites.ButDelFav.PerformClick()
                Assert.Equal(3, Servers().Length)
                Reply = DialogResult.Yes
                favorites.ButDelFav.PerformClick()
                Assert.Equal({"Local Four", "Local Three"}, favorites.ListOfServerManage.Items.Cast(Of String)())
                Assert.Equal({"Local Four", "Local Three"}, Enumerable.Range(0, 2).Select(Function(row) grid.Item(0, row).Value))
                Assert.Equal({"server=Local Four||127.0.0.4||2302||secret", "server=Local Three||localhost||2502||pw"}, Servers())

                ' After the delete, Local Three is at index 1, and its edit rewrites only its
                ' port.
                favorites.ListOfServerManage.SelectedIndex = 1
                favorites.ButEditFav.PerformClick()
                favorites.Port.Text = "9999"
                favorites.ButSaveAddons.PerformClick()
                Assert.Equal("server=Local Three||localhost||9999||pw", Servers().Last())

                ' After a restart, the grid is read back from servers.cfg.
                Restart()
                Start()
                Assert.Equal({"Local Four", "Local Three"}, Enumerable.Range(0, 2).Select(Function(row) Forms.Main.ServerList.Item(0, row).Value))
            End Sub)
    End Sub

    <Fact>
    Sub DoubleClickEditsOnlyASelectedRow()
        Run(Sub()
                Dim favorites = OpenFavorites()
                ' OnMouseDoubleClick is protected, so it is called by reflection with a left
                ' double click.
                Dim doubleClick = Sub() GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                      Invoke(favorites.ListOfServerManage, {New MouseEventArgs(MouseButtons.Left, 2, 5, 100, 0)})
                doubleClick()
                ' With nothing selected the edit fields stay disabled; after selecting a row, the
                ' double click opens them.
                Assert.False(favorites.GrpManFavData.Enabled)
                favorites.ListOfServerManage.SelectedIndex = 0
                doubleClick()
                Assert.True(favorites.GrpManFavData.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub TheAddressIsBuiltFromTheBoxesOrTheUrl()
        Run(Sub()
                Dim favorites = OpenFavorites()
                Dim grid = Forms.Main.ServerList
                ' Each entry is four boxes, a URL and the expected address column: the boxes are
                ' joined with dots even when blank, the URL is used when they are all empty, and
                ' none when everything is.
                For Each entry In {({"127", "0", "", "", "", "127.0.."}), ({"", "", "", "", "localhost", "localhost"}), ({"", "", "", "", "", "none"})}
                    ' Row 1 is reselected and edited each time, so each save replaces the previous
                    ' entry's address.
                    favorites.ListOfServerManage.SelectedIndex = 1
                    favorites.ButEditFav.PerformClick()
                    favorites.IP1.Text = entry(0)
                    favorites.IP2.Text = entry(1)
                    favorites.IP3.Text = entry(2)
                    favorites.IP4.Text = entry(3)
                    favorites.ServURL.Text = entry(4)
                    favorites.ButSaveAddons.PerformClick()
                    Assert.Equal(entry(5), grid.Item(1, 1).Value)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub CancelPutsTheFieldsBack()
        Run(Sub()
                Dim favorites = OpenFavorites()
                ' Row 0 holds a dotted address and row 1 a URL, so cancel is checked for both ways
                ' of showing it.
                For Each row In {0, 1}
                    favorites.ListOfServerManage.SelectedIndex = row
                    Dim before = Boxes(favorites)
                    favorites.ButEditFav.PerformClick()
                    favorites.IP1.Text = "10"
                    favorites.ServURL.Text = "elsewhere"
                    favorites.Port.Text = "1"
                    favorites.ButCancel.PerformClick()
                    Assert.Equal(before, Boxes(favorites))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub PasteFillsTheBoxesOrTheUrl()
        Run(Sub()
                Dim favorites = OpenFavorites()
                favorites.ButAddFav.PerformClick()
                For Each entry In {({"127.0.0.9:2303", "127", "0", "0", "9", "", "2303"}),
                                   ({"localhost:2304", "", "", "", "", "localhost", "2304"}),
                                   ({"game.local.example.net:2305", "", "", "", "", "game.local.example.net", "2305"})}
                    ' Paste splits host:port at the colon; a host of four numbers fills the boxes,
                    ' and any other host goes to the URL.
                    Clipboard.SetText(entry(0))
                    favorites.ButPaste.PerformClick()
                    Assert.Equal(entry.Skip(1), Boxes(favorites))
                Next
            End Sub)
    End Sub
End Class
