' Lets the user edit a favorites list of servers held in Main.ServerList. That list is a grid:
' column 0 holds the name, 1 the address, 2 the port and 5 the password. Loading fills
' ListOfServerManage with the names, and later handlers use a list index directly as a grid row
' index, so both must stay in the same order. Selecting a row copies its fields into the edit
' boxes. Add or Edit sets the shared FavEditMode and unlocks the edit group, and Save or Cancel
' writes back or restores, then clears the mode. Every save or delete rewrites servers.cfg from
' the whole grid.
#Region "Imports"

Imports System.IO
Imports System.IO.StringReader

#End Region

Public Class ManageFav

    ''' <summary>
    ''' The four octet boxes chain focus: once a box holds three characters, the next box is focused
    ''' with its text selected so typing replaces it, and IP4 wraps back to IP1.
    ''' </summary>
    Private Sub IP1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP1.TextChanged
        If IP1.Text.Length >= 3 Then
            IP2.Select()
            IP2.SelectAll()
        End If
    End Sub

    Private Sub IP2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP2.TextChanged
        If IP2.Text.Length >= 3 Then
            IP3.Select()
            IP3.SelectAll()
        End If
    End Sub

    Private Sub IP3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP3.TextChanged
        If IP3.Text.Length >= 3 Then
            IP4.Select()
            IP4.SelectAll()
        End If
    End Sub

    Private Sub IP4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP4.TextChanged
        If IP4.Text.Length >= 3 Then
            IP1.Select()
            IP1.SelectAll()
        End If
    End Sub

    Private Sub ManageFav_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Main.Enabled = True
    End Sub

    Private Sub ManageFav_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FavEditMode = ""

        ' Disabled here and re-enabled in FormClosed, so the main form takes no input while this
        ' form edits its grid.
        Main.Enabled = False
        ChangeLang("favorites") 'Load language

        GrpManFavData.Enabled = False
        SwithPanel("buttons")

        ListOfServerManage.Items.Clear()

        Try
            Dim i As Integer
            ' Names from column 0 are added in grid order, which is what lets the other handlers
            ' treat a list index as a row index; the empty Catch ends the fill quietly if a read
            ' throws.
            For i = 0 To Main.ServerList.Rows.Count
                ListOfServerManage.Items.Add(Main.ServerList.Item(0, i).Value)
            Next

        Catch
        End Try

        SwithPanel("buttons")
    End Sub

    Private Sub ScanCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCancel.Click
        Me.Close()
    End Sub

    Private Sub ListOfServerManage_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListOfServerManage.MouseClick
        SwithPanel("buttons")
    End Sub

    Private Sub ListOfServerManage_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListOfServerManage.MouseDoubleClick
        ' Only a selected row can be edited.
        If ListOfServerManage.SelectedIndices.Count = 0 Then Exit Sub
        FavEditMode = "edit"
        SwithPanel("edit")
    End Sub

    ''' <summary>
    ''' Copies the selected row into the edit boxes, then refreshes the Edit and Delete buttons even
    ''' when nothing is selected.
    ''' </summary>
    Private Sub ListOfServerManage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListOfServerManage.SelectedIndexChanged
        If ListOfServerManage.SelectedIndices.Count > 0 Then
            ServName.Text = Main.ServerList.Item(0, ListOfServerManage.SelectedIndex).Value
            Port.Text = Main.ServerList.Item(2, ListOfServerManage.SelectedIndex).Value

            If Main.ServerList.Item(1, ListOfServerManage.SelectedIndex).Value <> "" Then

                ' Column 1 counts as an IP when it is numeric once dots are removed: "10.1" fills
                ' 10, 1, 0, 0, with missing octets defaulting to "0". Anything else, such as
                ' "example.org", goes to ServURL with the octets blanked, and an empty value gives
                ' four zeros.
                If IsNumeric(Replace(Main.ServerList.Item(1, ListOfServerManage.SelectedIndex).Value, ".", "")) Then
                    Dim TMPSERVER As String() = Split(Main.ServerList.Item(1, ListOfServerManage.SelectedIndex).Value, ".")
                    IP1.Text = TMPSERVER(0)

                    If UBound(TMPSERVER) > 0 Then
                        IP2.Text = TMPSERVER(1)
                    Else
                        IP2.Text = "0"
                    End If

                    If UBound(TMPSERVER) > 1 Then
                        IP3.Text = TMPSERVER(2)
                    Else
                        IP3.Text = "0"
                    End If

                    If UBound(TMPSERVER) > 2 Then
                        IP4.Text = TMPSERVER(3)
                    Else
                        IP4.Text = "0"
                    End If

                    ServURL.Text = ""
                Else
                    IP1.Text = ""
                    IP2.Text = ""
                    IP3.Text = ""
                    IP4.Text = ""
                    ServURL.Text = Main.ServerList.Item(1, ListOfServerManage.SelectedIndex).Value
                End If

            Else
                IP1.Text = "0"
                IP2.Text = "0"
                IP3.Text = "0"
                IP4.Text = "0"
                ServURL.Text = ""
            End If

            ' The password is refreshed for every row, with or without an address.
            If Main.ServerList.Item(5, ListOfServerManage.SelectedIndex).Value <> "" Then
                UsePass.Text = Main.ServerList.Item(5, ListOfServerManage.SelectedIndex).Value
            Else
                UsePass.Text = ""
            End If

        End If

        SwithPanel("buttons")
    End Sub

    ''' <summary>
    ''' strMode is compared as a string. "edit" and "new" unlock the data group and lock the list,
    ''' "list" does the reverse, and "buttons" enables Edit and Delete only while a row is selected;
    ''' other values change nothing.
    ''' </summary>
    Sub SwithPanel(ByVal strMode As Object)
        Select Case strMode
            Case "edit", "new"
                GrpManFavData.Enabled = True
                ButCancel.Enabled = True
                ButSaveAddons.Enabled = True
                GrpListOfFav.Enabled = False

                ' Only "new" resets the fields and clears the selection; "edit" keeps what the
                ' selection handler filled in.
                If strMode = "new" Then
                    ServName.Text = "New Server"
                    IP1.Text = "0"
                    IP2.Text = "0"
                    IP3.Text = "0"
                    IP4.Text = "0"
                    Port.Text = ""
                    ListOfServerManage.ClearSelected()
                End If

                ServName.Focus()

            Case "list"
                GrpManFavData.Enabled = False
                ButCancel.Enabled = False
                ButSaveAddons.Enabled = False
                GrpListOfFav.Enabled = True

            Case "buttons"
                If ListOfServerManage.SelectedIndices.Count > 0 Then
                    ButEditFav.Enabled = True
                    ButDelFav.Enabled = True
                Else
                    ButEditFav.Enabled = False
                    ButDelFav.Enabled = False
                End If

        End Select
    End Sub

    Private Sub ButEditFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButEditFav.Click
        FavEditMode = "edit"
        SwithPanel("edit")
    End Sub

    Private Sub ButAddFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAddFav.Click
        FavEditMode = "new"

        SwithPanel("new")

        ' These run after SwithPanel("new"), so the octet boxes end up blank rather than the "0"
        ' it set.
        IP1.Text = ""
        IP2.Text = ""
        IP3.Text = ""
        IP4.Text = ""
        ServURL.Text = ""
        Port.Text = ""
        UsePass.Text = ""
        ListOfServerManage.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Writes the edit boxes into a grid row: a new row at the end in "new" mode, otherwise the row
    ''' at the selected list index.
    ''' </summary>
    Private Sub ButSaveAddons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSaveAddons.Click
        Dim TMPFAVINDEX As Integer

        If FavEditMode = "new" Then
            serverscount = serverscount + 1
            Main.ServerList.Rows.Add(1)
            ' The new row's index is taken as serverscount - 1, which relies on serverscount
            ' matching the grid's row count; this increment and the decrement in ButDelFav keep
            ' them in step.
            TMPFAVINDEX = serverscount - 1

        Else 'Edit mode
            TMPFAVINDEX = ListOfServerManage.SelectedIndex
        End If

        Main.ServerList.Item(0, TMPFAVINDEX).Value = ServName.Text

        ' Address choice: four filled octets are joined with dots. Some filled octets with no
        ' ServURL are still joined, so 10, 0, "", "" gives "10.0..". Otherwise ServURL is used,
        ' and with nothing entered "none" is stored.
        If IP1.Text <> "" And IP2.Text <> "" And IP3.Text <> "" And IP4.Text <> "" Then
            Main.ServerList.Item(1, TMPFAVINDEX).Value = IP1.Text + "." + IP2.Text + "." + IP3.Text + "." + IP4.Text
        ElseIf (IP1.Text <> "" Or IP2.Text <> "" Or IP3.Text <> "" Or IP4.Text <> "") And ServURL.Text = "" Then
            Main.ServerList.Item(1, TMPFAVINDEX).Value = IP1.Text + "." + IP2.Text + "." + IP3.Text + "." + IP4.Text
        ElseIf ServURL.Text <> "" Then
            Main.ServerList.Item(1, TMPFAVINDEX).Value = ServURL.Text
        Else
            Main.ServerList.Item(1, TMPFAVINDEX).Value = "none"
        End If

        Main.ServerList.Item(2, TMPFAVINDEX).Value = Port.Text

        If UsePass.Text <> "" Then
            Main.ServerList.Item(5, TMPFAVINDEX).Value = UsePass.Text
        Else
            Main.ServerList.Item(5, TMPFAVINDEX).Value = ""
        End If


        ' In "new" mode the name is appended, matching the row just added at the grid's end; in
        ' edit mode the same index is renamed in place.
        If FavEditMode = "new" Then
            ListOfServerManage.Items.Add(ServName.Text)

            ServName.Text = ""
            IP1.Text = ""
            IP2.Text = ""
            IP3.Text = ""
            IP4.Text = ""
            Port.Text = ""
            ListOfServerManage.SelectedIndex = -1
        Else
            ListOfServerManage.Items(TMPFAVINDEX) = ServName.Text
        End If

        SwithPanel("list")

        FavEditMode = ""

        ' The file is rewritten in full after each save.
        Call WriteNewFav()
    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        ' A cancelled add only clears the boxes; no grid row exists yet, since rows are added on
        ' save.
        If FavEditMode = "new" Then
            ServName.Text = ""
            IP1.Text = ""
            IP2.Text = ""
            IP3.Text = ""
            IP4.Text = ""
            Port.Text = ""
            ListOfServerManage.SelectedIndex = -1

        Else
            ' The selected row's fields are read back from the grid, as on selecting it.
            ListOfServerManage_SelectedIndexChanged(sender, e)
        End If

        ' Locking the list first and then refreshing Edit and Delete leaves those buttons matching
        ' the current selection.
        SwithPanel("list")
        SwithPanel("buttons")

        FavEditMode = ""

    End Sub

    ''' <summary>
    ''' Overwrites servers.cfg under ApplicationPath with four header lines ending in the [servers
    ''' list] section, then one server= line per kept grid row.
    ''' </summary>
    Public Sub WriteNewFav()
        Try

            Dim MODLOC As String = ApplicationPath & "\servers.cfg"
            Dim sw As New StreamWriter(MODLOC) 'Choose the file to write data

            sw.WriteLine("Dog of War - Armed Assault Launchpad")
            sw.WriteLine("- By Quariza www.weltedex.example")
            sw.WriteLine("")
            sw.WriteLine("[servers list]")

            Dim c As Integer

            For c = 0 To Main.ServerList.Rows.Count - 1

                If Main.ServerList.Item(0, c).Value <> "" Or Main.ServerList.Item(1, c).Value <> "" Or Main.ServerList.Item(2, c).Value <> "" Then
                    sw.WriteLine("server=" & Main.ServerList.Item(0, c).Value & "||" & Main.ServerList.Item(1, c).Value & "||" & Main.ServerList.Item(2, c).Value & "||" & Main.ServerList.Item(5, c).Value)
                End If

            Next

            sw.Close()

        Catch ex As Exception
            ' Any failure, including opening the file, is shown in a message box and the method
            ' then returns normally.
            MsgBox("Error!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        Finally
        End Try
    End Sub

    Private Sub ButDelFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelFav.Click
        Dim TMPVIEW As MsgBoxResult = MsgBox("Are you sure about remove this server from your favorites list?", MsgBoxStyle.YesNo, "Delete server from favorites")
        ' The index is cached before removal so the same position is taken from both the list and
        ' the grid.
        Dim SelectedIndexCache As Integer = ListOfServerManage.SelectedIndex

        If TMPVIEW = MsgBoxResult.Yes Then
            ' With no selection the index is -1, RemoveAt throws and the error box is shown; the
            ' file is still rewritten below.
            Try
                ListOfServerManage.Items.RemoveAt(SelectedIndexCache)
                Main.ServerList.Rows.RemoveAt(SelectedIndexCache)
                serverscount = serverscount - 1
            Catch ex As Exception
                MsgBox("Error!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            Finally
            End Try

            WriteNewFav()
        End If

    End Sub

    ''' <summary>
    ''' Pastes the clipboard into ForPaste and splits it on dots into at most four parts, the last
    ''' part keeping any further dots.
    ''' </summary>
    Private Sub ButPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPaste.Click
        ForPaste.Text = ""
        ForPaste.Paste()

        If ForPaste.Text <> "" Then
            Dim ISSERVERIP As Boolean

            Dim Arr() As String = Split(ForPaste.Text, ".", 4)
            Dim SERVPORT As String = ""

            ISSERVERIP = False

            If UBound(Arr) = 3 Then
                If InStr(Arr(3), ":") <> 0 Then
                    Dim PORTARR() As String = Split(Arr(3), ":", 2)
                    Arr(3) = PORTARR(0)
                    If UBound(PORTARR) > 0 Then
                        SERVPORT = PORTARR(1)
                    End If
                End If
                If IsNumeric(Arr(0)) And IsNumeric(Arr(1)) And IsNumeric(Arr(2)) And IsNumeric(Arr(3)) Then
                    ISSERVERIP = True
                    IP1.Text = Arr(0)
                    IP2.Text = Arr(1)
                    IP3.Text = Arr(2)
                    IP4.Text = Arr(3)
                    If IsNumeric(SERVPORT) Then
                        Port.Text = SERVPORT
                    Else
                        Port.Text = ""
                    End If
                    ServURL.Text = ""
                End If
            Else
                ' Fewer than four parts are read as a host name: they are joined back with dots,
                ' and a colon in a part splits off the port, so "host.example:80" gives ServURL
                ' host.example and Port 80.
                ServURL.Text = ""
                ISSERVERIP = True
                Dim SEVN As Integer
                For SEVN = 0 To UBound(Arr)
                    If ServURL.Text <> "" Then ServURL.Text = ServURL.Text & "."

                    If InStrRev(Arr(SEVN), ":") <> 0 Then
                        SERVPORT = Mid(Arr(SEVN), InStrRev(Arr(SEVN), ":") + 1, Len(Arr(SEVN)))
                        Arr(SEVN) = Mid(Arr(SEVN), 1, InStrRev(Arr(SEVN), ":") - 1)
                    End If

                    ServURL.Text = ServURL.Text & Arr(SEVN)
                Next

                If IsNumeric(SERVPORT) Then
                    Port.Text = SERVPORT
                Else
                    Port.Text = ""
                End If

                IP1.Text = ""
                IP2.Text = ""
                IP3.Text = ""
                IP4.Text = ""
            End If

            ' Reached only for four parts that are not all numeric, such as "a.b.c.d". The whole
            ' paste becomes ServURL, and the text after its last colon becomes the port with no
            ' numeric check.
            If Not ISSERVERIP Then
                ServURL.Text = ForPaste.Text

                If InStrRev(ServURL.Text, ":") <> 0 Then
                    Port.Text = Mid(ServURL.Text, InStrRev(ServURL.Text, ":") + 1, Len(ServURL.Text))

                    ServURL.Text = Mid(ServURL.Text, 1, InStrRev(ServURL.Text, ":") - 1)
                Else
                    Port.Text = ""
                End If
            End If
        End If
    End Sub

End Class
