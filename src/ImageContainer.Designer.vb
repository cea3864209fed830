<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageContainer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImageContainer))
        Me.iconCus = New System.Windows.Forms.PictureBox
        Me.engCus = New System.Windows.Forms.PictureBox
        Me.EngOFP = New System.Windows.Forms.PictureBox
        Me.EngArma = New System.Windows.Forms.PictureBox
        Me.EngArmaS = New System.Windows.Forms.PictureBox
        Me.EngArma2 = New System.Windows.Forms.PictureBox
        Me.Blank = New System.Windows.Forms.PictureBox
        Me.Marpat = New System.Windows.Forms.PictureBox
        Me.Woodland = New System.Windows.Forms.PictureBox
        CType(Me.iconCus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.engCus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EngOFP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EngArma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EngArmaS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EngArma2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Marpat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Woodland, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'iconCus
        '
        Me.iconCus.Image = My.Resources.Resources.iconCus
        Me.iconCus.Location = New System.Drawing.Point(12, 407)
        Me.iconCus.Name = "iconCus"
        Me.iconCus.Size = New System.Drawing.Size(100, 38)
        Me.iconCus.TabIndex = 10
        Me.iconCus.TabStop = False
        '
        'engCus
        '
        Me.engCus.Image = CType(resources.GetObject("engCus.Image"), System.Drawing.Image)
        Me.engCus.Location = New System.Drawing.Point(436, 363)
        Me.engCus.Name = "engCus"
        Me.engCus.Size = New System.Drawing.Size(100, 38)
        Me.engCus.TabIndex = 9
        Me.engCus.TabStop = False
        '
        'EngOFP
        '
        Me.EngOFP.Image = My.Resources.Resources.engageOFP
        Me.EngOFP.Location = New System.Drawing.Point(330, 363)
        Me.EngOFP.Name = "EngOFP"
        Me.EngOFP.Size = New System.Drawing.Size(100, 38)
        Me.EngOFP.TabIndex = 8
        Me.EngOFP.TabStop = False
        '
        'EngArma
        '
        Me.EngArma.Image = My.Resources.Resources.engageArma
        Me.EngArma.Location = New System.Drawing.Point(224, 363)
        Me.EngArma.Name = "EngArma"
        Me.EngArma.Size = New System.Drawing.Size(100, 38)
        Me.EngArma.TabIndex = 7
        Me.EngArma.TabStop = False
        '
        'EngArmaS
        '
        Me.EngArmaS.Image = My.Resources.Resources.engageArma2Steam
        Me.EngArmaS.Location = New System.Drawing.Point(118, 363)
        Me.EngArmaS.Name = "EngArmaS"
        Me.EngArmaS.Size = New System.Drawing.Size(100, 38)
        Me.EngArmaS.TabIndex = 6
        Me.EngArmaS.TabStop = False
        '
        'EngArma2
        '
        Me.EngArma2.Image = My.Resources.Resources.engageArma2
        Me.EngArma2.Location = New System.Drawing.Point(12, 363)
        Me.EngArma2.Name = "EngArma2"
        Me.EngArma2.Size = New System.Drawing.Size(100, 38)
        Me.EngArma2.TabIndex = 5
        Me.EngArma2.TabStop = False
        '
        'Blank
        '
        Me.Blank.Image = My.Resources.Resources.blank
        Me.Blank.Location = New System.Drawing.Point(18, 311)
        Me.Blank.Name = "Blank"
        Me.Blank.Size = New System.Drawing.Size(32, 37)
        Me.Blank.TabIndex = 4
        Me.Blank.TabStop = False
        '
        'Marpat
        '
        Me.Marpat.Image = My.Resources.Resources.bgnMarpatx
        Me.Marpat.Location = New System.Drawing.Point(253, 12)
        Me.Marpat.Name = "Marpat"
        Me.Marpat.Size = New System.Drawing.Size(229, 293)
        Me.Marpat.TabIndex = 3
        Me.Marpat.TabStop = False
        '
        'Woodland
        '
        Me.Woodland.Image = My.Resources.Resources.bgnWoodlandx
        Me.Woodland.Location = New System.Drawing.Point(18, 12)
        Me.Woodland.Name = "Woodland"
        Me.Woodland.Size = New System.Drawing.Size(229, 293)
        Me.Woodland.TabIndex = 2
        Me.Woodland.TabStop = False
        '
        'ImageContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 458)
        Me.Controls.Add(Me.iconCus)
        Me.Controls.Add(Me.engCus)
        Me.Controls.Add(Me.EngOFP)
        Me.Controls.Add(Me.EngArma)
        Me.Controls.Add(Me.EngArmaS)
        Me.Controls.Add(Me.EngArma2)
        Me.Controls.Add(Me.Blank)
        Me.Controls.Add(Me.Marpat)
        Me.Controls.Add(Me.Woodland)
        Me.Name = "ImageContainer"
        Me.Text = "ImageContainer"
        CType(Me.iconCus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.engCus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EngOFP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EngArma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EngArmaS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EngArma2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Marpat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Woodland, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Woodland As System.Windows.Forms.PictureBox
    Friend WithEvents Marpat As System.Windows.Forms.PictureBox
    Friend WithEvents Blank As System.Windows.Forms.PictureBox
    Friend WithEvents EngArma2 As System.Windows.Forms.PictureBox
    Friend WithEvents EngArmaS As System.Windows.Forms.PictureBox
    Friend WithEvents EngArma As System.Windows.Forms.PictureBox
    Friend WithEvents EngOFP As System.Windows.Forms.PictureBox
    Friend WithEvents engCus As System.Windows.Forms.PictureBox
    Friend WithEvents iconCus As System.Windows.Forms.PictureBox
End Class
