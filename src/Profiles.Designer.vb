<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Profiles
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla impiegando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Profiles))
        Me.GrpAddons = New System.Windows.Forms.GroupBox
        Me.AddonRdy = New System.Windows.Forms.ListBox
        Me.GrpSound = New System.Windows.Forms.GroupBox
        Me.SoundRdy = New System.Windows.Forms.ListBox
        Me.GrpProfiles = New System.Windows.Forms.GroupBox
        Me.ButNew = New System.Windows.Forms.Button
        Me.ButDel = New System.Windows.Forms.Button
        Me.ButCopy = New System.Windows.Forms.Button
        Me.ButEdit = New System.Windows.Forms.Button
        Me.ListProfiles = New System.Windows.Forms.ListBox
        Me.GrpData = New System.Windows.Forms.GroupBox
        Me.ChkQueen = New System.Windows.Forms.CheckBox
        Me.ProfName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ChkWindow = New System.Windows.Forms.CheckBox
        Me.Chkworld = New System.Windows.Forms.CheckBox
        Me.ChkIntro = New System.Windows.Forms.CheckBox
        Me.GrpGame = New System.Windows.Forms.GroupBox
        Me.SetGame = New System.Windows.Forms.ComboBox
        Me.ButCut = New System.Windows.Forms.Button
        Me.CustomGame = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GrpParam = New System.Windows.Forms.GroupBox
        Me.JoinServerLabel = New System.Windows.Forms.Label
        Me.JoinServerOption = New System.Windows.Forms.ComboBox
        Me.ButParamEdit = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ButRemove = New System.Windows.Forms.Button
        Me.ButAdd = New System.Windows.Forms.Button
        Me.AddCustomLine = New System.Windows.Forms.TextBox
        Me.CustomParam = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ScanCancel = New System.Windows.Forms.Button
        Me.ButCancel = New System.Windows.Forms.Button
        Me.ButSaveAddons = New System.Windows.Forms.Button
        Me.GameLogo = New System.Windows.Forms.PictureBox
        Me.GrpAddons.SuspendLayout()
        Me.GrpSound.SuspendLayout()
        Me.GrpProfiles.SuspendLayout()
        Me.GrpData.SuspendLayout()
        Me.GrpGame.SuspendLayout()
        Me.GrpParam.SuspendLayout()
        CType(Me.GameLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpAddons
        '
        Me.GrpAddons.Controls.Add(Me.AddonRdy)
        Me.GrpAddons.Enabled = False
        Me.GrpAddons.Location = New System.Drawing.Point(539, 65)
        Me.GrpAddons.Name = "GrpAddons"
        Me.GrpAddons.Size = New System.Drawing.Size(296, 220)
        Me.GrpAddons.TabIndex = 26
        Me.GrpAddons.TabStop = False
        Me.GrpAddons.Text = "Select default addons for this profile"
        '
        'AddonRdy
        '
        Me.AddonRdy.FormattingEnabled = True
        Me.AddonRdy.Location = New System.Drawing.Point(6, 19)
        Me.AddonRdy.Name = "AddonRdy"
        Me.AddonRdy.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.AddonRdy.Size = New System.Drawing.Size(284, 186)
        Me.AddonRdy.Sorted = True
        Me.AddonRdy.TabIndex = 27
        '
        'GrpSound
        '
        Me.GrpSound.Controls.Add(Me.SoundRdy)
        Me.GrpSound.Enabled = False
        Me.GrpSound.Location = New System.Drawing.Point(539, 289)
        Me.GrpSound.Name = "GrpSound"
        Me.GrpSound.Size = New System.Drawing.Size(296, 146)
        Me.GrpSound.TabIndex = 28
        Me.GrpSound.TabStop = False
        Me.GrpSound.Text = "Select default soun mod for this profile"
        '
        'SoundRdy
        '
        Me.SoundRdy.FormattingEnabled = True
        Me.SoundRdy.Location = New System.Drawing.Point(6, 19)
        Me.SoundRdy.Name = "SoundRdy"
        Me.SoundRdy.Size = New System.Drawing.Size(284, 108)
        Me.SoundRdy.Sorted = True
        Me.SoundRdy.TabIndex = 29
        '
        'GrpProfiles
        '
        Me.GrpProfiles.Controls.Add(Me.ButNew)
        Me.GrpProfiles.Controls.Add(Me.ButDel)
        Me.GrpProfiles.Controls.Add(Me.ButCopy)
        Me.GrpProfiles.Controls.Add(Me.ButEdit)
        Me.GrpProfiles.Controls.Add(Me.ListProfiles)
        Me.GrpProfiles.Location = New System.Drawing.Point(12, 12)
        Me.GrpProfiles.Name = "GrpProfiles"
        Me.GrpProfiles.Size = New System.Drawing.Size(180, 348)
        Me.GrpProfiles.TabIndex = 1
        Me.GrpProfiles.TabStop = False
        Me.GrpProfiles.Text = "Profiles List"
        '
        'ButNew
        '
        Me.ButNew.Image = My.Resources.Resources._16__User_
        Me.ButNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButNew.Location = New System.Drawing.Point(6, 240)
        Me.ButNew.Name = "ButNew"
        Me.ButNew.Size = New System.Drawing.Size(168, 23)
        Me.ButNew.TabIndex = 4
        Me.ButNew.Text = "&New profile"
        Me.ButNew.UseVisualStyleBackColor = True
        '
        'ButDel
        '
        Me.ButDel.Enabled = False
        Me.ButDel.Image = My.Resources.Resources._16__Delete_
        Me.ButDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButDel.Location = New System.Drawing.Point(6, 314)
        Me.ButDel.Name = "ButDel"
        Me.ButDel.Size = New System.Drawing.Size(168, 23)
        Me.ButDel.TabIndex = 6
        Me.ButDel.Text = "&Delete Profile"
        Me.ButDel.UseVisualStyleBackColor = True
        '
        'ButCopy
        '
        Me.ButCopy.Enabled = False
        Me.ButCopy.Image = My.Resources.Resources._16__Copy_plus_
        Me.ButCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButCopy.Location = New System.Drawing.Point(6, 269)
        Me.ButCopy.Name = "ButCopy"
        Me.ButCopy.Size = New System.Drawing.Size(168, 23)
        Me.ButCopy.TabIndex = 5
        Me.ButCopy.Text = "&Copy Profile"
        Me.ButCopy.UseVisualStyleBackColor = True
        '
        'ButEdit
        '
        Me.ButEdit.Enabled = False
        Me.ButEdit.Image = My.Resources.Resources._16__User_edit_
        Me.ButEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButEdit.Location = New System.Drawing.Point(6, 211)
        Me.ButEdit.Name = "ButEdit"
        Me.ButEdit.Size = New System.Drawing.Size(168, 23)
        Me.ButEdit.TabIndex = 3
        Me.ButEdit.Text = "&Edit Profile"
        Me.ButEdit.UseVisualStyleBackColor = True
        '
        'ListProfiles
        '
        Me.ListProfiles.FormattingEnabled = True
        Me.ListProfiles.Location = New System.Drawing.Point(6, 19)
        Me.ListProfiles.Name = "ListProfiles"
        Me.ListProfiles.Size = New System.Drawing.Size(168, 186)
        Me.ListProfiles.Sorted = True
        Me.ListProfiles.TabIndex = 2
        '
        'GrpData
        '
        Me.GrpData.Controls.Add(Me.ChkQueen)
        Me.GrpData.Controls.Add(Me.ProfName)
        Me.GrpData.Controls.Add(Me.Label3)
        Me.GrpData.Controls.Add(Me.ChkWindow)
        Me.GrpData.Controls.Add(Me.Chkworld)
        Me.GrpData.Controls.Add(Me.ChkIntro)
        Me.GrpData.Enabled = False
        Me.GrpData.Location = New System.Drawing.Point(235, 12)
        Me.GrpData.Name = "GrpData"
        Me.GrpData.Size = New System.Drawing.Size(298, 105)
        Me.GrpData.TabIndex = 7
        Me.GrpData.TabStop = False
        Me.GrpData.Text = "Profile Data"
        '
        'ChkQueen
        '
        Me.ChkQueen.AutoSize = True
        Me.ChkQueen.Location = New System.Drawing.Point(177, 76)
        Me.ChkQueen.Name = "ChkQueen"
        Me.ChkQueen.Size = New System.Drawing.Size(94, 17)
        Me.ChkQueen.TabIndex = 13
        Me.ChkQueen.Text = "Queen Gambit"
        Me.ChkQueen.UseVisualStyleBackColor = True
        '
        'ProfName
        '
        Me.ProfName.Location = New System.Drawing.Point(6, 19)
        Me.ProfName.Name = "ProfName"
        Me.ProfName.Size = New System.Drawing.Size(170, 20)
        Me.ProfName.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(182, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Profile Name"
        '
        'ChkWindow
        '
        Me.ChkWindow.AutoSize = True
        Me.ChkWindow.Location = New System.Drawing.Point(177, 53)
        Me.ChkWindow.Name = "ChkWindow"
        Me.ChkWindow.Size = New System.Drawing.Size(65, 17)
        Me.ChkWindow.TabIndex = 12
        Me.ChkWindow.Text = "Window"
        Me.ChkWindow.UseVisualStyleBackColor = True
        '
        'Chkworld
        '
        Me.Chkworld.AutoSize = True
        Me.Chkworld.Location = New System.Drawing.Point(6, 76)
        Me.Chkworld.Name = "Chkworld"
        Me.Chkworld.Size = New System.Drawing.Size(135, 17)
        Me.Chkworld.TabIndex = 11
        Me.Chkworld.Text = "World Empty (fast start)"
        Me.Chkworld.UseVisualStyleBackColor = True
        '
        'ChkIntro
        '
        Me.ChkIntro.AutoSize = True
        Me.ChkIntro.Location = New System.Drawing.Point(6, 53)
        Me.ChkIntro.Name = "ChkIntro"
        Me.ChkIntro.Size = New System.Drawing.Size(71, 17)
        Me.ChkIntro.TabIndex = 10
        Me.ChkIntro.Text = "Skip Intro"
        Me.ChkIntro.UseVisualStyleBackColor = True
        '
        'GrpGame
        '
        Me.GrpGame.Controls.Add(Me.SetGame)
        Me.GrpGame.Controls.Add(Me.ButCut)
        Me.GrpGame.Controls.Add(Me.CustomGame)
        Me.GrpGame.Controls.Add(Me.Label1)
        Me.GrpGame.Enabled = False
        Me.GrpGame.Location = New System.Drawing.Point(235, 123)
        Me.GrpGame.Name = "GrpGame"
        Me.GrpGame.Size = New System.Drawing.Size(298, 94)
        Me.GrpGame.TabIndex = 14
        Me.GrpGame.TabStop = False
        Me.GrpGame.Text = "Custom Game"
        '
        'SetGame
        '
        Me.SetGame.FormattingEnabled = True
        Me.SetGame.Location = New System.Drawing.Point(6, 19)
        Me.SetGame.Name = "SetGame"
        Me.SetGame.Size = New System.Drawing.Size(283, 21)
        Me.SetGame.TabIndex = 15
        '
        'ButCut
        '
        Me.ButCut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButCut.Image = My.Resources.Resources._16__Folder_search_
        Me.ButCut.Location = New System.Drawing.Point(256, 59)
        Me.ButCut.Name = "ButCut"
        Me.ButCut.Size = New System.Drawing.Size(33, 28)
        Me.ButCut.TabIndex = 17
        Me.ButCut.UseVisualStyleBackColor = True
        '
        'CustomGame
        '
        Me.CustomGame.Location = New System.Drawing.Point(6, 64)
        Me.CustomGame.Name = "CustomGame"
        Me.CustomGame.Size = New System.Drawing.Size(244, 20)
        Me.CustomGame.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select custom Arma folder"
        '
        'GrpParam
        '
        Me.GrpParam.Controls.Add(Me.JoinServerLabel)
        Me.GrpParam.Controls.Add(Me.JoinServerOption)
        Me.GrpParam.Controls.Add(Me.ButParamEdit)
        Me.GrpParam.Controls.Add(Me.Button1)
        Me.GrpParam.Controls.Add(Me.ButRemove)
        Me.GrpParam.Controls.Add(Me.ButAdd)
        Me.GrpParam.Controls.Add(Me.AddCustomLine)
        Me.GrpParam.Controls.Add(Me.CustomParam)
        Me.GrpParam.Enabled = False
        Me.GrpParam.Location = New System.Drawing.Point(235, 245)
        Me.GrpParam.Name = "GrpParam"
        Me.GrpParam.Size = New System.Drawing.Size(298, 190)
        Me.GrpParam.TabIndex = 18
        Me.GrpParam.TabStop = False
        Me.GrpParam.Text = "Custom params"
        '
        'JoinServerLabel
        '
        Me.JoinServerLabel.AutoSize = True
        Me.JoinServerLabel.Location = New System.Drawing.Point(6, 147)
        Me.JoinServerLabel.Name = "JoinServerLabel"
        Me.JoinServerLabel.Size = New System.Drawing.Size(60, 13)
        Me.JoinServerLabel.TabIndex = 7
        Me.JoinServerLabel.Text = "Join Server"
        '
        'JoinServerOption
        '
        Me.JoinServerOption.FormattingEnabled = True
        Me.JoinServerOption.Location = New System.Drawing.Point(9, 163)
        Me.JoinServerOption.Name = "JoinServerOption"
        Me.JoinServerOption.Size = New System.Drawing.Size(283, 21)
        Me.JoinServerOption.TabIndex = 25
        '
        'ButParamEdit
        '
        Me.ButParamEdit.Enabled = False
        Me.ButParamEdit.Image = My.Resources.Resources._16__Edit_
        Me.ButParamEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButParamEdit.Location = New System.Drawing.Point(211, 45)
        Me.ButParamEdit.Name = "ButParamEdit"
        Me.ButParamEdit.Size = New System.Drawing.Size(81, 23)
        Me.ButParamEdit.TabIndex = 21
        Me.ButParamEdit.Text = "Edit"
        Me.ButParamEdit.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources._16__Help_2_
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(211, 75)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Help"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButRemove
        '
        Me.ButRemove.Enabled = False
        Me.ButRemove.Image = My.Resources.Resources._16__Delete_
        Me.ButRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButRemove.Location = New System.Drawing.Point(211, 16)
        Me.ButRemove.Name = "ButRemove"
        Me.ButRemove.Size = New System.Drawing.Size(81, 23)
        Me.ButRemove.TabIndex = 20
        Me.ButRemove.Text = "Del"
        Me.ButRemove.UseVisualStyleBackColor = True
        '
        'ButAdd
        '
        Me.ButAdd.Enabled = False
        Me.ButAdd.Image = My.Resources.Resources._16__Plus_over_
        Me.ButAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButAdd.Location = New System.Drawing.Point(211, 112)
        Me.ButAdd.Name = "ButAdd"
        Me.ButAdd.Size = New System.Drawing.Size(81, 23)
        Me.ButAdd.TabIndex = 24
        Me.ButAdd.Text = "Add"
        Me.ButAdd.UseVisualStyleBackColor = True
        '
        'AddCustomLine
        '
        Me.AddCustomLine.Location = New System.Drawing.Point(9, 114)
        Me.AddCustomLine.Name = "AddCustomLine"
        Me.AddCustomLine.Size = New System.Drawing.Size(196, 20)
        Me.AddCustomLine.TabIndex = 23
        '
        'CustomParam
        '
        Me.CustomParam.FormattingEnabled = True
        Me.CustomParam.Location = New System.Drawing.Point(9, 16)
        Me.CustomParam.Name = "CustomParam"
        Me.CustomParam.Size = New System.Drawing.Size(196, 82)
        Me.CustomParam.Sorted = True
        Me.CustomParam.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(211, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(3, 348)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Arma.exe"
        '
        'ScanCancel
        '
        Me.ScanCancel.Image = My.Resources.Resources.cd020
        Me.ScanCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanCancel.Location = New System.Drawing.Point(12, 441)
        Me.ScanCancel.Name = "ScanCancel"
        Me.ScanCancel.Size = New System.Drawing.Size(101, 32)
        Me.ScanCancel.TabIndex = 30
        Me.ScanCancel.Text = "&Close"
        Me.ScanCancel.UseVisualStyleBackColor = True
        '
        'ButCancel
        '
        Me.ButCancel.Enabled = False
        Me.ButCancel.Image = My.Resources.Resources._16__Cancel_
        Me.ButCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButCancel.Location = New System.Drawing.Point(576, 441)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(101, 32)
        Me.ButCancel.TabIndex = 31
        Me.ButCancel.Text = "&Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'ButSaveAddons
        '
        Me.ButSaveAddons.Enabled = False
        Me.ButSaveAddons.Image = My.Resources.Resources._16__Save_
        Me.ButSaveAddons.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSaveAddons.Location = New System.Drawing.Point(692, 441)
        Me.ButSaveAddons.Name = "ButSaveAddons"
        Me.ButSaveAddons.Size = New System.Drawing.Size(143, 32)
        Me.ButSaveAddons.TabIndex = 32
        Me.ButSaveAddons.Text = "&Save Changes"
        Me.ButSaveAddons.UseVisualStyleBackColor = True
        '
        'GameLogo
        '
        Me.GameLogo.Enabled = False
        Me.GameLogo.Image = My.Resources.Resources.iconARMAII
        Me.GameLogo.Location = New System.Drawing.Point(723, 13)
        Me.GameLogo.Name = "GameLogo"
        Me.GameLogo.Size = New System.Drawing.Size(106, 38)
        Me.GameLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.GameLogo.TabIndex = 12
        Me.GameLogo.TabStop = False
        '
        'Profiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(847, 485)
        Me.Controls.Add(Me.GameLogo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ScanCancel)
        Me.Controls.Add(Me.GrpParam)
        Me.Controls.Add(Me.GrpGame)
        Me.Controls.Add(Me.GrpData)
        Me.Controls.Add(Me.GrpProfiles)
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.ButSaveAddons)
        Me.Controls.Add(Me.GrpSound)
        Me.Controls.Add(Me.GrpAddons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Profiles"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TellaTor - Profiles Manager"
        Me.GrpAddons.ResumeLayout(False)
        Me.GrpSound.ResumeLayout(False)
        Me.GrpProfiles.ResumeLayout(False)
        Me.GrpData.ResumeLayout(False)
        Me.GrpData.PerformLayout()
        Me.GrpGame.ResumeLayout(False)
        Me.GrpGame.PerformLayout()
        Me.GrpParam.ResumeLayout(False)
        Me.GrpParam.PerformLayout()
        CType(Me.GameLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpAddons As System.Windows.Forms.GroupBox
    Friend WithEvents AddonRdy As System.Windows.Forms.ListBox
    Friend WithEvents GrpSound As System.Windows.Forms.GroupBox
    Friend WithEvents SoundRdy As System.Windows.Forms.ListBox
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents ButSaveAddons As System.Windows.Forms.Button
    Friend WithEvents GrpProfiles As System.Windows.Forms.GroupBox
    Friend WithEvents ButCopy As System.Windows.Forms.Button
    Friend WithEvents ButEdit As System.Windows.Forms.Button
    Friend WithEvents ListProfiles As System.Windows.Forms.ListBox
    Friend WithEvents GrpData As System.Windows.Forms.GroupBox
    Friend WithEvents ChkWindow As System.Windows.Forms.CheckBox
    Friend WithEvents Chkworld As System.Windows.Forms.CheckBox
    Friend WithEvents ChkIntro As System.Windows.Forms.CheckBox
    Friend WithEvents GrpGame As System.Windows.Forms.GroupBox
    Friend WithEvents CustomGame As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GrpParam As System.Windows.Forms.GroupBox
    Friend WithEvents ButRemove As System.Windows.Forms.Button
    Friend WithEvents ButAdd As System.Windows.Forms.Button
    Friend WithEvents AddCustomLine As System.Windows.Forms.TextBox
    Friend WithEvents CustomParam As System.Windows.Forms.ListBox
    Friend WithEvents ProfName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButDel As System.Windows.Forms.Button
    Friend WithEvents ButCut As System.Windows.Forms.Button
    Friend WithEvents ScanCancel As System.Windows.Forms.Button
    Friend WithEvents ButNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ChkQueen As System.Windows.Forms.CheckBox
    Friend WithEvents ButParamEdit As System.Windows.Forms.Button
    Friend WithEvents JoinServerLabel As System.Windows.Forms.Label
    Friend WithEvents JoinServerOption As System.Windows.Forms.ComboBox
    Friend WithEvents SetGame As System.Windows.Forms.ComboBox
    Friend WithEvents GameLogo As System.Windows.Forms.PictureBox
End Class
