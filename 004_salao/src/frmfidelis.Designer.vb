<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmfidelis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmfidelis))
        Me.txtpontos = New System.Windows.Forms.TextBox()
        Me.valor1 = New System.Windows.Forms.TextBox()
        Me.valor2 = New System.Windows.Forms.TextBox()
        Me.valor3 = New System.Windows.Forms.TextBox()
        Me.valor4 = New System.Windows.Forms.TextBox()
        Me.valor6 = New System.Windows.Forms.TextBox()
        Me.valor5 = New System.Windows.Forms.TextBox()
        Me.valor22 = New System.Windows.Forms.Label()
        Me.valor33 = New System.Windows.Forms.Label()
        Me.valor44 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.idparametro = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtpontos
        '
        Me.txtpontos.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtpontos.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpontos.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtpontos.Location = New System.Drawing.Point(181, 38)
        Me.txtpontos.Name = "txtpontos"
        Me.txtpontos.Size = New System.Drawing.Size(121, 31)
        Me.txtpontos.TabIndex = 0
        '
        'valor1
        '
        Me.valor1.BackColor = System.Drawing.Color.GhostWhite
        Me.valor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.valor1.Location = New System.Drawing.Point(124, 115)
        Me.valor1.Name = "valor1"
        Me.valor1.Size = New System.Drawing.Size(100, 24)
        Me.valor1.TabIndex = 1
        '
        'valor2
        '
        Me.valor2.BackColor = System.Drawing.Color.GhostWhite
        Me.valor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.valor2.Location = New System.Drawing.Point(252, 115)
        Me.valor2.Name = "valor2"
        Me.valor2.Size = New System.Drawing.Size(100, 24)
        Me.valor2.TabIndex = 2
        '
        'valor3
        '
        Me.valor3.BackColor = System.Drawing.Color.GhostWhite
        Me.valor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.valor3.Location = New System.Drawing.Point(252, 154)
        Me.valor3.Name = "valor3"
        Me.valor3.Size = New System.Drawing.Size(100, 24)
        Me.valor3.TabIndex = 4
        '
        'valor4
        '
        Me.valor4.BackColor = System.Drawing.Color.GhostWhite
        Me.valor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.valor4.Location = New System.Drawing.Point(252, 189)
        Me.valor4.Name = "valor4"
        Me.valor4.Size = New System.Drawing.Size(100, 24)
        Me.valor4.TabIndex = 6
        '
        'valor6
        '
        Me.valor6.BackColor = System.Drawing.Color.GhostWhite
        Me.valor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.valor6.Location = New System.Drawing.Point(252, 263)
        Me.valor6.Name = "valor6"
        Me.valor6.Size = New System.Drawing.Size(100, 24)
        Me.valor6.TabIndex = 7
        '
        'valor5
        '
        Me.valor5.BackColor = System.Drawing.Color.GhostWhite
        Me.valor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.valor5.Location = New System.Drawing.Point(252, 224)
        Me.valor5.Name = "valor5"
        Me.valor5.Size = New System.Drawing.Size(100, 24)
        Me.valor5.TabIndex = 9
        '
        'valor22
        '
        Me.valor22.AutoSize = True
        Me.valor22.BackColor = System.Drawing.Color.Transparent
        Me.valor22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor22.Location = New System.Drawing.Point(129, 156)
        Me.valor22.Name = "valor22"
        Me.valor22.Size = New System.Drawing.Size(0, 20)
        Me.valor22.TabIndex = 10
        '
        'valor33
        '
        Me.valor33.AutoSize = True
        Me.valor33.BackColor = System.Drawing.Color.Transparent
        Me.valor33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor33.Location = New System.Drawing.Point(129, 193)
        Me.valor33.Name = "valor33"
        Me.valor33.Size = New System.Drawing.Size(0, 20)
        Me.valor33.TabIndex = 11
        '
        'valor44
        '
        Me.valor44.AutoSize = True
        Me.valor44.BackColor = System.Drawing.Color.Transparent
        Me.valor44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor44.Location = New System.Drawing.Point(129, 231)
        Me.valor44.Name = "valor44"
        Me.valor44.Size = New System.Drawing.Size(0, 20)
        Me.valor44.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(195, 301)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 28)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Gravar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'idparametro
        '
        Me.idparametro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idparametro.ForeColor = System.Drawing.Color.OrangeRed
        Me.idparametro.Location = New System.Drawing.Point(12, 301)
        Me.idparametro.Name = "idparametro"
        Me.idparametro.Size = New System.Drawing.Size(100, 26)
        Me.idparametro.TabIndex = 14
        Me.idparametro.Visible = False
        '
        'frmfidelis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.paramfidelis
        Me.ClientSize = New System.Drawing.Size(489, 338)
        Me.Controls.Add(Me.idparametro)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.valor44)
        Me.Controls.Add(Me.valor33)
        Me.Controls.Add(Me.valor22)
        Me.Controls.Add(Me.valor5)
        Me.Controls.Add(Me.valor6)
        Me.Controls.Add(Me.valor4)
        Me.Controls.Add(Me.valor3)
        Me.Controls.Add(Me.valor2)
        Me.Controls.Add(Me.valor1)
        Me.Controls.Add(Me.txtpontos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(505, 377)
        Me.MinimumSize = New System.Drawing.Size(505, 377)
        Me.Name = "frmfidelis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CLUBE FIDELIDADE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtpontos As System.Windows.Forms.TextBox
    Friend WithEvents valor1 As System.Windows.Forms.TextBox
    Friend WithEvents valor2 As System.Windows.Forms.TextBox
    Friend WithEvents valor3 As System.Windows.Forms.TextBox
    Friend WithEvents valor4 As System.Windows.Forms.TextBox
    Friend WithEvents valor6 As System.Windows.Forms.TextBox
    Friend WithEvents valor5 As System.Windows.Forms.TextBox
    Friend WithEvents valor22 As System.Windows.Forms.Label
    Friend WithEvents valor33 As System.Windows.Forms.Label
    Friend WithEvents valor44 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents idparametro As System.Windows.Forms.TextBox
End Class
