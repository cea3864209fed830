<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectGame
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GoGame4 = New System.Windows.Forms.Button()
        Me.GoGame3 = New System.Windows.Forms.Button()
        Me.GoGame2 = New System.Windows.Forms.Button()
        Me.GoGame1 = New System.Windows.Forms.Button()
        Me.ButCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(314, 55)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PriveRia TellaTor are seted for more than 1 game, please select the game" & _
            " for manage Addons"
        '
        'GoGame4
        '
        Me.GoGame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoGame4.Image = My.Resources.Resources.iconARMAII
        Me.GoGame4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GoGame4.Location = New System.Drawing.Point(12, 67)
        Me.GoGame4.Name = "GoGame4"
        Me.GoGame4.Size = New System.Drawing.Size(308, 46)
        Me.GoGame4.TabIndex = 1
        Me.GoGame4.Text = "Arma II"
        Me.GoGame4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GoGame4.UseVisualStyleBackColor = True
        '
        'GoGame3
        '
        Me.GoGame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoGame3.Image = My.Resources.Resources.iconARMAIIsteam
        Me.GoGame3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GoGame3.Location = New System.Drawing.Point(12, 119)
        Me.GoGame3.Name = "GoGame3"
        Me.GoGame3.Size = New System.Drawing.Size(308, 46)
        Me.GoGame3.TabIndex = 2
        Me.GoGame3.Text = "Arma II Steam version"
        Me.GoGame3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GoGame3.UseVisualStyleBackColor = True
        '
        'GoGame2
        '
        Me.GoGame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoGame2.Image = My.Resources.Resources.iconARMA
        Me.GoGame2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GoGame2.Location = New System.Drawing.Point(12, 171)
        Me.GoGame2.Name = "GoGame2"
        Me.GoGame2.Size = New System.Drawing.Size(308, 46)
        Me.GoGame2.TabIndex = 3
        Me.GoGame2.Text = "Arma"
        Me.GoGame2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GoGame2.UseVisualStyleBackColor = True
        '
        'GoGame1
        '
        Me.GoGame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoGame1.Image = My.Resources.Resources.iconOFP
        Me.GoGame1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GoGame1.Location = New System.Drawing.Point(12, 226)
        Me.GoGame1.Name = "GoGame1"
        Me.GoGame1.Size = New System.Drawing.Size(308, 46)
        Me.GoGame1.TabIndex = 4
        Me.GoGame1.Text = "Operation Flashpoint"
        Me.GoGame1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GoGame1.UseVisualStyleBackColor = True
        '
        'ButCancel
        '
        Me.ButCancel.Image = My.Resources.Resources._16__Cancel_
        Me.ButCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButCancel.Location = New System.Drawing.Point(219, 287)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(101, 32)
        Me.ButCancel.TabIndex = 5
        Me.ButCancel.Text = "&Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'SelectGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 325)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.GoGame1)
        Me.Controls.Add(Me.GoGame2)
        Me.Controls.Add(Me.GoGame3)
        Me.Controls.Add(Me.GoGame4)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectGame"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Arma launch pad - Select Game"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GoGame4 As System.Windows.Forms.Button
    Friend WithEvents GoGame3 As System.Windows.Forms.Button
    Friend WithEvents GoGame2 As System.Windows.Forms.Button
    Friend WithEvents GoGame1 As System.Windows.Forms.Button
    Friend WithEvents ButCancel As System.Windows.Forms.Button
End Class
