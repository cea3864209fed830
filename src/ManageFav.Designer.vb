<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManageFav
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ManageFav))
        Me.GrpManFavData = New System.Windows.Forms.GroupBox
        Me.LabPass = New System.Windows.Forms.Label
        Me.LabURL = New System.Windows.Forms.Label
        Me.LabPort = New System.Windows.Forms.Label
        Me.LabIP = New System.Windows.Forms.Label
        Me.LabServName = New System.Windows.Forms.Label
        Me.ServName = New System.Windows.Forms.TextBox
        Me.Port = New System.Windows.Forms.TextBox
        Me.IP4 = New System.Windows.Forms.TextBox
        Me.IP3 = New System.Windows.Forms.TextBox
        Me.IP2 = New System.Windows.Forms.TextBox
        Me.IP1 = New System.Windows.Forms.TextBox
        Me.GrpListOfFav = New System.Windows.Forms.GroupBox
        Me.ListOfServerManage = New System.Windows.Forms.ListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ForPaste = New System.Windows.Forms.TextBox
        Me.UsePass = New System.Windows.Forms.TextBox
        Me.ServURL = New System.Windows.Forms.TextBox
        Me.ScanCancel = New System.Windows.Forms.Button
        Me.ButCancel = New System.Windows.Forms.Button
        Me.ButSaveAddons = New System.Windows.Forms.Button
        Me.ButEditFav = New System.Windows.Forms.Button
        Me.ButDelFav = New System.Windows.Forms.Button
        Me.ButAddFav = New System.Windows.Forms.Button
        Me.ButPaste = New System.Windows.Forms.Button
        Me.GrpManFavData.SuspendLayout()
        Me.GrpListOfFav.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpManFavData
        '
        Me.GrpManFavData.Controls.Add(Me.ServURL)
        Me.GrpManFavData.Controls.Add(Me.UsePass)
        Me.GrpManFavData.Controls.Add(Me.LabPass)
        Me.GrpManFavData.Controls.Add(Me.LabURL)
        Me.GrpManFavData.Controls.Add(Me.ButPaste)
        Me.GrpManFavData.Controls.Add(Me.LabPort)
        Me.GrpManFavData.Controls.Add(Me.LabIP)
        Me.GrpManFavData.Controls.Add(Me.LabServName)
        Me.GrpManFavData.Controls.Add(Me.ServName)
        Me.GrpManFavData.Controls.Add(Me.Port)
        Me.GrpManFavData.Controls.Add(Me.IP4)
        Me.GrpManFavData.Controls.Add(Me.IP3)
        Me.GrpManFavData.Controls.Add(Me.IP2)
        Me.GrpManFavData.Controls.Add(Me.IP1)
        Me.GrpManFavData.Location = New System.Drawing.Point(409, 12)
        Me.GrpManFavData.Name = "GrpManFavData"
        Me.GrpManFavData.Size = New System.Drawing.Size(259, 267)
        Me.GrpManFavData.TabIndex = 5
        Me.GrpManFavData.TabStop = False
        Me.GrpManFavData.Text = "Server data"
        '
        'LabPass
        '
        Me.LabPass.AutoSize = True
        Me.LabPass.Location = New System.Drawing.Point(6, 243)
        Me.LabPass.Name = "LabPass"
        Me.LabPass.Size = New System.Drawing.Size(87, 13)
        Me.LabPass.TabIndex = 15
        Me.LabPass.Text = "Server Password"
        '
        'LabURL
        '
        Me.LabURL.AutoSize = True
        Me.LabURL.Location = New System.Drawing.Point(6, 122)
        Me.LabURL.Name = "LabURL"
        Me.LabURL.Size = New System.Drawing.Size(75, 13)
        Me.LabURL.TabIndex = 12
        Me.LabURL.Text = "Or server URL"
        '
        'LabPort
        '
        Me.LabPort.AutoSize = True
        Me.LabPort.Location = New System.Drawing.Point(6, 173)
        Me.LabPort.Name = "LabPort"
        Me.LabPort.Size = New System.Drawing.Size(106, 13)
        Me.LabPort.TabIndex = 8
        Me.LabPort.Text = "Server Port (optional)"
        '
        'LabIP
        '
        Me.LabIP.AutoSize = True
        Me.LabIP.Location = New System.Drawing.Point(6, 71)
        Me.LabIP.Name = "LabIP"
        Me.LabIP.Size = New System.Drawing.Size(68, 13)
        Me.LabIP.TabIndex = 7
        Me.LabIP.Text = "Set server IP"
        '
        'LabServName
        '
        Me.LabServName.AutoSize = True
        Me.LabServName.Location = New System.Drawing.Point(6, 19)
        Me.LabServName.Name = "LabServName"
        Me.LabServName.Size = New System.Drawing.Size(69, 13)
        Me.LabServName.TabIndex = 6
        Me.LabServName.Text = "Server Name"
        '
        'ServName
        '
        Me.ServName.Location = New System.Drawing.Point(6, 35)
        Me.ServName.Name = "ServName"
        Me.ServName.Size = New System.Drawing.Size(247, 20)
        Me.ServName.TabIndex = 6
        '
        'Port
        '
        Me.Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Port.Location = New System.Drawing.Point(6, 189)
        Me.Port.MaxLength = 8
        Me.Port.Name = "Port"
        Me.Port.Size = New System.Drawing.Size(91, 24)
        Me.Port.TabIndex = 12
        Me.Port.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP4
        '
        Me.IP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP4.Location = New System.Drawing.Point(126, 87)
        Me.IP4.MaxLength = 3
        Me.IP4.Name = "IP4"
        Me.IP4.Size = New System.Drawing.Size(34, 24)
        Me.IP4.TabIndex = 10
        Me.IP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP3
        '
        Me.IP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP3.Location = New System.Drawing.Point(86, 87)
        Me.IP3.MaxLength = 3
        Me.IP3.Name = "IP3"
        Me.IP3.Size = New System.Drawing.Size(34, 24)
        Me.IP3.TabIndex = 9
        Me.IP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP2
        '
        Me.IP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP2.Location = New System.Drawing.Point(46, 87)
        Me.IP2.MaxLength = 3
        Me.IP2.Name = "IP2"
        Me.IP2.Size = New System.Drawing.Size(34, 24)
        Me.IP2.TabIndex = 8
        Me.IP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP1
        '
        Me.IP1.AcceptsReturn = True
        Me.IP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP1.Location = New System.Drawing.Point(6, 87)
        Me.IP1.MaxLength = 3
        Me.IP1.Name = "IP1"
        Me.IP1.Size = New System.Drawing.Size(34, 24)
        Me.IP1.TabIndex = 7
        Me.IP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GrpListOfFav
        '
        Me.GrpListOfFav.Controls.Add(Me.ListOfServerManage)
        Me.GrpListOfFav.Controls.Add(Me.ButEditFav)
        Me.GrpListOfFav.Controls.Add(Me.ButDelFav)
        Me.GrpListOfFav.Controls.Add(Me.ButAddFav)
        Me.GrpListOfFav.Location = New System.Drawing.Point(12, 12)
        Me.GrpListOfFav.Name = "GrpListOfFav"
        Me.GrpListOfFav.Size = New System.Drawing.Size(353, 267)
        Me.GrpListOfFav.TabIndex = 1
        Me.GrpListOfFav.TabStop = False
        Me.GrpListOfFav.Text = "My favorite server list"
        '
        'ListOfServerManage
        '
        Me.ListOfServerManage.FormattingEnabled = True
        Me.ListOfServerManage.Location = New System.Drawing.Point(6, 19)
        Me.ListOfServerManage.Name = "ListOfServerManage"
        Me.ListOfServerManage.Size = New System.Drawing.Size(213, 238)
        Me.ListOfServerManage.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(384, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(3, 260)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        '
        'ForPaste
        '
        Me.ForPaste.Location = New System.Drawing.Point(224, 297)
        Me.ForPaste.Name = "ForPaste"
        Me.ForPaste.Size = New System.Drawing.Size(120, 20)
        Me.ForPaste.TabIndex = 14
        Me.ForPaste.Visible = False
        '
        'UsePass
        '
        Me.UsePass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsePass.Location = New System.Drawing.Point(116, 240)
        Me.UsePass.Name = "UsePass"
        Me.UsePass.Size = New System.Drawing.Size(138, 24)
        Me.UsePass.TabIndex = 14
        '
        'ServURL
        '
        Me.ServURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServURL.Location = New System.Drawing.Point(6, 138)
        Me.ServURL.Name = "ServURL"
        Me.ServURL.Size = New System.Drawing.Size(247, 24)
        Me.ServURL.TabIndex = 11
        Me.ServURL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ScanCancel
        '
        Me.ScanCancel.Image = Global.zenroRa.My.Resources.Resources.cd020
        Me.ScanCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanCancel.Location = New System.Drawing.Point(12, 285)
        Me.ScanCancel.Name = "ScanCancel"
        Me.ScanCancel.Size = New System.Drawing.Size(101, 32)
        Me.ScanCancel.TabIndex = 17
        Me.ScanCancel.Tag = "vv"
        Me.ScanCancel.Text = "&Close"
        Me.ScanCancel.UseVisualStyleBackColor = True
        '
        'ButCancel
        '
        Me.ButCancel.Enabled = False
        Me.ButCancel.Image = Global.zenroRa.My.Resources.Resources._16__Cancel_
        Me.ButCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButCancel.Location = New System.Drawing.Point(409, 285)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(101, 32)
        Me.ButCancel.TabIndex = 15
        Me.ButCancel.Text = "&Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'ButSaveAddons
        '
        Me.ButSaveAddons.Enabled = False
        Me.ButSaveAddons.Image = Global.zenroRa.My.Resources.Resources._16__Save_
        Me.ButSaveAddons.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSaveAddons.Location = New System.Drawing.Point(525, 285)
        Me.ButSaveAddons.Name = "ButSaveAddons"
        Me.ButSaveAddons.Size = New System.Drawing.Size(143, 32)
        Me.ButSaveAddons.TabIndex = 16
        Me.ButSaveAddons.Text = "&Save Changes"
        Me.ButSaveAddons.UseVisualStyleBackColor = True
        '
        'ButEditFav
        '
        Me.ButEditFav.Image = Global.zenroRa.My.Resources.Resources._16__Edit_
        Me.ButEditFav.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButEditFav.Location = New System.Drawing.Point(225, 19)
        Me.ButEditFav.Name = "ButEditFav"
        Me.ButEditFav.Size = New System.Drawing.Size(122, 26)
        Me.ButEditFav.TabIndex = 2
        Me.ButEditFav.Text = "Edit"
        Me.ButEditFav.UseVisualStyleBackColor = True
        '
        'ButDelFav
        '
        Me.ButDelFav.Image = Global.zenroRa.My.Resources.Resources._16__Delete_
        Me.ButDelFav.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButDelFav.Location = New System.Drawing.Point(225, 51)
        Me.ButDelFav.Name = "ButDelFav"
        Me.ButDelFav.Size = New System.Drawing.Size(122, 26)
        Me.ButDelFav.TabIndex = 3
        Me.ButDelFav.Text = "Delete"
        Me.ButDelFav.UseVisualStyleBackColor = True
        '
        'ButAddFav
        '
        Me.ButAddFav.Image = Global.zenroRa.My.Resources.Resources._16__Plus_favorites_
        Me.ButAddFav.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButAddFav.Location = New System.Drawing.Point(225, 109)
        Me.ButAddFav.Name = "ButAddFav"
        Me.ButAddFav.Size = New System.Drawing.Size(122, 26)
        Me.ButAddFav.TabIndex = 4
        Me.ButAddFav.Text = "Add New"
        Me.ButAddFav.UseVisualStyleBackColor = True
        '
        'ButPaste
        '
        Me.ButPaste.Image = Global.zenroRa.My.Resources.Resources._16__Copy_plus_
        Me.ButPaste.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButPaste.Location = New System.Drawing.Point(126, 188)
        Me.ButPaste.Name = "ButPaste"
        Me.ButPaste.Size = New System.Drawing.Size(127, 29)
        Me.ButPaste.TabIndex = 13
        Me.ButPaste.Text = "Paste server"
        Me.ButPaste.UseVisualStyleBackColor = True
        '
        'ManageFav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 329)
        Me.Controls.Add(Me.ForPaste)
        Me.Controls.Add(Me.ScanCancel)
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.ButSaveAddons)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GrpListOfFav)
        Me.Controls.Add(Me.GrpManFavData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ManageFav"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ManageFav"
        Me.GrpManFavData.ResumeLayout(False)
        Me.GrpManFavData.PerformLayout()
        Me.GrpListOfFav.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpManFavData As System.Windows.Forms.GroupBox
    Friend WithEvents IP1 As System.Windows.Forms.TextBox
    Friend WithEvents ServName As System.Windows.Forms.TextBox
    Friend WithEvents Port As System.Windows.Forms.TextBox
    Friend WithEvents IP4 As System.Windows.Forms.TextBox
    Friend WithEvents IP3 As System.Windows.Forms.TextBox
    Friend WithEvents IP2 As System.Windows.Forms.TextBox
    Friend WithEvents GrpListOfFav As System.Windows.Forms.GroupBox
    Friend WithEvents ButEditFav As System.Windows.Forms.Button
    Friend WithEvents ButDelFav As System.Windows.Forms.Button
    Friend WithEvents ButAddFav As System.Windows.Forms.Button
    Friend WithEvents LabPort As System.Windows.Forms.Label
    Friend WithEvents LabIP As System.Windows.Forms.Label
    Friend WithEvents LabServName As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents ButSaveAddons As System.Windows.Forms.Button
    Friend WithEvents ScanCancel As System.Windows.Forms.Button
    Friend WithEvents ListOfServerManage As System.Windows.Forms.ListBox
    Friend WithEvents ButPaste As System.Windows.Forms.Button
    Friend WithEvents LabURL As System.Windows.Forms.Label
    Friend WithEvents ForPaste As System.Windows.Forms.TextBox
    Friend WithEvents LabPass As System.Windows.Forms.Label
    Friend WithEvents UsePass As System.Windows.Forms.TextBox
    Friend WithEvents ServURL As System.Windows.Forms.TextBox
End Class
