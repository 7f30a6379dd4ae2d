<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgra
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgra))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.provalor = New System.Windows.Forms.RadioButton()
        Me.profinal = New System.Windows.Forms.RadioButton()
        Me.dtfinali = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.okicon
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(68, 169)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 39)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "CONSULTAR"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'provalor
        '
        Me.provalor.AutoSize = True
        Me.provalor.Location = New System.Drawing.Point(27, 124)
        Me.provalor.Name = "provalor"
        Me.provalor.Size = New System.Drawing.Size(14, 13)
        Me.provalor.TabIndex = 6
        Me.provalor.TabStop = True
        Me.provalor.UseVisualStyleBackColor = True
        '
        'profinal
        '
        Me.profinal.AutoSize = True
        Me.profinal.Location = New System.Drawing.Point(26, 89)
        Me.profinal.Name = "profinal"
        Me.profinal.Size = New System.Drawing.Size(14, 13)
        Me.profinal.TabIndex = 5
        Me.profinal.TabStop = True
        Me.profinal.UseVisualStyleBackColor = True
        '
        'dtfinali
        '
        Me.dtfinali.AutoSize = True
        Me.dtfinali.Enabled = False
        Me.dtfinali.Location = New System.Drawing.Point(26, 53)
        Me.dtfinali.Name = "dtfinali"
        Me.dtfinali.Size = New System.Drawing.Size(14, 13)
        Me.dtfinali.TabIndex = 4
        Me.dtfinali.TabStop = True
        Me.dtfinali.UseVisualStyleBackColor = True
        '
        'frmgra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundograficos1
        Me.ClientSize = New System.Drawing.Size(263, 219)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.provalor)
        Me.Controls.Add(Me.profinal)
        Me.Controls.Add(Me.dtfinali)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(271, 253)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(271, 253)
        Me.Name = "frmgra"
        Me.Text = "Gráficos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents provalor As System.Windows.Forms.RadioButton
    Friend WithEvents profinal As System.Windows.Forms.RadioButton
    Friend WithEvents dtfinali As System.Windows.Forms.RadioButton
End Class
