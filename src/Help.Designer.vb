<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class help
    Inherits System.Windows.Forms.Form

    'Form remplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(help))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Helptext = New System.Windows.Forms.TextBox
        Me.ScanCancel = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Help44
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Helptext
        '
        Me.Helptext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Helptext.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Helptext.Location = New System.Drawing.Point(146, 12)
        Me.Helptext.Multiline = True
        Me.Helptext.Name = "Helptext"
        Me.Helptext.ReadOnly = True
        Me.Helptext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Helptext.Size = New System.Drawing.Size(501, 220)
        Me.Helptext.TabIndex = 2
        Me.Helptext.TabStop = False
        '
        'ScanCancel
        '
        Me.ScanCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScanCancel.Image = My.Resources.Resources.cd020
        Me.ScanCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanCancel.Location = New System.Drawing.Point(546, 246)
        Me.ScanCancel.Name = "ScanCancel"
        Me.ScanCancel.Size = New System.Drawing.Size(101, 32)
        Me.ScanCancel.TabIndex = 12
        Me.ScanCancel.Tag = "vv"
        Me.ScanCancel.Text = "&Close"
        Me.ScanCancel.UseVisualStyleBackColor = True
        '
        'help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 287)
        Me.Controls.Add(Me.ScanCancel)
        Me.Controls.Add(Me.Helptext)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "help"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Helptext As System.Windows.Forms.TextBox
    Friend WithEvents ScanCancel As System.Windows.Forms.Button

End Class
