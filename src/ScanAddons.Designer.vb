<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScanAddons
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ScanAddons))
        Me.GrpScan = New System.Windows.Forms.GroupBox
        Me.NOTFOUND = New System.Windows.Forms.Label
        Me.InvSelAll = New System.Windows.Forms.Button
        Me.Unselall = New System.Windows.Forms.Button
        Me.Selall = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ScanAddSound = New System.Windows.Forms.Button
        Me.ScanCancel = New System.Windows.Forms.Button
        Me.ScanAdd = New System.Windows.Forms.Button
        Me.GrpScan.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpScan
        '
        Me.GrpScan.Controls.Add(Me.NOTFOUND)
        Me.GrpScan.Controls.Add(Me.InvSelAll)
        Me.GrpScan.Controls.Add(Me.Unselall)
        Me.GrpScan.Controls.Add(Me.Selall)
        Me.GrpScan.Controls.Add(Me.ListBox1)
        Me.GrpScan.Location = New System.Drawing.Point(12, 12)
        Me.GrpScan.Name = "GrpScan"
        Me.GrpScan.Size = New System.Drawing.Size(531, 129)
        Me.GrpScan.TabIndex = 1
        Me.GrpScan.TabStop = False
        Me.GrpScan.Text = "Select Addons to Add"
        '
        'NOTFOUND
        '
        Me.NOTFOUND.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NOTFOUND.Location = New System.Drawing.Point(9, 58)
        Me.NOTFOUND.Name = "NOTFOUND"
        Me.NOTFOUND.Size = New System.Drawing.Size(375, 23)
        Me.NOTFOUND.TabIndex = 15
        Me.NOTFOUND.Text = "No available foulders found"
        Me.NOTFOUND.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NOTFOUND.Visible = False
        '
        'InvSelAll
        '
        Me.InvSelAll.Enabled = False
        Me.InvSelAll.Image = Global.zenroRa.My.Resources.Resources._16__Db_refresh_
        Me.InvSelAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.InvSelAll.Location = New System.Drawing.Point(394, 87)
        Me.InvSelAll.Name = "InvSelAll"
        Me.InvSelAll.Size = New System.Drawing.Size(131, 28)
        Me.InvSelAll.TabIndex = 5
        Me.InvSelAll.Text = "&Invert Selection"
        Me.InvSelAll.UseVisualStyleBackColor = True
        '
        'Unselall
        '
        Me.Unselall.Enabled = False
        Me.Unselall.Image = Global.zenroRa.My.Resources.Resources._16__Minus_
        Me.Unselall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Unselall.Location = New System.Drawing.Point(394, 53)
        Me.Unselall.Name = "Unselall"
        Me.Unselall.Size = New System.Drawing.Size(131, 28)
        Me.Unselall.TabIndex = 4
        Me.Unselall.Text = "&Unselect all"
        Me.Unselall.UseVisualStyleBackColor = True
        '
        'Selall
        '
        Me.Selall.Enabled = False
        Me.Selall.Image = Global.zenroRa.My.Resources.Resources._16__Plus_over_
        Me.Selall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Selall.Location = New System.Drawing.Point(394, 19)
        Me.Selall.Name = "Selall"
        Me.Selall.Size = New System.Drawing.Size(131, 28)
        Me.Selall.TabIndex = 3
        Me.Selall.Text = "S&elect All"
        Me.Selall.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 19)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBox1.Size = New System.Drawing.Size(382, 95)
        Me.ListBox1.TabIndex = 2
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 160)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(531, 15)
        Me.ProgressBar1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Scan Directory"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'ScanAddSound
        '
        Me.ScanAddSound.Enabled = False
        Me.ScanAddSound.Image = Global.zenroRa.My.Resources.Resources._16__Speaker_
        Me.ScanAddSound.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanAddSound.Location = New System.Drawing.Point(334, 193)
        Me.ScanAddSound.Name = "ScanAddSound"
        Me.ScanAddSound.Size = New System.Drawing.Size(209, 32)
        Me.ScanAddSound.TabIndex = 8
        Me.ScanAddSound.Text = "&Add selected to &Sound List"
        Me.ScanAddSound.UseVisualStyleBackColor = True
        '
        'ScanCancel
        '
        Me.ScanCancel.Image = Global.zenroRa.My.Resources.Resources.cd020
        Me.ScanCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanCancel.Location = New System.Drawing.Point(12, 193)
        Me.ScanCancel.Name = "ScanCancel"
        Me.ScanCancel.Size = New System.Drawing.Size(101, 32)
        Me.ScanCancel.TabIndex = 6
        Me.ScanCancel.Text = "&Close"
        Me.ScanCancel.UseVisualStyleBackColor = True
        '
        'ScanAdd
        '
        Me.ScanAdd.Enabled = False
        Me.ScanAdd.Image = Global.zenroRa.My.Resources.Resources._16__Cabinet_
        Me.ScanAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanAdd.Location = New System.Drawing.Point(119, 193)
        Me.ScanAdd.Name = "ScanAdd"
        Me.ScanAdd.Size = New System.Drawing.Size(209, 32)
        Me.ScanAdd.TabIndex = 7
        Me.ScanAdd.Text = "&Add selected to &Mod List"
        Me.ScanAdd.UseVisualStyleBackColor = True
        '
        'ScanAddons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 233)
        Me.Controls.Add(Me.ScanAddSound)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ScanCancel)
        Me.Controls.Add(Me.ScanAdd)
        Me.Controls.Add(Me.GrpScan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScanAddons"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Arma Launchpaf - Scan for Addons"
        Me.GrpScan.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpScan As System.Windows.Forms.GroupBox
    Friend WithEvents ScanCancel As System.Windows.Forms.Button
    Friend WithEvents ScanAdd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ScanAddSound As System.Windows.Forms.Button
    Friend WithEvents Unselall As System.Windows.Forms.Button
    Friend WithEvents Selall As System.Windows.Forms.Button
    Friend WithEvents InvSelAll As System.Windows.Forms.Button
    Friend WithEvents NOTFOUND As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
