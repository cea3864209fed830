''' <summary>
''' Scans a game folder for subfolders that look like unregistered mods and lets the user move them
''' into the ManageAddon form's addon or sound lists. Loading disables ManageAddon and closing
''' re-enables and focuses it, so the parent form stays inactive while this one is open. Load picks
''' the root folder from TempGame, walks its directories twice with Dir (once to size the progress
''' bar, once to test each entry), and fills ListBox1 with candidates. The add buttons copy the
''' selected names into ManageAddon and remove them here; the selection buttons and the blinking
''' NOTFOUND timer only affect this form.
''' </summary>
Public Class ScanAddons

    Private Sub ScanAddons_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Undoes the disabling done in Load so the parent form accepts input again.
        ManageAddon.Enabled = True
        ManageAddon.Focus()

    End Sub

    Private Sub ScanAddons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ManageAddon.Enabled = False
        ProgressBar1.Visible = False

        ChangeLang("scan")

        Dim filename As String
        Dim CountDirs As Integer
        Dim ScanNoMod As String = ""

        ' Each of the TempGame values 1 to 4 selects a configured root folder; for 3 the Steam
        ' subpath is joined after closing the configured path.
        If TempGame = 1 Then
            ScanNoMod = cfgOFPPath
        End If

        If TempGame = 2 Then
            ScanNoMod = cfgGamePath
        End If

        If TempGame = 3 Then
            ScanNoMod = MakeClosePath(cfgGame2SteamPath) & SteamPath
        End If

        If TempGame = 4 Then
            ScanNoMod = cfgGame2Path
        End If

        ScanNoMod = MakeClosePath(ScanNoMod)

        Try

            ' The first pass only counts directories, so the progress bar Maximum matches the
            ' number of steps the second pass will take.
            filename = Dir(ScanNoMod, vbDirectory)
            CountDirs = 0

            ' Dir returns an empty string once entries run out, and each Dir() call with no
            ' arguments continues the same enumeration.
            Do Until filename = "" ' Start the loop.

                ' Use bitwise comparison to make sure the entry is a directory.
                If (GetAttr(ScanNoMod & filename) And FileAttribute.Directory) = FileAttribute.Directory Then
                    CountDirs = CountDirs + 1
                End If

                filename = Dir()
            Loop

            ProgressBar1.Maximum = CountDirs
            ProgressBar1.Visible = True

            ' The second pass restarts the enumeration; Dir keeps a single cursor, so the counting
            ' pass had to finish first.
            filename = Dir(ScanNoMod, vbDirectory)
            CountDirs = 0
            Dim exsist As Boolean = True

            Do Until filename = "" ' Start the loop.

                ' Use bitwise comparison to make sure the entry is a directory.
                If (GetAttr(ScanNoMod & filename) And FileAttribute.Directory) = FileAttribute.Directory Then

                    CountDirs = CountDirs + 1
                    ProgressBar1.Value = CountDirs
                    Label1.Text = LangScanAddons_Label1 & ": " & filename
                    ' A directory starts as a candidate and is excluded if its name, compared
                    ' case-insensitively through LCase, is a default game folder or is already in
                    ' either ManageAddon list.
                    exsist = False

                    ' The loop runs from 1 to UBound+1 and indexes with minus one, covering every
                    ' element from 0 to UBound.
                    For UBounda As Integer = 1 To UBound(ArrayArmaDefDirs) + 1
                        If LCase(ArrayArmaDefDirs(UBounda - 1)) = LCase(filename) Then
                            exsist = True
                        End If
                    Next

                    For UBoundb As Integer = 1 To ManageAddon.ListBoxAddons.Items.Count
                        If LCase(ManageAddon.ListBoxAddons.Items(UBoundb - 1)) = LCase(filename) Then
                            exsist = True
                        End If
                    Next

                    For UBoundb As Integer = 1 To ManageAddon.ListBoxSounds.Items.Count
                        If LCase(ManageAddon.ListBoxSounds.Items(UBoundb - 1)) = LCase(filename) Then
                            exsist = True
                        End If
                    Next

                    ' Remaining candidates must contain an addons subfolder; GetAttr throws when
                    ' that path is missing, and the Catch treats this as excluded too.
                    If exsist = False Then
                        Try
                            If (GetAttr(ScanNoMod & filename & "\addons") And FileAttribute.Directory) <> FileAttribute.Directory Then
                                exsist = True
                            End If
                        Catch ex As Exception
                            exsist = True
                        End Try
                    End If

                    If exsist = False Then
                        ' Selects the newly added item; the button states below depend on how many
                        ' items end up selected.
                        ListBox1.Items.Add(filename)
                        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
                        exsist = True
                    End If

                End If

                filename = Dir()
            Loop

            ' With no selection, the list is disabled, tinted with NOTFOUND's background, and
            ' Timer1 starts blinking NOTFOUND.
            If ListBox1.SelectedItems.Count > 0 Then
                ScanAdd.Enabled = True
                ScanAddSound.Enabled = True
                If ListBox1.SelectedItems.Count > 1 Then
                    Selall.Enabled = True
                    Unselall.Enabled = True
                    InvSelAll.Enabled = True
                End If
            Else
                ListBox1.Enabled = False
                ListBox1.BackColor = NOTFOUND.BackColor
                Timer1.Enabled = True
            End If

        Catch ex As Exception
            ' Any error in either pass, including an unreadable root path, ends the scan with a
            ' message; items already listed stay.
            MsgBox("Error!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ScanCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCancel.Click
        Me.Close()
    End Sub

    Private Sub ScanAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanAdd.Click

        ' arSel has Count+1 slots indexed by ListBox position; a slot set to 1 flags that item for
        ' removal after all selected names are copied.
        Dim arSel(ListBox1.Items.Count) As Object

        ' Names are copied and flagged before any removal, because removing items would shift
        ' SelectedItems and SelectedIndices.
        For UBounda As Integer = 1 To ListBox1.SelectedItems.Count
            ManageAddon.ListBoxAddons.Items.Add(ListBox1.SelectedItems(UBounda - 1).ToString)
            arSel(ListBox1.SelectedIndices(UBounda - 1)) = 1
        Next

        ' Removal walks from the highest index down, so deleting an item never shifts a flagged
        ' item not yet visited. Example: with items 0 and 2 of three selected, slots 0 and 2 hold
        ' 1, and the loop removes index 2 and then index 0.
        For UBounda As Integer = UBound(arSel) To 1 Step -1
            If arSel(UBounda - 1) = 1 Then
                ' Removing by text deletes the first item with that text.
                ListBox1.Items.Remove(ListBox1.Items(UBounda - 1).ToString)
            End If
        Next

    End Sub

    Private Sub Unselall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unselall.Click

        For UBounda As Integer = 1 To ListBox1.Items.Count
            ListBox1.SetSelected(UBounda - 1, False)
        Next

    End Sub

    Private Sub Selall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selall.Click

        For UBounda As Integer = 1 To ListBox1.Items.Count
            ListBox1.SetSelected(UBounda - 1, True)
        Next

    End Sub

    Private Sub ScanAddSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanAddSound.Click
        ' Same flag-then-remove-in-reverse steps as ScanAdd_Click, targeting
        ' ManageAddon.ListBoxSounds instead.
        Dim arSel(ListBox1.Items.Count) As Object

        For UBounda As Integer = 1 To ListBox1.SelectedItems.Count
            ManageAddon.ListBoxSounds.Items.Add(ListBox1.SelectedItems(UBounda - 1).ToString)
            arSel(ListBox1.SelectedIndices(UBounda - 1)) = 1
        Next

        For UBounda As Integer = UBound(arSel) To 1 Step -1
            If arSel(UBounda - 1) = 1 Then
                ListBox1.Items.Remove(ListBox1.Items(UBounda - 1).ToString)
            End If
        Next
    End Sub

    Private Sub InvSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvSelAll.Click
        ' The selected indices are recorded as text such as |0|2| before any selection changes,
        ' because SetSelected in the loop below alters SelectedIndices.
        Dim SeachSelected As String = "|"

        If ListBox1.SelectedIndices.Count > 0 Then

            For UBounda As Integer = 1 To ListBox1.SelectedItems.Count
                SeachSelected = SeachSelected & ListBox1.SelectedIndices(UBounda - 1).ToString & "|"
            Next

            For UBoundb As Integer = 1 To ListBox1.Items.Count
                ' Matching with pipes on both sides keeps index 1 from matching inside |12|.
                If InStr(SeachSelected, "|" & UBoundb - 1 & "|") Then
                    ListBox1.SetSelected(UBoundb - 1, False)
                Else
                    ListBox1.SetSelected(UBoundb - 1, True)
                End If
            Next
        Else
            ' With nothing selected, inverting means selecting every item.
            For UBounda As Integer = 1 To ListBox1.Items.Count
                ListBox1.SetSelected(UBounda - 1, True)
            Next
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick flips the shared ShowOp flag, so NOTFOUND blinks at the timer's interval.
        If ShowOp = True Then
            ShowOp = False
        Else
            ShowOp = True
        End If

        NOTFOUND.Visible = ShowOp
    End Sub
End Class
