<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManualAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ManualAdd))
        Me.ManAddSound = New System.Windows.Forms.Button()
        Me.ScanCancel = New System.Windows.Forms.Button()
        Me.ManAdd = New System.Windows.Forms.Button()
        Me.ManualLabel = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.AddFolder = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ManualLabel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ManAddSound
        '
        Me.ManAddSound.Enabled = False
        Me.ManAddSound.Image = My.Resources.Resources._16__Speaker_
        Me.ManAddSound.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ManAddSound.Location = New System.Drawing.Point(139, 83)
        Me.ManAddSound.Name = "ManAddSound"
        Me.ManAddSound.Size = New System.Drawing.Size(170, 32)
        Me.ManAddSound.TabIndex = 5
        Me.ManAddSound.Text = "&Add &Sound Folder"
        Me.ManAddSound.UseVisualStyleBackColor = True
        '
        'ScanCancel
        '
        Me.ScanCancel.Image = My.Resources.Resources._16__Cancel_
        Me.ScanCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanCancel.Location = New System.Drawing.Point(12, 83)
        Me.ScanCancel.Name = "ScanCancel"
        Me.ScanCancel.Size = New System.Drawing.Size(101, 32)
        Me.ScanCancel.TabIndex = 4
        Me.ScanCancel.Text = "&Cancel"
        Me.ScanCancel.UseVisualStyleBackColor = True
        '
        'ManAdd
        '
        Me.ManAdd.Enabled = False
        Me.ManAdd.Image = My.Resources.Resources._16__Cabinet_
        Me.ManAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ManAdd.Location = New System.Drawing.Point(139, 83)
        Me.ManAdd.Name = "ManAdd"
        Me.ManAdd.Size = New System.Drawing.Size(170, 32)
        Me.ManAdd.TabIndex = 11
        Me.ManAdd.Text = "&Add Addon Folder"
        Me.ManAdd.UseVisualStyleBackColor = True
        '
        'ManualLabel
        '
        Me.ManualLabel.Controls.Add(Me.Button3)
        Me.ManualLabel.Controls.Add(Me.AddFolder)
        Me.ManualLabel.Location = New System.Drawing.Point(12, 12)
        Me.ManualLabel.Name = "ManualLabel"
        Me.ManualLabel.Size = New System.Drawing.Size(297, 65)
        Me.ManualLabel.TabIndex = 1
        Me.ManualLabel.TabStop = False
        Me.ManualLabel.Text = "Add addon folder manualy"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources._16__Folder_search_
        Me.Button3.Location = New System.Drawing.Point(258, 25)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(33, 28)
        Me.Button3.TabIndex = 3
        Me.Button3.UseVisualStyleBackColor = True
        '
        'AddFolder
        '
        Me.AddFolder.Location = New System.Drawing.Point(6, 30)
        Me.AddFolder.Name = "AddFolder"
        Me.AddFolder.Size = New System.Drawing.Size(249, 20)
        Me.AddFolder.TabIndex = 2
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ManualAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 126)
        Me.Controls.Add(Me.ManualLabel)
        Me.Controls.Add(Me.ManAddSound)
        Me.Controls.Add(Me.ScanCancel)
        Me.Controls.Add(Me.ManAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ManualAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TellaTor - Manual Add"
        Me.ManualLabel.ResumeLayout(False)
        Me.ManualLabel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ManAddSound As System.Windows.Forms.Button
    Friend WithEvents ScanCancel As System.Windows.Forms.Button
    Friend WithEvents ManAdd As System.Windows.Forms.Button
    Friend WithEvents ManualLabel As System.Windows.Forms.GroupBox
    Friend WithEvents AddFolder As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
