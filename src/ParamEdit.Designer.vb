<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParamEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParamEdit))
        Me.ButCancel = New System.Windows.Forms.Button
        Me.ButSaveAddons = New System.Windows.Forms.Button
        Me.GrpEditparam = New System.Windows.Forms.GroupBox
        Me.Param = New System.Windows.Forms.TextBox
        Me.GrpEditparam.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButCancel
        '
        Me.ButCancel.Image = Global.zenroRa.My.Resources.Resources._16__Cancel_
        Me.ButCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButCancel.Location = New System.Drawing.Point(12, 69)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(101, 32)
        Me.ButCancel.TabIndex = 3
        Me.ButCancel.Text = "&Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'ButSaveAddons
        '
        Me.ButSaveAddons.Image = Global.zenroRa.My.Resources.Resources._16__Save_
        Me.ButSaveAddons.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSaveAddons.Location = New System.Drawing.Point(184, 69)
        Me.ButSaveAddons.Name = "ButSaveAddons"
        Me.ButSaveAddons.Size = New System.Drawing.Size(143, 32)
        Me.ButSaveAddons.TabIndex = 4
        Me.ButSaveAddons.Text = "&Save Changes"
        Me.ButSaveAddons.UseVisualStyleBackColor = True
        '
        'GrpEditparam
        '
        Me.GrpEditparam.Controls.Add(Me.Param)
        Me.GrpEditparam.Location = New System.Drawing.Point(12, 12)
        Me.GrpEditparam.Name = "GrpEditparam"
        Me.GrpEditparam.Size = New System.Drawing.Size(315, 51)
        Me.GrpEditparam.TabIndex = 1
        Me.GrpEditparam.TabStop = False
        Me.GrpEditparam.Text = "Edit Parameter line"
        '
        'Param
        '
        Me.Param.Location = New System.Drawing.Point(6, 19)
        Me.Param.Name = "Param"
        Me.Param.Size = New System.Drawing.Size(262, 20)
        Me.Param.TabIndex = 2
        '
        'ParamEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(327, 106)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpEditparam)
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.ButSaveAddons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParamEdit"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parameter editor"
        Me.GrpEditparam.ResumeLayout(False)
        Me.GrpEditparam.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents ButSaveAddons As System.Windows.Forms.Button
    Friend WithEvents GrpEditparam As System.Windows.Forms.GroupBox
    Friend WithEvents Param As System.Windows.Forms.TextBox
End Class
