Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the launcher's windows for the tests: all window work on one thread, as the launcher has
''' one, in a fresh folder standing for the one beside the executable. Message boxes the launcher
''' shows are answered (with Reply) and their texts kept in Messages.
''' </summary>
Friend Module Launcher
    ''' <summary>The launcher's default windows, as its own code on the window thread sees them.</summary>
    ReadOnly Property Forms As zenroRa.My.MyProject.MyForms
        Get
            Return zenroRa.My.MyProject.Forms
        End Get
    End Property
    Public Messages As New List(Of String)
    Public Reply As DialogResult = DialogResult.Yes
    ''' <summary>What the next file or folder dialog is answered with.</summary>
    Public Choice As String
    Public Folder As String
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private Answerer As Windows.Forms.Timer

    ''' <summary>Runs body on the window thread and gives back its failure, if any.</summary>
    Sub Run(ByVal body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each item In Work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         If Answerer Is Nothing Then
                             Answerer = New Windows.Forms.Timer With {.Interval = 50}
                             AddHandler Answerer.Tick, AddressOf AnswerMessageBoxes
                             Answerer.Start()
                         End If
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         finished.Set()
                     End Try
                 End Sub)
        finished.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.GetType().Name = "DialogForm" AndAlso box.Visible Then Choose(box)
            If box.GetType().Name <> "MessageBoxForm" OrElse Not box.Visible Then Continue For
            Dim kind = box.GetType()
            Messages.Add(CStr(kind.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            Dim buttons = CType(kind.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), Button())
            Dim choice = buttons.Where(Function(b) b IsNot Nothing).ToList()
            Dim pick = If(choice.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Reply.ToString()), choice.First())
            pick.PerformClick()
        Next
    End Sub

    Private Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim kind = owner.GetType()
        Do Until kind.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing
            kind = kind.BaseType
        Loop
        Return kind.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    ''' <summary>Answers a file dialog with Choice, or a folder dialog by selecting Choice in it.</summary>
    Private Sub Choose(ByVal box As Form)
        Dim dialog = Field(box, "owner")
        If TypeOf dialog Is FileDialog Then
            CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = Choice
            CType(Field(dialog, "openSaveButton"), Button).PerformClick()
        Else
            CType(dialog, FolderBrowserDialog).SelectedPath = Choice
            CType(Field(dialog, "okButton"), Button).PerformClick()
        End If
    End Sub

    ''' <summary>Lets the windows handle what is pending, for about the given time.</summary>
    Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>
    ''' Gives the launcher a new, empty folder (no dot in its path, as MakeClosePath reads a dot as
    ''' the start of a file name) and the state it has at start.
    ''' </summary>
    Sub Fresh()
        Folder = Path.Combine("/tmp", "zenroRaTests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Restart()
    End Sub

    ''' <summary>Closes every window and gives the launcher the state it has at start.</summary>
    Sub Restart()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        For Each made In GetType(zenroRa.My.MyProject.MyForms).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim window = TryCast(made.GetValue(Forms), Form)
            If window IsNot Nothing Then window.Dispose()
        Next
        Messages.Clear()
        Reply = DialogResult.Yes
        zenroRa.VarsCfg.ApplicationPath = Folder
        zenroRa.VarsCfg.serverscount = 0
        zenroRa.VarsCfg.SteamIDCounter = 0
        zenroRa.VarsCfg.ListOfAddons = New Object(1, 0) {}
        zenroRa.VarsCfg.ListOfSoundMod = New Object(1, 0) {}
        zenroRa.VarsCfg.TempGame = 0
        zenroRa.VarsCfg.InitCfg = 1
        zenroRa.VarsCfg.OldSelected = -1
        zenroRa.VarsCfg.cfgGamePath = Nothing
        zenroRa.VarsCfg.cfgGame2Path = Nothing
        zenroRa.VarsCfg.cfgGame2SteamPath = Nothing
        zenroRa.VarsCfg.cfgOnSteamPath = Nothing
        zenroRa.VarsCfg.cfgOFPPath = Nothing
        zenroRa.VarsCfg.cfgAppicationLang = Nothing
        zenroRa.VarsCfg.ForceCore = 0
        zenroRa.VarsCfg.ForceSLI = 0
        zenroRa.VarsCfg.ArmaSteamID = 33910
    End Sub

    ''' <summary>
    ''' Puts a stand-in from stubs/ (the game's by default) in the folder under the given relative
    ''' name and gives back its path in the launcher's own backslash form.
    ''' </summary>
    Function Game(ByVal relative As String, Optional ByVal stub As String = "game.exe") As String
        Dim target = Path.Combine(Folder, relative.Replace("\", "/"))
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.Copy(Path.Combine(Stubs, stub), target)
        Diagnostics.Process.Start("chmod", "+x """ & target & """").WaitForExit()
        Return Windows(target)
    End Function

    Function Windows(ByVal unixPath As String) As String
        Return unixPath.Replace("/", "\")
    End Function

    ReadOnly Property Stubs As String
        Get
            Dim here = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(here, "stubs"))
                here = Path.GetDirectoryName(here)
            Loop
            Return Path.Combine(here, "stubs")
        End Get
    End Property

    ''' <summary>Writes a file in the launcher's folder, one line per item.</summary>
    Sub Write(ByVal name As String, ParamArray lines() As String)
        Dim target = Path.Combine(Folder, name.Replace("\", "/"))
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.WriteAllLines(target, lines)
    End Sub

    Function Read(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(Folder, name.Replace("\", "/")))
    End Function

    ''' <summary>Starts the main window as the launcher does, and lets it load.</summary>
    Function Start() As zenroRa.Main
        Forms.Main.Show()
        Pump()
        Return Forms.Main
    End Function

    ''' <summary>
    ''' A launcher with the four games (the first one's path naming nothing), addons and sound mods
    ''' of games 2 and 4, two servers and the profiles given as name and lines.
    ''' </summary>
    Function Launch(ByVal ParamArray profiles()() As String) As zenroRa.Main
        Fresh()
        Dim steam = Game("steam\steam.exe")
        Game("steam\steamapps\common\arma 2\arma2.exe")
        Write("DOWconfig.cfg", "[config]", "OfpPath=" & Windows(Folder) & "\games\ofp\flashpoint.exe",
              "ArmaPath=" & Game("games\a1\arma.exe"), "Arma2Path=" & Game("games\a2\arma2.exe"),
              "Arma2SteamPath=" & steam, "OnSteamPath=steamapps\common\arma 2\arma2.exe",
              "DefaultGame=2", "Closebox=0", "ArmaSteamID=33900", "ForceSLI=1", "ForceCore=2",
              "AddonFolder2=@cba", "AddonFolder2=@ace", "AddonFolder4=@a2mod",
              "ModSoundFolder2=@jsrs", "ModSoundFolder4=@a2snd")
        Write("servers.cfg", "[servers list]", "server=Local One||127.0.0.1||2302||secret", "server=Local Two||localhost||2402||")
        For Each profile In profiles
            Write("Profiles\" & profile(0) & ".cfg", profile.Skip(1).Select(Function(line) line.Replace("%folder%", Windows(Folder))).ToArray())
        Next
        Return Start()
    End Function

    Function Listed(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(item) CStr(item)).ToArray()
    End Function

    Function Started(ByVal relative As String) As String
        Return Read(relative.Substring(0, relative.LastIndexOf("\") + 1) & "started.txt").Trim()
    End Function
End Module
