<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Config))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SteamAppID = New System.Windows.Forms.ComboBox
        Me.LabAppID = New System.Windows.Forms.Label
        Me.ArmaSteamGamePath = New System.Windows.Forms.TextBox
        Me.OnSteamDir = New System.Windows.Forms.Label
        Me.LabArma2Steampath = New System.Windows.Forms.Label
        Me.ArmaIISteamPath = New System.Windows.Forms.TextBox
        Me.DefGame = New System.Windows.Forms.ComboBox
        Me.LabOFPpath = New System.Windows.Forms.Label
        Me.LabArmaPath = New System.Windows.Forms.Label
        Me.LabArma2Path = New System.Windows.Forms.Label
        Me.OFPPath = New System.Windows.Forms.TextBox
        Me.ArmaIIPath = New System.Windows.Forms.TextBox
        Me.ArmaPath = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LangSelector = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.SkinMar = New System.Windows.Forms.RadioButton
        Me.SkinWood = New System.Windows.Forms.RadioButton
        Me.SkinClear = New System.Windows.Forms.RadioButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.DefClose = New System.Windows.Forms.CheckBox
        Me.GrpArma2Set = New System.Windows.Forms.GroupBox
        Me.SetCore = New System.Windows.Forms.ComboBox
        Me.LabMCore = New System.Windows.Forms.Label
        Me.SetSLI = New System.Windows.Forms.CheckBox
        Me.IconARMAII = New System.Windows.Forms.PictureBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.IconARMA = New System.Windows.Forms.PictureBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.IconOFP = New System.Windows.Forms.PictureBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.ButtonCancelConfig = New System.Windows.Forms.Button
        Me.ButtonSaveConfig = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.ButArmaSteamGamePath = New System.Windows.Forms.Button
        Me.IconARMAIIsteam = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GrpArma2Set.SuspendLayout()
        CType(Me.IconARMAII, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconARMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconOFP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconARMAIIsteam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.SteamAppID)
        Me.GroupBox1.Controls.Add(Me.LabAppID)
        Me.GroupBox1.Controls.Add(Me.ArmaSteamGamePath)
        Me.GroupBox1.Controls.Add(Me.OnSteamDir)
        Me.GroupBox1.Controls.Add(Me.ButArmaSteamGamePath)
        Me.GroupBox1.Controls.Add(Me.IconARMAIIsteam)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.LabArma2Steampath)
        Me.GroupBox1.Controls.Add(Me.ArmaIISteamPath)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(414, 160)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Armed Assault Directory"
        '
        'SteamAppID
        '
        Me.SteamAppID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SteamAppID.FormattingEnabled = True
        Me.SteamAppID.Location = New System.Drawing.Point(87, 129)
        Me.SteamAppID.Name = "SteamAppID"
        Me.SteamAppID.Size = New System.Drawing.Size(91, 23)
        Me.SteamAppID.TabIndex = 6
        '
        'LabAppID
        '
        Me.LabAppID.AutoSize = True
        Me.LabAppID.Location = New System.Drawing.Point(6, 133)
        Me.LabAppID.Name = "LabAppID"
        Me.LabAppID.Size = New System.Drawing.Size(75, 13)
        Me.LabAppID.TabIndex = 20
        Me.LabAppID.Text = "Steam APP ID"
        '
        'ArmaSteamGamePath
        '
        Me.ArmaSteamGamePath.Location = New System.Drawing.Point(6, 98)
        Me.ArmaSteamGamePath.Name = "ArmaSteamGamePath"
        Me.ArmaSteamGamePath.Size = New System.Drawing.Size(273, 20)
        Me.ArmaSteamGamePath.TabIndex = 4
        '
        'OnSteamDir
        '
        Me.OnSteamDir.AutoSize = True
        Me.OnSteamDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OnSteamDir.Location = New System.Drawing.Point(6, 84)
        Me.OnSteamDir.Name = "OnSteamDir"
        Me.OnSteamDir.Size = New System.Drawing.Size(127, 13)
        Me.OnSteamDir.TabIndex = 19
        Me.OnSteamDir.Text = "Steam Arma real directory"
        '
        'LabArma2Steampath
        '
        Me.LabArma2Steampath.AutoSize = True
        Me.LabArma2Steampath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabArma2Steampath.Location = New System.Drawing.Point(94, 19)
        Me.LabArma2Steampath.Name = "LabArma2Steampath"
        Me.LabArma2Steampath.Size = New System.Drawing.Size(191, 13)
        Me.LabArma2Steampath.TabIndex = 6
        Me.LabArma2Steampath.Text = "Arma II Steam version (use steam path)"
        '
        'ArmaIISteamPath
        '
        Me.ArmaIISteamPath.Location = New System.Drawing.Point(6, 59)
        Me.ArmaIISteamPath.Name = "ArmaIISteamPath"
        Me.ArmaIISteamPath.Size = New System.Drawing.Size(363, 20)
        Me.ArmaIISteamPath.TabIndex = 2
        '
        'DefGame
        '
        Me.DefGame.FormattingEnabled = True
        Me.DefGame.Location = New System.Drawing.Point(6, 19)
        Me.DefGame.Name = "DefGame"
        Me.DefGame.Size = New System.Drawing.Size(241, 21)
        Me.DefGame.TabIndex = 22
        Me.DefGame.Text = "Select your default game"
        '
        'LabOFPpath
        '
        Me.LabOFPpath.AutoSize = True
        Me.LabOFPpath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabOFPpath.Location = New System.Drawing.Point(94, 19)
        Me.LabOFPpath.Name = "LabOFPpath"
        Me.LabOFPpath.Size = New System.Drawing.Size(128, 13)
        Me.LabOFPpath.TabIndex = 8
        Me.LabOFPpath.Text = "Operation Flashpoint path"
        '
        'LabArmaPath
        '
        Me.LabArmaPath.AutoSize = True
        Me.LabArmaPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabArmaPath.Location = New System.Drawing.Point(94, 19)
        Me.LabArmaPath.Name = "LabArmaPath"
        Me.LabArmaPath.Size = New System.Drawing.Size(55, 13)
        Me.LabArmaPath.TabIndex = 7
        Me.LabArmaPath.Text = "Arma path"
        '
        'LabArma2Path
        '
        Me.LabArma2Path.AutoSize = True
        Me.LabArma2Path.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabArma2Path.Location = New System.Drawing.Point(94, 19)
        Me.LabArma2Path.Name = "LabArma2Path"
        Me.LabArma2Path.Size = New System.Drawing.Size(64, 13)
        Me.LabArma2Path.TabIndex = 5
        Me.LabArma2Path.Text = "Arma II path"
        '
        'OFPPath
        '
        Me.OFPPath.Location = New System.Drawing.Point(6, 54)
        Me.OFPPath.Name = "OFPPath"
        Me.OFPPath.Size = New System.Drawing.Size(363, 20)
        Me.OFPPath.TabIndex = 14
        '
        'ArmaIIPath
        '
        Me.ArmaIIPath.Location = New System.Drawing.Point(6, 53)
        Me.ArmaIIPath.Name = "ArmaIIPath"
        Me.ArmaIIPath.Size = New System.Drawing.Size(363, 20)
        Me.ArmaIIPath.TabIndex = 9
        '
        'ArmaPath
        '
        Me.ArmaPath.Location = New System.Drawing.Point(6, 54)
        Me.ArmaPath.Name = "ArmaPath"
        Me.ArmaPath.Size = New System.Drawing.Size(363, 20)
        Me.ArmaPath.TabIndex = 12
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LangSelector)
        Me.GroupBox2.Location = New System.Drawing.Point(432, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(253, 53)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Languaje Interfase"
        '
        'LangSelector
        '
        Me.LangSelector.FormattingEnabled = True
        Me.LangSelector.Location = New System.Drawing.Point(6, 19)
        Me.LangSelector.Name = "LangSelector"
        Me.LangSelector.Size = New System.Drawing.Size(95, 21)
        Me.LangSelector.TabIndex = 16
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SkinMar)
        Me.GroupBox3.Controls.Add(Me.SkinWood)
        Me.GroupBox3.Controls.Add(Me.SkinClear)
        Me.GroupBox3.Location = New System.Drawing.Point(432, 71)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(253, 91)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Main Screen Skin"
        '
        'SkinMar
        '
        Me.SkinMar.AutoSize = True
        Me.SkinMar.Location = New System.Drawing.Point(6, 65)
        Me.SkinMar.Name = "SkinMar"
        Me.SkinMar.Size = New System.Drawing.Size(58, 17)
        Me.SkinMar.TabIndex = 20
        Me.SkinMar.TabStop = True
        Me.SkinMar.Text = "Marpat"
        Me.SkinMar.UseVisualStyleBackColor = True
        '
        'SkinWood
        '
        Me.SkinWood.AutoSize = True
        Me.SkinWood.Location = New System.Drawing.Point(6, 42)
        Me.SkinWood.Name = "SkinWood"
        Me.SkinWood.Size = New System.Drawing.Size(74, 17)
        Me.SkinWood.TabIndex = 19
        Me.SkinWood.TabStop = True
        Me.SkinWood.Text = "Woodland"
        Me.SkinWood.UseVisualStyleBackColor = True
        '
        'SkinClear
        '
        Me.SkinClear.AutoSize = True
        Me.SkinClear.Location = New System.Drawing.Point(6, 19)
        Me.SkinClear.Name = "SkinClear"
        Me.SkinClear.Size = New System.Drawing.Size(49, 17)
        Me.SkinClear.TabIndex = 18
        Me.SkinClear.TabStop = True
        Me.SkinClear.Text = "Clear"
        Me.SkinClear.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Arma.exe"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.IconOFP)
        Me.GroupBox4.Controls.Add(Me.OFPPath)
        Me.GroupBox4.Controls.Add(Me.LabOFPpath)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(12, 373)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(414, 80)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Operation Flashpoint Cold War Crisis"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.IconARMA)
        Me.GroupBox5.Controls.Add(Me.ArmaPath)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.LabArmaPath)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(12, 279)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(414, 80)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Armed Assault Directory"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.IconARMAII)
        Me.GroupBox6.Controls.Add(Me.ArmaIIPath)
        Me.GroupBox6.Controls.Add(Me.LabArma2Path)
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(12, 186)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(414, 79)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Armed Assault Directory"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.DefGame)
        Me.GroupBox7.Location = New System.Drawing.Point(432, 176)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(253, 47)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "My default game"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DefClose)
        Me.GroupBox8.Location = New System.Drawing.Point(432, 348)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(253, 48)
        Me.GroupBox8.TabIndex = 27
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Default autoclose"
        '
        'DefClose
        '
        Me.DefClose.AutoSize = True
        Me.DefClose.Location = New System.Drawing.Point(6, 19)
        Me.DefClose.Name = "DefClose"
        Me.DefClose.Size = New System.Drawing.Size(174, 17)
        Me.DefClose.TabIndex = 28
        Me.DefClose.Text = "Close VELSAVIK launchpad after go"
        Me.DefClose.UseVisualStyleBackColor = True
        '
        'GrpArma2Set
        '
        Me.GrpArma2Set.Controls.Add(Me.SetCore)
        Me.GrpArma2Set.Controls.Add(Me.LabMCore)
        Me.GrpArma2Set.Controls.Add(Me.SetSLI)
        Me.GrpArma2Set.Location = New System.Drawing.Point(432, 237)
        Me.GrpArma2Set.Name = "GrpArma2Set"
        Me.GrpArma2Set.Size = New System.Drawing.Size(253, 97)
        Me.GrpArma2Set.TabIndex = 23
        Me.GrpArma2Set.TabStop = False
        Me.GrpArma2Set.Text = "ArmA II Only"
        '
        'SetCore
        '
        Me.SetCore.FormattingEnabled = True
        Me.SetCore.Items.AddRange(New Object() {"Auto Detect CPU core", "Force Dual Core CPU", "Force Quad Core CPU"})
        Me.SetCore.Location = New System.Drawing.Point(6, 66)
        Me.SetCore.Name = "SetCore"
        Me.SetCore.Size = New System.Drawing.Size(241, 21)
        Me.SetCore.TabIndex = 26
        '
        'LabMCore
        '
        Me.LabMCore.AutoSize = True
        Me.LabMCore.Location = New System.Drawing.Point(6, 50)
        Me.LabMCore.Name = "LabMCore"
        Me.LabMCore.Size = New System.Drawing.Size(97, 13)
        Me.LabMCore.TabIndex = 25
        Me.LabMCore.Text = "Multi core procesor"
        '
        'SetSLI
        '
        Me.SetSLI.AutoSize = True
        Me.SetSLI.Location = New System.Drawing.Point(6, 22)
        Me.SetSLI.Name = "SetSLI"
        Me.SetSLI.Size = New System.Drawing.Size(190, 17)
        Me.SetSLI.TabIndex = 24
        Me.SetSLI.Text = "Force SLI on Vista and Windows 7"
        Me.SetSLI.UseVisualStyleBackColor = True
        '
        'IconARMAII
        '
        Me.IconARMAII.Image = My.Resources.Resources.iconARMAII
        Me.IconARMAII.Location = New System.Drawing.Point(6, 19)
        Me.IconARMAII.Name = "IconARMAII"
        Me.IconARMAII.Size = New System.Drawing.Size(82, 28)
        Me.IconARMAII.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IconARMAII.TabIndex = 12
        Me.IconARMAII.TabStop = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources._16__Folder_search_
        Me.Button2.Location = New System.Drawing.Point(375, 46)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(33, 28)
        Me.Button2.TabIndex = 10
        Me.Button2.UseVisualStyleBackColor = True
        '
        'IconARMA
        '
        Me.IconARMA.Image = My.Resources.Resources.iconARMA
        Me.IconARMA.Location = New System.Drawing.Point(6, 19)
        Me.IconARMA.Name = "IconARMA"
        Me.IconARMA.Size = New System.Drawing.Size(82, 29)
        Me.IconARMA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IconARMA.TabIndex = 14
        Me.IconARMA.TabStop = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources._16__Folder_search_
        Me.Button3.Location = New System.Drawing.Point(375, 49)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(33, 28)
        Me.Button3.TabIndex = 13
        Me.Button3.UseVisualStyleBackColor = True
        '
        'IconOFP
        '
        Me.IconOFP.Image = My.Resources.Resources.iconOFP
        Me.IconOFP.Location = New System.Drawing.Point(6, 19)
        Me.IconOFP.Name = "IconOFP"
        Me.IconOFP.Size = New System.Drawing.Size(82, 32)
        Me.IconOFP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IconOFP.TabIndex = 15
        Me.IconOFP.TabStop = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources._16__Folder_search_
        Me.Button4.Location = New System.Drawing.Point(375, 46)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(33, 28)
        Me.Button4.TabIndex = 15
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ButtonCancelConfig
        '
        Me.ButtonCancelConfig.Image = My.Resources.Resources._16__Cancel_
        Me.ButtonCancelConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonCancelConfig.Location = New System.Drawing.Point(435, 420)
        Me.ButtonCancelConfig.Name = "ButtonCancelConfig"
        Me.ButtonCancelConfig.Size = New System.Drawing.Size(101, 32)
        Me.ButtonCancelConfig.TabIndex = 29
        Me.ButtonCancelConfig.Text = "&Cancel"
        Me.ButtonCancelConfig.UseVisualStyleBackColor = True
        '
        'ButtonSaveConfig
        '
        Me.ButtonSaveConfig.Image = My.Resources.Resources._16__Save_
        Me.ButtonSaveConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSaveConfig.Location = New System.Drawing.Point(542, 420)
        Me.ButtonSaveConfig.Name = "ButtonSaveConfig"
        Me.ButtonSaveConfig.Size = New System.Drawing.Size(143, 32)
        Me.ButtonSaveConfig.TabIndex = 30
        Me.ButtonSaveConfig.Text = "&Save config"
        Me.ButtonSaveConfig.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources._16__Help_2_
        Me.Button5.Location = New System.Drawing.Point(184, 126)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 26)
        Me.Button5.TabIndex = 7
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ButArmaSteamGamePath
        '
        Me.ButArmaSteamGamePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButArmaSteamGamePath.Image = My.Resources.Resources._16__Folder_search_
        Me.ButArmaSteamGamePath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButArmaSteamGamePath.Location = New System.Drawing.Point(285, 94)
        Me.ButArmaSteamGamePath.Name = "ButArmaSteamGamePath"
        Me.ButArmaSteamGamePath.Size = New System.Drawing.Size(123, 26)
        Me.ButArmaSteamGamePath.TabIndex = 5
        Me.ButArmaSteamGamePath.Text = "Search manualy"
        Me.ButArmaSteamGamePath.UseVisualStyleBackColor = True
        '
        'IconARMAIIsteam
        '
        Me.IconARMAIIsteam.Image = My.Resources.Resources.iconARMAIIsteam
        Me.IconARMAIIsteam.Location = New System.Drawing.Point(6, 19)
        Me.IconARMAIIsteam.Name = "IconARMAIIsteam"
        Me.IconARMAIIsteam.Size = New System.Drawing.Size(82, 34)
        Me.IconARMAIIsteam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IconARMAIIsteam.TabIndex = 13
        Me.IconARMAIIsteam.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources._16__Folder_search_
        Me.Button1.Location = New System.Drawing.Point(375, 54)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(33, 28)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 465)
        Me.Controls.Add(Me.GrpArma2Set)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonCancelConfig)
        Me.Controls.Add(Me.ButtonSaveConfig)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Config"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TellaTor - Config"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GrpArma2Set.ResumeLayout(False)
        Me.GrpArma2Set.PerformLayout()
        CType(Me.IconARMAII, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconARMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconOFP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconARMAIIsteam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ArmaPath As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSaveConfig As System.Windows.Forms.Button
    Friend WithEvents ButtonCancelConfig As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SkinMar As System.Windows.Forms.RadioButton
    Friend WithEvents SkinWood As System.Windows.Forms.RadioButton
    Friend WithEvents SkinClear As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LangSelector As System.Windows.Forms.ComboBox
    Friend WithEvents LabOFPpath As System.Windows.Forms.Label
    Friend WithEvents LabArmaPath As System.Windows.Forms.Label
    Friend WithEvents LabArma2Steampath As System.Windows.Forms.Label
    Friend WithEvents LabArma2Path As System.Windows.Forms.Label
    Friend WithEvents OFPPath As System.Windows.Forms.TextBox
    Friend WithEvents ArmaIIPath As System.Windows.Forms.TextBox
    Friend WithEvents ArmaIISteamPath As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents IconARMAII As System.Windows.Forms.PictureBox
    Friend WithEvents IconARMAIIsteam As System.Windows.Forms.PictureBox
    Friend WithEvents IconARMA As System.Windows.Forms.PictureBox
    Friend WithEvents IconOFP As System.Windows.Forms.PictureBox
    Friend WithEvents DefGame As System.Windows.Forms.ComboBox
    Friend WithEvents OnSteamDir As System.Windows.Forms.Label
    Friend WithEvents ButArmaSteamGamePath As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ArmaSteamGamePath As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents DefClose As System.Windows.Forms.CheckBox
    Friend WithEvents GrpArma2Set As System.Windows.Forms.GroupBox
    Friend WithEvents SetSLI As System.Windows.Forms.CheckBox
    Friend WithEvents LabMCore As System.Windows.Forms.Label
    Friend WithEvents SteamAppID As System.Windows.Forms.ComboBox
    Friend WithEvents LabAppID As System.Windows.Forms.Label
    Friend WithEvents SetCore As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
