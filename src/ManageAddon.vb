''' <summary>
''' Lets the user edit, for the one game picked by TempGame, the two shared two-row arrays
''' ListOfAddons and ListOfSoundMod, where row 0 holds a game number and row 1 a name. Load copies
''' the entries for TempGame into two list boxes, disables Main and records itself in OpenedWindows,
''' and FormClosed undoes those two. The move, delete and manual-add buttons change only the list
''' boxes, so edits reach the shared arrays only when Save rebuilds them, writes the config and
''' calls FillAddons and FillSounds. CheckListBox enables the move and delete buttons only while
''' their list has a selection.
''' </summary>
Public Class ManageAddon

    ''' <summary>
    ''' Undoes the Main disabling and the OpenedWindows marker set in Load, whichever button closed
    ''' the form.
    ''' </summary>
    Private Sub ManageAddon_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.Enabled = True
        Main.Focus()
        OpenedWindows = ""
    End Sub

    Private Sub ManageAddon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Games 1 to 4 each get their own title and icon; any other value leaves both unchanged
        ' until the range check below.
        Select Case TempGame
            Case 4
                Me.Title.Text = "Managing Addons for: " & TitGame4
                Me.GameLogo.Image = Config.IconARMAII.Image
            Case 3
                Me.Title.Text = "Managing Addons for: " & TitGame3
                Me.GameLogo.Image = Config.IconARMAIIsteam.Image
            Case 2
                Me.Title.Text = "Managing Addons for: " & TitGame2
                Me.GameLogo.Image = Config.IconARMA.Image
            Case 1
                Me.Title.Text = "Managing Addons for: " & TitGame1
                Me.GameLogo.Image = Config.IconOFP.Image
        End Select

        ' Valid games run from 1 to TotalGames. When TempGame is outside that range, the error
        ' title is painted with Update before the modal message, and the form closes without
        ' touching either list.
        If TempGame < 1 Or TempGame > TotalGames Then
            Me.Title.Text = "Managing Addons for: *ERROR*"
            Me.GameLogo.Image = ImageContainer.Blank.Image
            Me.Update()
            MsgBox("Unknow error" & vbNewLine & vbNewLine & "Unable to determine the game for edit Addons", MsgBoxStyle.Critical)
            Main.Enabled = True
            Me.Close()
            Exit Sub
        End If

        ' Main is disabled only after the range check, so the error path leaves it usable.
        Main.Enabled = False

        OpenedWindows = "MANADDON"

        ChangeLang("manaddon")

        dim xt as integer
        dim xx as integer

        ' Column 0 of each array is never read and entries start at column 1. An upper bound of 0
        ' therefore means no entries, and the list box is not cleared.
        If UBound(ListOfAddons, 2) > 0 Then
            Me.ListBoxAddons.Items.Clear()
            For xt = 1 To UBound(ListOfAddons, 2)
                ' Only columns whose row 0 equals TempGame are listed. For example, with columns
                ' tagged 2, 4, 2 and TempGame 2, the first and third names are shown.
                If TempGame = ListOfAddons(0, xt) Then
                    Me.ListBoxAddons.Items.Add(ListOfAddons(1, xt))
                End If
            Next
        End If

        If UBound(ListOfSoundMod, 2) > 0 Then
            Me.ListBoxSounds.Items.Clear()
            For xx = 1 To UBound(ListOfSoundMod, 2)
                If TempGame = ListOfSoundMod(0, xx) Then
                    Me.ListBoxSounds.Items.Add(ListOfSoundMod(1, xx))
                End If
            Next
        End If

        ' Sets the initial button state, since nothing is selected yet.
        CheckListBox()

    End Sub

    ''' <summary>
    ''' Edits live only in the list boxes until Save, so closing here leaves the shared arrays as
    ''' they were.
    ''' </summary>
    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        'do not save changes... just close the windows
        Me.Close()
    End Sub

    Private Sub ButScanMods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButScanMods.Click
        ScanAddons.Show(Me)
    End Sub

    Private Sub ButSaveAddons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSaveAddons.Click

        ' Starts with one empty column 0, matching the layout where data begins at column 1. Each
        ' ReDim Preserve below appends one column.
        Dim NewArray(1, 0) As Object

        Dim xt As Integer
        Dim xx As Integer
        Dim xy As Integer
        Dim xz As Integer
        Dim xzz As Integer
        Dim xzzz As Integer

        ' Walking the games in order rebuilds the array grouped by game: the edited game takes the
        ' list box items, and every other game keeps its old entries in their old order. Entries
        ' tagged outside 1..TotalGames are dropped. For example, with TotalGames 4, TempGame 3 and
        ' old entries for games 1, 3 and 4, the result is game 1's entries, then the list items
        ' tagged 3, then game 4's entries.
        For xt = 1 To TotalGames
            If TempGame = xt Then
                If ListBoxAddons.Items.Count > 0 Then
                    For xx = 1 To ListBoxAddons.Items.Count
                        ReDim Preserve NewArray(1, UBound(NewArray, 2) + 1)
                        NewArray(0, UBound(NewArray, 2)) = xt
                        NewArray(1, UBound(NewArray, 2)) = ListBoxAddons.Items.Item(xx - 1).ToString
                    Next
                End If
            Else
                For xy = 1 To UBound(ListOfAddons, 2)
                    If ListOfAddons(0, xy) = xt Then 'check if we are in this game
                        ReDim Preserve NewArray(1, UBound(NewArray, 2) + 1)
                        NewArray(0, UBound(NewArray, 2)) = xt
                        NewArray(1, UBound(NewArray, 2)) = ListOfAddons(1, xy)
                    End If
                Next
            End If
        Next


        ' The shared array now refers to the rebuilt one. NewArray is reset to a single empty
        ' column so the sound pass starts from the same layout.
        ReDim ListOfAddons(1, (UBound(NewArray, 2)))
        ListOfAddons = NewArray
        ReDim NewArray(1, 0)


        ' Same rebuild as above, for the sound list.
        For xz = 1 To TotalGames
            If TempGame = xz Then
                If ListBoxSounds.Items.Count > 0 Then
                    For xzz = 1 To ListBoxSounds.Items.Count
                        ReDim Preserve NewArray(1, UBound(NewArray, 2) + 1)
                        NewArray(0, UBound(NewArray, 2)) = xz
                        NewArray(1, UBound(NewArray, 2)) = ListBoxSounds.Items.Item(xzz - 1).ToString
                    Next
                End If
            Else
                For xzzz = 1 To UBound(ListOfSoundMod, 2)
                    If ListOfSoundMod(0, xzzz) = xz Then
                        ReDim Preserve NewArray(1, UBound(NewArray, 2) + 1)
                        NewArray(0, UBound(NewArray, 2)) = xz
                        NewArray(1, UBound(NewArray, 2)) = ListOfSoundMod(1, xzzz)
                    End If
                Next
            End If
        Next

        ReDim ListOfSoundMod(1, (UBound(NewArray, 2)))
        ListOfSoundMod = NewArray
        NewArray = Nothing


        ' The config is written only after both arrays are replaced, so it holds the edited lists.
        WriteMyConfig()

        ReFillAddons = True
        FillAddons()

        ReFillSounds = True
        FillSounds()

        Me.Close()

    End Sub

    Private Sub ListBoxAddons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxAddons.SelectedIndexChanged
        CheckListBox()
    End Sub

    Private Sub ListBoxSounds_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxSounds.SelectedIndexChanged
        CheckListBox()
    End Sub

    ''' <summary>
    ''' Called at load and on every selection change in either list. Move and delete act on the
    ''' selection, so they stay disabled while it is empty.
    ''' </summary>
    Public Sub CheckListBox()

        If Me.ListBoxAddons.SelectedIndices.Count > 0 Then
            Me.ButAddonMove.Enabled = True
            Me.ButAddonDel.Enabled = True
        Else
            Me.ButAddonMove.Enabled = False
            Me.ButAddonDel.Enabled = False
        End If

        If Me.ListBoxSounds.SelectedIndices.Count > 0 Then
            Me.ButSoundMove.Enabled = True
            Me.ButSoundDel.Enabled = True
        Else
            Me.ButSoundMove.Enabled = False
            Me.ButSoundDel.Enabled = False
        End If

    End Sub

    Private Sub ButAddManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAddManual.Click
        ' manualFolderadd is shared state, so it is set before ManualAdd opens as an owned form;
        ' the sound button below sets "sound" instead.
        manualFolderadd = "addon"
        ManualAdd.Show(Me)
    End Sub

    Private Sub ButSoundManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSoundManual.Click
        manualFolderadd = "sound"
        ManualAdd.Show(Me)
    End Sub

    Private Sub ButAddonMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAddonMove.Click

        ' Flags indexed by position in the addon list. Sizing it to Count + 1 fits every position
        ' from 0 to Count - 1.
        Dim NewArray(ListBoxAddons.Items.Count) As Object
        Dim AlreadyFound As Boolean
        Dim xt As Integer
        Dim xx As Integer

        AlreadyFound = False

        ' Each selected name is copied to the sound list unless a case-insensitive match is
        ' already there. Only copied names are flagged, so a name that was already present stays
        ' in the addon list.
        For xt = 1 To Me.ListBoxAddons.SelectedItems.Count
            AlreadyFound = False
            For xx = 1 To Me.ListBoxSounds.Items.Count
                If LCase(Me.ListBoxSounds.Items.Item(xx - 1)) = LCase(Me.ListBoxAddons.SelectedItems.Item(xt - 1)) Then
                    AlreadyFound = True
                    Exit For
                End If
            Next
            If AlreadyFound = False Then
                Me.ListBoxSounds.Items.Add(Me.ListBoxAddons.SelectedItems.Item(xt - 1).ToString)
                NewArray(Me.ListBoxAddons.SelectedIndices.Item(xt - 1)) = 1
            End If
        Next

        ' Removes flagged items from the highest position down, so earlier positions stay valid.
        ' For example, with items A, B, C, B and C selected, and the sound list holding c, only B
        ' is copied and flagged at 1. The loop then removes B at index 2, leaving A and C.
        For index As Integer = UBound(NewArray) To 1 Step -1
            If NewArray(index - 1) = 1 Then
                Me.ListBoxAddons.Items.Remove(Me.ListBoxAddons.Items.Item(index - 1).ToString)
            End If
        Next

    End Sub

    Private Sub ButSoundMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSoundMove.Click

        ' Mirror of the addon move, from the sound list to the addon list, with the same duplicate
        ' check and back-to-front removal.
        Dim NewArray(ListBoxSounds.Items.Count) As Object
        Dim AlreadyFound As Boolean
        Dim xt As Integer
        Dim xx As Integer

        AlreadyFound = False

        For xt = 1 To Me.ListBoxSounds.SelectedItems.Count
            AlreadyFound = False
            For xx = 1 To Me.ListBoxAddons.Items.Count
                If LCase(Me.ListBoxAddons.Items.Item(xx - 1)) = LCase(Me.ListBoxSounds.SelectedItems.Item(xt - 1)) Then
                    AlreadyFound = True
                    Exit For
                End If
            Next
            If AlreadyFound = False Then
                Me.ListBoxAddons.Items.Add(Me.ListBoxSounds.SelectedItems.Item(xt - 1).ToString)
                NewArray(Me.ListBoxSounds.SelectedIndices.Item(xt - 1)) = 1
            End If
        Next

        For index As Integer = UBound(NewArray) To 1 Step -1
            If NewArray(index - 1) = 1 Then
                Me.ListBoxSounds.Items.Remove(Me.ListBoxSounds.Items.Item(index - 1).ToString)
            End If
        Next

    End Sub

    Private Sub ButAddonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAddonDel.Click
        ' Nothing changes unless the user answers Yes.
        Dim Answer As MsgBoxResult = MsgBox(manAddonRemoveAddon, MsgBoxStyle.YesNo, manAddonRemoveAddonTitle)
        If Answer = MsgBoxResult.Yes Then

            Dim NewArray(ListBoxAddons.Items.Count) As Object
            Dim xt As Integer

            ' Every selected position is flagged and then removed from the end, as in the move
            ' handlers; unlike a move, no selected item is kept back.
            For xt = 1 To Me.ListBoxAddons.SelectedItems.Count
                NewArray(Me.ListBoxAddons.SelectedIndices.Item(xt - 1)) = 1
            Next

            For index As Integer = UBound(NewArray) To 1 Step -1
                If NewArray(index - 1) = 1 Then
                    Me.ListBoxAddons.Items.Remove(Me.ListBoxAddons.Items.Item(index - 1).ToString)
                End If
            Next

        End If
    End Sub

    Private Sub ButSoundDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSoundDel.Click

        ' Same confirmation and back-to-front removal as the addon delete, applied to the sound
        ' list.
        Dim Answer As MsgBoxResult = MsgBox(manAddonRemoveSAddon, MsgBoxStyle.YesNo, manAddonRemoveSAddonTitle)
        If Answer = MsgBoxResult.Yes Then

            Dim NewArray(ListBoxSounds.Items.Count) As Object
            Dim xt As Integer

            For xt = 1 To Me.ListBoxSounds.SelectedItems.Count
                NewArray(Me.ListBoxSounds.SelectedIndices.Item(xt - 1)) = 1
            Next

            For index As Integer = UBound(NewArray) To 1 Step -1
                If NewArray(index - 1) = 1 Then
                    Me.ListBoxSounds.Items.Remove(Me.ListBoxSounds.Items.Item(index - 1).ToString)
                End If
            Next

        End If

    End Sub

End Class
