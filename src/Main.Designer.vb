<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.StripProfileLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripProfile = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripArmaPathLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripArmaPath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripArmaAvailLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripArmaAvailable = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CustomGameLabel = New System.Windows.Forms.Label()
        Me.CustomGame = New System.Windows.Forms.Label()
        Me.GrpCusParams = New System.Windows.Forms.GroupBox()
        Me.CustomParam = New System.Windows.Forms.ListBox()
        Me.GrpSelSound = New System.Windows.Forms.GroupBox()
        Me.SoundRdy = New System.Windows.Forms.ListBox()
        Me.GrpMainParams = New System.Windows.Forms.GroupBox()
        Me.ChkQueen = New System.Windows.Forms.CheckBox()
        Me.Chkworld = New System.Windows.Forms.CheckBox()
        Me.ChkWindow = New System.Windows.Forms.CheckBox()
        Me.ChkIntro = New System.Windows.Forms.CheckBox()
        Me.GrpSelAdd = New System.Windows.Forms.GroupBox()
        Me.AddonRdy = New System.Windows.Forms.ListBox()
        Me.GrpSelProf = New System.Windows.Forms.GroupBox()
        Me.ListProfiles = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ServerList = New System.Windows.Forms.DataGridView()
        Me.GrpSelServer = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PingBar = New System.Windows.Forms.ProgressBar()
        Me.ButUnsel2 = New System.Windows.Forms.Button()
        Me.ShowServerName = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButUnsel1 = New System.Windows.Forms.Button()
        Me.ButShowServers = New System.Windows.Forms.Button()
        Me.ButRefresh = New System.Windows.Forms.Button()
        Me.CloseVelsaVik = New System.Windows.Forms.CheckBox()
        Me.GameLogo = New System.Windows.Forms.PictureBox()
        Me.ButFavorites = New System.Windows.Forms.Button()
        Me.ButTest = New System.Windows.Forms.Button()
        Me.ButAbout = New System.Windows.Forms.Button()
        Me.ButAddons = New System.Windows.Forms.Button()
        Me.ButProfiles = New System.Windows.Forms.Button()
        Me.ButConfig = New System.Windows.Forms.Button()
        Me.ButEngage = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Server = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Port = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ping = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TTL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsePass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrpVer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip2.SuspendLayout()
        Me.GrpCusParams.SuspendLayout()
        Me.GrpSelSound.SuspendLayout()
        Me.GrpMainParams.SuspendLayout()
        Me.GrpSelAdd.SuspendLayout()
        Me.GrpSelProf.SuspendLayout()
        CType(Me.ServerList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSelServer.SuspendLayout()
        CType(Me.GameLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StrpVer, Me.StripProfileLabel, Me.StripProfile, Me.StripArmaPathLabel, Me.StripArmaPath, Me.StripArmaAvailLabel, Me.StripArmaAvailable})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 658)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(612, 22)
        Me.StatusStrip2.TabIndex = 10
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'StripProfileLabel
        '
        Me.StripProfileLabel.Name = "StripProfileLabel"
        Me.StripProfileLabel.Size = New System.Drawing.Size(32, 17)
        Me.StripProfileLabel.Text = "Prof:"
        '
        'StripProfile
        '
        Me.StripProfile.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.StripProfile.Name = "StripProfile"
        Me.StripProfile.Size = New System.Drawing.Size(41, 17)
        Me.StripProfile.Text = "Profile"
        '
        'StripArmaPathLabel
        '
        Me.StripArmaPathLabel.Name = "StripArmaPathLabel"
        Me.StripArmaPathLabel.Size = New System.Drawing.Size(34, 17)
        Me.StripArmaPathLabel.Text = "Path:"
        '
        'StripArmaPath
        '
        Me.StripArmaPath.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.StripArmaPath.Name = "StripArmaPath"
        Me.StripArmaPath.Size = New System.Drawing.Size(45, 17)
        Me.StripArmaPath.Text = "Default"
        '
        'StripArmaAvailLabel
        '
        Me.StripArmaAvailLabel.Name = "StripArmaAvailLabel"
        Me.StripArmaAvailLabel.Size = New System.Drawing.Size(71, 17)
        Me.StripArmaAvailLabel.Text = "Arma found"
        '
        'StripArmaAvailable
        '
        Me.StripArmaAvailable.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.StripArmaAvailable.Name = "StripArmaAvailable"
        Me.StripArmaAvailable.Size = New System.Drawing.Size(25, 17)
        Me.StripArmaAvailable.Text = "Yes"
        '
        'CustomGameLabel
        '
        Me.CustomGameLabel.AutoSize = True
        Me.CustomGameLabel.BackColor = System.Drawing.Color.Transparent
        Me.CustomGameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomGameLabel.Location = New System.Drawing.Point(89, 355)
        Me.CustomGameLabel.Name = "CustomGameLabel"
        Me.CustomGameLabel.Size = New System.Drawing.Size(101, 13)
        Me.CustomGameLabel.TabIndex = 13
        Me.CustomGameLabel.Text = "Custom Arma Folder"
        '
        'CustomGame
        '
        Me.CustomGame.BackColor = System.Drawing.Color.Transparent
        Me.CustomGame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomGame.Location = New System.Drawing.Point(89, 367)
        Me.CustomGame.Name = "CustomGame"
        Me.CustomGame.Size = New System.Drawing.Size(200, 36)
        Me.CustomGame.TabIndex = 14
        Me.CustomGame.Text = "none"
        '
        'GrpCusParams
        '
        Me.GrpCusParams.BackColor = System.Drawing.Color.Transparent
        Me.GrpCusParams.Controls.Add(Me.CustomParam)
        Me.GrpCusParams.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrpCusParams.Location = New System.Drawing.Point(453, 292)
        Me.GrpCusParams.Name = "GrpCusParams"
        Me.GrpCusParams.Size = New System.Drawing.Size(152, 111)
        Me.GrpCusParams.TabIndex = 5
        Me.GrpCusParams.TabStop = False
        Me.GrpCusParams.Text = "Custom Parameters"
        '
        'CustomParam
        '
        Me.CustomParam.FormattingEnabled = True
        Me.CustomParam.Location = New System.Drawing.Point(6, 19)
        Me.CustomParam.Name = "CustomParam"
        Me.CustomParam.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.CustomParam.Size = New System.Drawing.Size(138, 82)
        Me.CustomParam.TabIndex = 8
        '
        'GrpSelSound
        '
        Me.GrpSelSound.BackColor = System.Drawing.Color.Transparent
        Me.GrpSelSound.Controls.Add(Me.SoundRdy)
        Me.GrpSelSound.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrpSelSound.Location = New System.Drawing.Point(295, 292)
        Me.GrpSelSound.Name = "GrpSelSound"
        Me.GrpSelSound.Size = New System.Drawing.Size(152, 111)
        Me.GrpSelSound.TabIndex = 4
        Me.GrpSelSound.TabStop = False
        Me.GrpSelSound.Text = "Sound Mod"
        '
        'SoundRdy
        '
        Me.SoundRdy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoundRdy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundRdy.FormattingEnabled = True
        Me.SoundRdy.ItemHeight = 15
        Me.SoundRdy.Location = New System.Drawing.Point(6, 19)
        Me.SoundRdy.Name = "SoundRdy"
        Me.SoundRdy.Size = New System.Drawing.Size(140, 79)
        Me.SoundRdy.TabIndex = 7
        '
        'GrpMainParams
        '
        Me.GrpMainParams.BackColor = System.Drawing.Color.Transparent
        Me.GrpMainParams.Controls.Add(Me.ChkQueen)
        Me.GrpMainParams.Controls.Add(Me.Chkworld)
        Me.GrpMainParams.Controls.Add(Me.ChkWindow)
        Me.GrpMainParams.Controls.Add(Me.ChkIntro)
        Me.GrpMainParams.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrpMainParams.Location = New System.Drawing.Point(6, 280)
        Me.GrpMainParams.Name = "GrpMainParams"
        Me.GrpMainParams.Size = New System.Drawing.Size(283, 72)
        Me.GrpMainParams.TabIndex = 2
        Me.GrpMainParams.TabStop = False
        Me.GrpMainParams.Text = "Parametros"
        '
        'ChkQueen
        '
        Me.ChkQueen.AutoSize = True
        Me.ChkQueen.Location = New System.Drawing.Point(185, 42)
        Me.ChkQueen.Name = "ChkQueen"
        Me.ChkQueen.Size = New System.Drawing.Size(94, 17)
        Me.ChkQueen.TabIndex = 5
        Me.ChkQueen.Text = "Queen Gambit"
        Me.ChkQueen.UseVisualStyleBackColor = True
        '
        'Chkworld
        '
        Me.Chkworld.AutoSize = True
        Me.Chkworld.Location = New System.Drawing.Point(6, 42)
        Me.Chkworld.Name = "Chkworld"
        Me.Chkworld.Size = New System.Drawing.Size(135, 17)
        Me.Chkworld.TabIndex = 4
        Me.Chkworld.Text = "World Empty (fast start)"
        Me.Chkworld.UseVisualStyleBackColor = True
        '
        'ChkWindow
        '
        Me.ChkWindow.AutoSize = True
        Me.ChkWindow.Location = New System.Drawing.Point(185, 19)
        Me.ChkWindow.Name = "ChkWindow"
        Me.ChkWindow.Size = New System.Drawing.Size(65, 17)
        Me.ChkWindow.TabIndex = 3
        Me.ChkWindow.Text = "Window"
        Me.ChkWindow.UseVisualStyleBackColor = True
        '
        'ChkIntro
        '
        Me.ChkIntro.AutoSize = True
        Me.ChkIntro.Location = New System.Drawing.Point(6, 19)
        Me.ChkIntro.Name = "ChkIntro"
        Me.ChkIntro.Size = New System.Drawing.Size(71, 17)
        Me.ChkIntro.TabIndex = 2
        Me.ChkIntro.Text = "Skip Intro"
        Me.ChkIntro.UseVisualStyleBackColor = True
        '
        'GrpSelAdd
        '
        Me.GrpSelAdd.BackColor = System.Drawing.Color.Transparent
        Me.GrpSelAdd.Controls.Add(Me.AddonRdy)
        Me.GrpSelAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrpSelAdd.Location = New System.Drawing.Point(295, 116)
        Me.GrpSelAdd.Name = "GrpSelAdd"
        Me.GrpSelAdd.Size = New System.Drawing.Size(308, 170)
        Me.GrpSelAdd.TabIndex = 3
        Me.GrpSelAdd.TabStop = False
        Me.GrpSelAdd.Text = "Addons"
        '
        'AddonRdy
        '
        Me.AddonRdy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddonRdy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddonRdy.FormattingEnabled = True
        Me.AddonRdy.ItemHeight = 15
        Me.AddonRdy.Location = New System.Drawing.Point(6, 19)
        Me.AddonRdy.Name = "AddonRdy"
        Me.AddonRdy.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.AddonRdy.Size = New System.Drawing.Size(296, 139)
        Me.AddonRdy.TabIndex = 6
        '
        'GrpSelProf
        '
        Me.GrpSelProf.BackColor = System.Drawing.Color.Transparent
        Me.GrpSelProf.Controls.Add(Me.ListProfiles)
        Me.GrpSelProf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrpSelProf.Location = New System.Drawing.Point(6, 116)
        Me.GrpSelProf.Name = "GrpSelProf"
        Me.GrpSelProf.Size = New System.Drawing.Size(283, 158)
        Me.GrpSelProf.TabIndex = 1
        Me.GrpSelProf.TabStop = False
        Me.GrpSelProf.Text = "Perfiles"
        '
        'ListProfiles
        '
        Me.ListProfiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListProfiles.FormattingEnabled = True
        Me.ListProfiles.ItemHeight = 18
        Me.ListProfiles.Location = New System.Drawing.Point(6, 19)
        Me.ListProfiles.Name = "ListProfiles"
        Me.ListProfiles.Size = New System.Drawing.Size(271, 130)
        Me.ListProfiles.Sorted = True
        Me.ListProfiles.TabIndex = 1
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'ServerList
        '
        Me.ServerList.BackgroundColor = System.Drawing.SystemColors.Control
        Me.ServerList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ServerList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Server, Me.IP, Me.Port, Me.Ping, Me.TTL, Me.UsePass})
        Me.ServerList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ServerList.Location = New System.Drawing.Point(6, 19)
        Me.ServerList.MultiSelect = False
        Me.ServerList.Name = "ServerList"
        Me.ServerList.RowHeadersVisible = False
        Me.ServerList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ServerList.Size = New System.Drawing.Size(585, 128)
        Me.ServerList.TabIndex = 11
        '
        'GrpSelServer
        '
        Me.GrpSelServer.Controls.Add(Me.Label1)
        Me.GrpSelServer.Controls.Add(Me.PingBar)
        Me.GrpSelServer.Controls.Add(Me.ButUnsel2)
        Me.GrpSelServer.Controls.Add(Me.ShowServerName)
        Me.GrpSelServer.Controls.Add(Me.Button2)
        Me.GrpSelServer.Controls.Add(Me.ButUnsel1)
        Me.GrpSelServer.Controls.Add(Me.ButShowServers)
        Me.GrpSelServer.Controls.Add(Me.ButRefresh)
        Me.GrpSelServer.Controls.Add(Me.ServerList)
        Me.GrpSelServer.Location = New System.Drawing.Point(6, 409)
        Me.GrpSelServer.Name = "GrpSelServer"
        Me.GrpSelServer.Size = New System.Drawing.Size(599, 189)
        Me.GrpSelServer.TabIndex = 6
        Me.GrpSelServer.TabStop = False
        Me.GrpSelServer.Text = "Favorite Servers"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(338, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Checking"
        Me.Label1.Visible = False
        '
        'PingBar
        '
        Me.PingBar.Location = New System.Drawing.Point(6, 146)
        Me.PingBar.Minimum = 1
        Me.PingBar.Name = "PingBar"
        Me.PingBar.Size = New System.Drawing.Size(322, 12)
        Me.PingBar.Step = 1
        Me.PingBar.TabIndex = 25
        Me.PingBar.Value = 1
        Me.PingBar.Visible = False
        '
        'ButUnsel2
        '
        Me.ButUnsel2.Enabled = False
        Me.ButUnsel2.Image = CType(resources.GetObject("ButUnsel2.Image"), System.Drawing.Image)
        Me.ButUnsel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButUnsel2.Location = New System.Drawing.Point(147, 158)
        Me.ButUnsel2.Name = "ButUnsel2"
        Me.ButUnsel2.Size = New System.Drawing.Size(118, 23)
        Me.ButUnsel2.TabIndex = 14
        Me.ButUnsel2.Text = "Unselect"
        Me.ButUnsel2.UseVisualStyleBackColor = True
        '
        'ShowServerName
        '
        Me.ShowServerName.AutoSize = True
        Me.ShowServerName.Location = New System.Drawing.Point(484, 170)
        Me.ShowServerName.Name = "ShowServerName"
        Me.ShowServerName.Size = New System.Drawing.Size(90, 13)
        Me.ShowServerName.TabIndex = 25
        Me.ShowServerName.Text = "Join server: None"
        Me.ShowServerName.Visible = False
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources._16__Binoculars_next_
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(313, 166)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 23)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Hidde"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'ButUnsel1
        '
        Me.ButUnsel1.Enabled = False
        Me.ButUnsel1.Image = CType(resources.GetObject("ButUnsel1.Image"), System.Drawing.Image)
        Me.ButUnsel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButUnsel1.Location = New System.Drawing.Point(434, 165)
        Me.ButUnsel1.Name = "ButUnsel1"
        Me.ButUnsel1.Size = New System.Drawing.Size(44, 24)
        Me.ButUnsel1.TabIndex = 10
        Me.ButUnsel1.Text = "Unselect"
        Me.ButUnsel1.UseVisualStyleBackColor = True
        Me.ButUnsel1.Visible = False
        '
        'ButShowServers
        '
        Me.ButShowServers.Image = My.Resources.Resources._16__Binoculars_2_
        Me.ButShowServers.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButShowServers.Location = New System.Drawing.Point(377, 165)
        Me.ButShowServers.Name = "ButShowServers"
        Me.ButShowServers.Size = New System.Drawing.Size(58, 24)
        Me.ButShowServers.TabIndex = 9
        Me.ButShowServers.Text = "Show server menu"
        Me.ButShowServers.UseVisualStyleBackColor = True
        Me.ButShowServers.Visible = False
        '
        'ButRefresh
        '
        Me.ButRefresh.Image = My.Resources.Resources._16__Refresh_
        Me.ButRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButRefresh.Location = New System.Drawing.Point(6, 158)
        Me.ButRefresh.Name = "ButRefresh"
        Me.ButRefresh.Size = New System.Drawing.Size(135, 23)
        Me.ButRefresh.TabIndex = 13
        Me.ButRefresh.Text = "Refresh All"
        Me.ButRefresh.UseVisualStyleBackColor = True
        '
        'CloseVelsaVik
        '
        Me.CloseVelsaVik.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseVelsaVik.AutoSize = True
        Me.CloseVelsaVik.Checked = True
        Me.CloseVelsaVik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CloseVelsaVik.Location = New System.Drawing.Point(453, 661)
        Me.CloseVelsaVik.Name = "CloseVelsaVik"
        Me.CloseVelsaVik.Size = New System.Drawing.Size(135, 17)
        Me.CloseVelsaVik.TabIndex = 17
        Me.CloseVelsaVik.Text = "Close launcher after go"
        Me.CloseVelsaVik.UseVisualStyleBackColor = True
        '
        'GameLogo
        '
        Me.GameLogo.Enabled = False
        Me.GameLogo.Image = My.Resources.Resources.iconARMAII
        Me.GameLogo.Location = New System.Drawing.Point(12, 358)
        Me.GameLogo.Name = "GameLogo"
        Me.GameLogo.Size = New System.Drawing.Size(71, 32)
        Me.GameLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GameLogo.TabIndex = 27
        Me.GameLogo.TabStop = False
        '
        'ButFavorites
        '
        Me.ButFavorites.Image = My.Resources.Resources._16__Favs_
        Me.ButFavorites.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButFavorites.Location = New System.Drawing.Point(373, 87)
        Me.ButFavorites.Name = "ButFavorites"
        Me.ButFavorites.Size = New System.Drawing.Size(125, 23)
        Me.ButFavorites.TabIndex = 21
        Me.ButFavorites.Text = "&Favorites"
        Me.ButFavorites.UseVisualStyleBackColor = True
        '
        'ButTest
        '
        Me.ButTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButTest.Image = My.Resources.Resources._16__Help_2_
        Me.ButTest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButTest.Location = New System.Drawing.Point(440, 611)
        Me.ButTest.Name = "ButTest"
        Me.ButTest.Size = New System.Drawing.Size(165, 44)
        Me.ButTest.TabIndex = 16
        Me.ButTest.Text = "Test Line"
        Me.ButTest.UseVisualStyleBackColor = True
        '
        'ButAbout
        '
        Me.ButAbout.Image = My.Resources.Resources._16__Information_2_
        Me.ButAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButAbout.Location = New System.Drawing.Point(498, 87)
        Me.ButAbout.Name = "ButAbout"
        Me.ButAbout.Size = New System.Drawing.Size(114, 23)
        Me.ButAbout.TabIndex = 22
        Me.ButAbout.Text = "Abou&t"
        Me.ButAbout.UseVisualStyleBackColor = True
        '
        'ButAddons
        '
        Me.ButAddons.Image = My.Resources.Resources._16__Cabinet_
        Me.ButAddons.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButAddons.Location = New System.Drawing.Point(248, 87)
        Me.ButAddons.Name = "ButAddons"
        Me.ButAddons.Size = New System.Drawing.Size(125, 23)
        Me.ButAddons.TabIndex = 20
        Me.ButAddons.Text = "&Addons"
        Me.ButAddons.UseVisualStyleBackColor = True
        '
        'ButProfiles
        '
        Me.ButProfiles.Image = My.Resources.Resources._16__User_
        Me.ButProfiles.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButProfiles.Location = New System.Drawing.Point(123, 87)
        Me.ButProfiles.Name = "ButProfiles"
        Me.ButProfiles.Size = New System.Drawing.Size(125, 23)
        Me.ButProfiles.TabIndex = 19
        Me.ButProfiles.Text = "&Profiles"
        Me.ButProfiles.UseVisualStyleBackColor = True
        '
        'ButConfig
        '
        Me.ButConfig.Image = My.Resources.Resources._16__Hammer_
        Me.ButConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButConfig.Location = New System.Drawing.Point(-1, 87)
        Me.ButConfig.Name = "ButConfig"
        Me.ButConfig.Size = New System.Drawing.Size(124, 23)
        Me.ButConfig.TabIndex = 18
        Me.ButConfig.Text = "&Config"
        Me.ButConfig.UseVisualStyleBackColor = True
        '
        'ButEngage
        '
        Me.ButEngage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButEngage.Enabled = False
        Me.ButEngage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButEngage.ForeColor = System.Drawing.Color.White
        Me.ButEngage.Image = My.Resources.Resources.armabut
        Me.ButEngage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButEngage.Location = New System.Drawing.Point(6, 611)
        Me.ButEngage.Name = "ButEngage"
        Me.ButEngage.Size = New System.Drawing.Size(420, 44)
        Me.ButEngage.TabIndex = 15
        Me.ButEngage.Text = "&Engage Armed Assault"
        Me.ButEngage.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = My.Resources.Resources.dowbanners2
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(612, 110)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'Server
        '
        Me.Server.HeaderText = "Server"
        Me.Server.MinimumWidth = 180
        Me.Server.Name = "Server"
        Me.Server.ReadOnly = True
        Me.Server.Width = 180
        '
        'IP
        '
        Me.IP.HeaderText = "IP"
        Me.IP.MinimumWidth = 120
        Me.IP.Name = "IP"
        Me.IP.ReadOnly = True
        Me.IP.Width = 120
        '
        'Port
        '
        Me.Port.FillWeight = 50.0!
        Me.Port.HeaderText = "Port"
        Me.Port.MinimumWidth = 60
        Me.Port.Name = "Port"
        Me.Port.ReadOnly = True
        Me.Port.Width = 60
        '
        'Ping
        '
        Me.Ping.FillWeight = 50.0!
        Me.Ping.HeaderText = "Ping"
        Me.Ping.MinimumWidth = 60
        Me.Ping.Name = "Ping"
        Me.Ping.ReadOnly = True
        Me.Ping.Width = 60
        '
        'TTL
        '
        Me.TTL.FillWeight = 50.0!
        Me.TTL.HeaderText = "TTL"
        Me.TTL.MinimumWidth = 60
        Me.TTL.Name = "TTL"
        Me.TTL.ReadOnly = True
        Me.TTL.Width = 60
        '
        'UsePass
        '
        Me.UsePass.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.UsePass.HeaderText = "Use Pass"
        Me.UsePass.Name = "UsePass"
        Me.UsePass.ReadOnly = True
        '
        'StrpVer
        '
        Me.StrpVer.Name = "StrpVer"
        Me.StrpVer.Size = New System.Drawing.Size(31, 17)
        Me.StrpVer.Text = "v:2.1"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 680)
        Me.Controls.Add(Me.GameLogo)
        Me.Controls.Add(Me.CloseVelsaVik)
        Me.Controls.Add(Me.ButFavorites)
        Me.Controls.Add(Me.GrpCusParams)
        Me.Controls.Add(Me.ButTest)
        Me.Controls.Add(Me.ButAbout)
        Me.Controls.Add(Me.CustomGame)
        Me.Controls.Add(Me.CustomGameLabel)
        Me.Controls.Add(Me.GrpSelSound)
        Me.Controls.Add(Me.GrpMainParams)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.ButAddons)
        Me.Controls.Add(Me.ButProfiles)
        Me.Controls.Add(Me.ButConfig)
        Me.Controls.Add(Me.ButEngage)
        Me.Controls.Add(Me.GrpSelAdd)
        Me.Controls.Add(Me.GrpSelProf)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GrpSelServer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dogs of War - TellaTor"
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.GrpCusParams.ResumeLayout(False)
        Me.GrpSelSound.ResumeLayout(False)
        Me.GrpMainParams.ResumeLayout(False)
        Me.GrpMainParams.PerformLayout()
        Me.GrpSelAdd.ResumeLayout(False)
        Me.GrpSelProf.ResumeLayout(False)
        CType(Me.ServerList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSelServer.ResumeLayout(False)
        Me.GrpSelServer.PerformLayout()
        CType(Me.GameLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpMainParams As System.Windows.Forms.GroupBox
    Friend WithEvents GrpSelProf As System.Windows.Forms.GroupBox
    Friend WithEvents GrpSelAdd As System.Windows.Forms.GroupBox
    Friend WithEvents ButEngage As System.Windows.Forms.Button
    Friend WithEvents ChkWindow As System.Windows.Forms.CheckBox
    Friend WithEvents ChkIntro As System.Windows.Forms.CheckBox
    Friend WithEvents Chkworld As System.Windows.Forms.CheckBox
    Friend WithEvents ListProfiles As System.Windows.Forms.ListBox
    Friend WithEvents ButConfig As System.Windows.Forms.Button
    Friend WithEvents GrpSelSound As System.Windows.Forms.GroupBox
    Friend WithEvents ButProfiles As System.Windows.Forms.Button
    Friend WithEvents ButAddons As System.Windows.Forms.Button
    Friend WithEvents AddonRdy As System.Windows.Forms.ListBox
    Friend WithEvents SoundRdy As System.Windows.Forms.ListBox
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents StripProfileLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StripProfile As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StripArmaPathLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StripArmaPath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StripArmaAvailLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StripArmaAvailable As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GrpCusParams As System.Windows.Forms.GroupBox
    Friend WithEvents CustomParam As System.Windows.Forms.ListBox
    Friend WithEvents CustomGameLabel As System.Windows.Forms.Label
    Friend WithEvents CustomGame As System.Windows.Forms.Label
    Friend WithEvents ButAbout As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChkQueen As System.Windows.Forms.CheckBox
    Friend WithEvents ButTest As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButFavorites As System.Windows.Forms.Button
    Friend WithEvents ServerList As System.Windows.Forms.DataGridView
    Friend WithEvents ButRefresh As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButShowServers As System.Windows.Forms.Button
    Friend WithEvents GrpSelServer As System.Windows.Forms.GroupBox
    Friend WithEvents ButUnsel2 As System.Windows.Forms.Button
    Friend WithEvents ButUnsel1 As System.Windows.Forms.Button
    Friend WithEvents ShowServerName As System.Windows.Forms.Label
    Friend WithEvents PingBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CloseVelsaVik As System.Windows.Forms.CheckBox
    Friend WithEvents GameLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Server As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Port As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ping As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TTL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsePass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrpVer As System.Windows.Forms.ToolStripStatusLabel

End Class
