<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParamsHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParamsHelp))
        Me.BrowLabel = New System.Windows.Forms.GroupBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SwArma = New System.Windows.Forms.Button()
        Me.SwArmaII = New System.Windows.Forms.Button()
        Me.BrowLabel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BrowLabel
        '
        Me.BrowLabel.Controls.Add(Me.WebBrowser1)
        Me.BrowLabel.Controls.Add(Me.LinkLabel1)
        Me.BrowLabel.Controls.Add(Me.Label1)
        Me.BrowLabel.Location = New System.Drawing.Point(12, 12)
        Me.BrowLabel.Name = "BrowLabel"
        Me.BrowLabel.Size = New System.Drawing.Size(771, 429)
        Me.BrowLabel.TabIndex = 0
        Me.BrowLabel.TabStop = False
        Me.BrowLabel.Text = "Arma Params help"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(9, 39)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(756, 384)
        Me.WebBrowser1.TabIndex = 2
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(695, 23)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(70, 13)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visit BIS Wiki"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Help from BIS oficial code Wiki"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = My.Resources.Resources.cd020
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(654, 447)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(129, 41)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SwArma
        '
        Me.SwArma.Image = My.Resources.Resources.iconARMA
        Me.SwArma.Location = New System.Drawing.Point(12, 446)
        Me.SwArma.Name = "SwArma"
        Me.SwArma.Size = New System.Drawing.Size(97, 42)
        Me.SwArma.TabIndex = 2
        Me.SwArma.UseVisualStyleBackColor = True
        '
        'SwArmaII
        '
        Me.SwArmaII.Image = My.Resources.Resources.iconARMAII
        Me.SwArmaII.Location = New System.Drawing.Point(115, 446)
        Me.SwArmaII.Name = "SwArmaII"
        Me.SwArmaII.Size = New System.Drawing.Size(97, 42)
        Me.SwArmaII.TabIndex = 3
        Me.SwArmaII.UseVisualStyleBackColor = True
        '
        'ParamsHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 495)
        Me.Controls.Add(Me.SwArmaII)
        Me.Controls.Add(Me.SwArma)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BrowLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ParamsHelp"
        Me.Text = "Param Help Redfield Arma Launcher"
        Me.BrowLabel.ResumeLayout(False)
        Me.BrowLabel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BrowLabel As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SwArma As System.Windows.Forms.Button
    Friend WithEvents SwArmaII As System.Windows.Forms.Button
End Class
