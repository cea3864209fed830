<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManageAddon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ManageAddon))
        Me.GrpAddons = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ButAddManual = New System.Windows.Forms.Button
        Me.ButAddonDel = New System.Windows.Forms.Button
        Me.ButAddonMove = New System.Windows.Forms.Button
        Me.ListBoxAddons = New System.Windows.Forms.ListBox
        Me.GrpSound = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ButSoundManual = New System.Windows.Forms.Button
        Me.ButSoundDel = New System.Windows.Forms.Button
        Me.ButSoundMove = New System.Windows.Forms.Button
        Me.ListBoxSounds = New System.Windows.Forms.ListBox
        Me.ButScanMods = New System.Windows.Forms.Button
        Me.ButCancel = New System.Windows.Forms.Button
        Me.ButSaveAddons = New System.Windows.Forms.Button
        Me.Title = New System.Windows.Forms.Label
        Me.GameLogo = New System.Windows.Forms.PictureBox
        Me.GrpAddons.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSound.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GameLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpAddons
        '
        Me.GrpAddons.Controls.Add(Me.Label1)
        Me.GrpAddons.Controls.Add(Me.PictureBox1)
        Me.GrpAddons.Controls.Add(Me.ButAddManual)
        Me.GrpAddons.Controls.Add(Me.ButAddonDel)
        Me.GrpAddons.Controls.Add(Me.ButAddonMove)
        Me.GrpAddons.Controls.Add(Me.ListBoxAddons)
        Me.GrpAddons.Location = New System.Drawing.Point(12, 70)
        Me.GrpAddons.Name = "GrpAddons"
        Me.GrpAddons.Size = New System.Drawing.Size(353, 215)
        Me.GrpAddons.TabIndex = 1
        Me.GrpAddons.TabStop = False
        Me.GrpAddons.Text = "Installed Addons"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(205, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 82)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "NOTE: Make sure all folders on this list are Addons and NOT sound mod"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources._16__Cabinet_
        Me.PictureBox1.Location = New System.Drawing.Point(324, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 19)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'ButAddManual
        '
        Me.ButAddManual.Image = My.Resources.Resources._16__Plus_favorites_
        Me.ButAddManual.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButAddManual.Location = New System.Drawing.Point(205, 83)
        Me.ButAddManual.Name = "ButAddManual"
        Me.ButAddManual.Size = New System.Drawing.Size(142, 23)
        Me.ButAddManual.TabIndex = 4
        Me.ButAddManual.Text = "&Add Addon"
        Me.ButAddManual.UseVisualStyleBackColor = True
        '
        'ButAddonDel
        '
        Me.ButAddonDel.Image = My.Resources.Resources._16__Delete_
        Me.ButAddonDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButAddonDel.Location = New System.Drawing.Point(205, 54)
        Me.ButAddonDel.Name = "ButAddonDel"
        Me.ButAddonDel.Size = New System.Drawing.Size(142, 23)
        Me.ButAddonDel.TabIndex = 3
        Me.ButAddonDel.Text = "&Remove"
        Me.ButAddonDel.UseVisualStyleBackColor = True
        '
        'ButAddonMove
        '
        Me.ButAddonMove.Image = My.Resources.Resources._16__Arrow_last_
        Me.ButAddonMove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButAddonMove.Location = New System.Drawing.Point(205, 25)
        Me.ButAddonMove.Name = "ButAddonMove"
        Me.ButAddonMove.Size = New System.Drawing.Size(142, 23)
        Me.ButAddonMove.TabIndex = 2
        Me.ButAddonMove.Text = "&Move to Sound"
        Me.ButAddonMove.UseVisualStyleBackColor = True
        '
        'ListBoxAddons
        '
        Me.ListBoxAddons.FormattingEnabled = True
        Me.ListBoxAddons.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ListBoxAddons.Location = New System.Drawing.Point(6, 19)
        Me.ListBoxAddons.Name = "ListBoxAddons"
        Me.ListBoxAddons.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBoxAddons.Size = New System.Drawing.Size(193, 186)
        Me.ListBoxAddons.Sorted = True
        Me.ListBoxAddons.TabIndex = 1
        '
        'GrpSound
        '
        Me.GrpSound.Controls.Add(Me.Label2)
        Me.GrpSound.Controls.Add(Me.PictureBox2)
        Me.GrpSound.Controls.Add(Me.ButSoundManual)
        Me.GrpSound.Controls.Add(Me.ButSoundDel)
        Me.GrpSound.Controls.Add(Me.ButSoundMove)
        Me.GrpSound.Controls.Add(Me.ListBoxSounds)
        Me.GrpSound.Location = New System.Drawing.Point(376, 70)
        Me.GrpSound.Name = "GrpSound"
        Me.GrpSound.Size = New System.Drawing.Size(353, 215)
        Me.GrpSound.TabIndex = 2
        Me.GrpSound.TabStop = False
        Me.GrpSound.Text = "Installed Sound Mods"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(207, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 82)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "NOTE: Make sure all folders on this list are Sound Mods"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources._16__Volume_
        Me.PictureBox2.Location = New System.Drawing.Point(324, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(23, 19)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'ButSoundManual
        '
        Me.ButSoundManual.Image = My.Resources.Resources._16__Plus_favorites_
        Me.ButSoundManual.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSoundManual.Location = New System.Drawing.Point(205, 83)
        Me.ButSoundManual.Name = "ButSoundManual"
        Me.ButSoundManual.Size = New System.Drawing.Size(142, 23)
        Me.ButSoundManual.TabIndex = 8
        Me.ButSoundManual.Text = "A&dd Sound Mod"
        Me.ButSoundManual.UseVisualStyleBackColor = True
        '
        'ButSoundDel
        '
        Me.ButSoundDel.Image = My.Resources.Resources._16__Delete_
        Me.ButSoundDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSoundDel.Location = New System.Drawing.Point(205, 54)
        Me.ButSoundDel.Name = "ButSoundDel"
        Me.ButSoundDel.Size = New System.Drawing.Size(142, 23)
        Me.ButSoundDel.TabIndex = 7
        Me.ButSoundDel.Text = "R&emove"
        Me.ButSoundDel.UseVisualStyleBackColor = True
        '
        'ButSoundMove
        '
        Me.ButSoundMove.Image = My.Resources.Resources._16__Arrow_first_
        Me.ButSoundMove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSoundMove.Location = New System.Drawing.Point(205, 25)
        Me.ButSoundMove.Name = "ButSoundMove"
        Me.ButSoundMove.Size = New System.Drawing.Size(142, 23)
        Me.ButSoundMove.TabIndex = 6
        Me.ButSoundMove.Text = "M&ove to Addon"
        Me.ButSoundMove.UseVisualStyleBackColor = True
        '
        'ListBoxSounds
        '
        Me.ListBoxSounds.FormattingEnabled = True
        Me.ListBoxSounds.Location = New System.Drawing.Point(6, 19)
        Me.ListBoxSounds.Name = "ListBoxSounds"
        Me.ListBoxSounds.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBoxSounds.Size = New System.Drawing.Size(193, 186)
        Me.ListBoxSounds.Sorted = True
        Me.ListBoxSounds.TabIndex = 5
        '
        'ButScanMods
        '
        Me.ButScanMods.Image = My.Resources.Resources._16__Folder_search_1
        Me.ButScanMods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButScanMods.Location = New System.Drawing.Point(12, 291)
        Me.ButScanMods.Name = "ButScanMods"
        Me.ButScanMods.Size = New System.Drawing.Size(220, 32)
        Me.ButScanMods.TabIndex = 9
        Me.ButScanMods.Text = "Sca&n for Addons and Sounds"
        Me.ButScanMods.UseVisualStyleBackColor = True
        '
        'ButCancel
        '
        Me.ButCancel.Image = My.Resources.Resources._16__Cancel_
        Me.ButCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButCancel.Location = New System.Drawing.Point(470, 291)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(101, 32)
        Me.ButCancel.TabIndex = 10
        Me.ButCancel.Text = "&Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'ButSaveAddons
        '
        Me.ButSaveAddons.Image = My.Resources.Resources._16__Save_
        Me.ButSaveAddons.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSaveAddons.Location = New System.Drawing.Point(586, 291)
        Me.ButSaveAddons.Name = "ButSaveAddons"
        Me.ButSaveAddons.Size = New System.Drawing.Size(143, 32)
        Me.ButSaveAddons.TabIndex = 11
        Me.ButSaveAddons.Text = "&Save Changes"
        Me.ButSaveAddons.UseVisualStyleBackColor = True
        '
        'Title
        '
        Me.Title.AutoSize = True
        Me.Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(15, 26)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(163, 16)
        Me.Title.TabIndex = 5
        Me.Title.Text = "Managing Addons for: "
        '
        'GameLogo
        '
        Me.GameLogo.Enabled = False
        Me.GameLogo.Image = My.Resources.Resources.iconARMAII
        Me.GameLogo.Location = New System.Drawing.Point(617, 12)
        Me.GameLogo.Name = "GameLogo"
        Me.GameLogo.Size = New System.Drawing.Size(106, 38)
        Me.GameLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.GameLogo.TabIndex = 13
        Me.GameLogo.TabStop = False
        '
        'ManageAddon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 335)
        Me.Controls.Add(Me.GameLogo)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.ButScanMods)
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.ButSaveAddons)
        Me.Controls.Add(Me.GrpSound)
        Me.Controls.Add(Me.GrpAddons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ManageAddon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TellaTor - Manage Addons"
        Me.GrpAddons.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSound.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GameLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpAddons As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxAddons As System.Windows.Forms.ListBox
    Friend WithEvents GrpSound As System.Windows.Forms.GroupBox
    Friend WithEvents ButAddManual As System.Windows.Forms.Button
    Friend WithEvents ButAddonDel As System.Windows.Forms.Button
    Friend WithEvents ButAddonMove As System.Windows.Forms.Button
    Friend WithEvents ButSoundManual As System.Windows.Forms.Button
    Friend WithEvents ButSoundDel As System.Windows.Forms.Button
    Friend WithEvents ButSoundMove As System.Windows.Forms.Button
    Friend WithEvents ListBoxSounds As System.Windows.Forms.ListBox
    Friend WithEvents ButSaveAddons As System.Windows.Forms.Button
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents ButScanMods As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents GameLogo As System.Windows.Forms.PictureBox
End Class
