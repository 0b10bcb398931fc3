<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReadytoPrint
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelNome = New System.Windows.Forms.Label()
        Me.LabelHEPC = New System.Windows.Forms.Label()
        Me.LabelHEP1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelNome
        '
        Me.LabelNome.AutoSize = True
        Me.LabelNome.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNome.Location = New System.Drawing.Point(12, 12)
        Me.LabelNome.Name = "LabelNome"
        '
        'LabelHEPC
        '
        Me.LabelHEPC.AutoSize = True
        Me.LabelHEPC.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHEPC.Location = New System.Drawing.Point(12, 48)
        Me.LabelHEPC.Name = "LabelHEPC"
        '
        'LabelHEP1
        '
        Me.LabelHEP1.AutoSize = True
        Me.LabelHEP1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHEP1.Location = New System.Drawing.Point(150, 48)
        Me.LabelHEP1.Name = "LabelHEP1"
        '
        'FormReadytoPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 90)
        Me.Controls.Add(Me.LabelHEP1)
        Me.Controls.Add(Me.LabelHEPC)
        Me.Controls.Add(Me.LabelNome)
        Me.Name = "FormReadytoPrint"
        Me.Text = "Etiqueta"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelNome As Label
    Friend WithEvents LabelHEPC As Label
    Friend WithEvents LabelHEP1 As Label
End Class
