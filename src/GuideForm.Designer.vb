<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class guide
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(guide))
        Me.ReadGuide = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'ReadGuide
        '
        Me.ReadGuide.BackColor = System.Drawing.Color.White
        Me.ReadGuide.Location = New System.Drawing.Point(12, 3)
        Me.ReadGuide.Name = "ReadGuide"
        Me.ReadGuide.ReadOnly = True
        Me.ReadGuide.Size = New System.Drawing.Size(900, 370)
        Me.ReadGuide.TabIndex = 0
        Me.ReadGuide.Text = ""
        '
        'guide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 385)
        Me.Controls.Add(Me.ReadGuide)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "guide"
        Me.Text = "ZenroRa Guide - How do"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReadGuide As System.Windows.Forms.RichTextBox
End Class
