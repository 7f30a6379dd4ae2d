<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmrel_agendafiinal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmrel_agendafiinal))
        Me.geral = New System.Windows.Forms.RadioButton()
        Me.Cliente = New System.Windows.Forms.RadioButton()
        Me.servico = New System.Windows.Forms.RadioButton()
        Me.profissional = New System.Windows.Forms.RadioButton()
        Me.data = New System.Windows.Forms.RadioButton()
        Me.servicoqtd = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'geral
        '
        Me.geral.AutoSize = True
        Me.geral.BackColor = System.Drawing.Color.Transparent
        Me.geral.Location = New System.Drawing.Point(32, 51)
        Me.geral.Name = "geral"
        Me.geral.Size = New System.Drawing.Size(50, 17)
        Me.geral.TabIndex = 5
        Me.geral.TabStop = True
        Me.geral.Text = "Geral"
        Me.geral.UseVisualStyleBackColor = false
        Me.geral.Visible = false
        '
        'Cliente
        '
        Me.Cliente.AutoSize = True
        Me.Cliente.BackColor = System.Drawing.Color.Transparent
        Me.Cliente.Location = New System.Drawing.Point(159, 86)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(57, 17)
        Me.Cliente.TabIndex = 30
        Me.Cliente.TabStop = True
        Me.Cliente.Text = "Cliente"
        Me.Cliente.UseVisualStyleBackColor = false
        '
        'servico
        '
        Me.servico.AutoSize = True
        Me.servico.BackColor = System.Drawing.Color.Transparent
        Me.servico.Location = New System.Drawing.Point(159, 51)
        Me.servico.Name = "servico"
        Me.servico.Size = New System.Drawing.Size(61, 17)
        Me.servico.TabIndex = 20
        Me.servico.TabStop = True
        Me.servico.Text = "Serviço"
        Me.servico.UseVisualStyleBackColor = false
        '
        'profissional
        '
        Me.profissional.AutoSize = True
        Me.profissional.BackColor = System.Drawing.Color.Transparent
        Me.profissional.Location = New System.Drawing.Point(32, 121)
        Me.profissional.Name = "profissional"
        Me.profissional.Size = New System.Drawing.Size(78, 17)
        Me.profissional.TabIndex = 15
        Me.profissional.TabStop = True
        Me.profissional.Text = "Profissional"
        Me.profissional.UseVisualStyleBackColor = false
        '
        'data
        '
        Me.data.AutoSize = True
        Me.data.BackColor = System.Drawing.Color.Transparent
        Me.data.Location = New System.Drawing.Point(32, 86)
        Me.data.Name = "data"
        Me.data.Size = New System.Drawing.Size(48, 17)
        Me.data.TabIndex = 10
        Me.data.TabStop = True
        Me.data.Text = "Data"
        Me.data.UseVisualStyleBackColor = false
        '
        'servicoqtd
        '
        Me.servicoqtd.AutoSize = True
        Me.servicoqtd.BackColor = System.Drawing.Color.Transparent
        Me.servicoqtd.Location = New System.Drawing.Point(159, 121)
        Me.servicoqtd.Name = "servicoqtd"
        Me.servicoqtd.Size = New System.Drawing.Size(94, 17)
        Me.servicoqtd.TabIndex = 31
        Me.servicoqtd.TabStop = True
        Me.servicoqtd.Text = "Serviços / Qtd"
        Me.servicoqtd.UseVisualStyleBackColor = false
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(60, 178)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 29)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Visualizar / Imprimir"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'frmrel_agendafiinal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.escolharelatorio
        Me.ClientSize = New System.Drawing.Size(272, 221)
        Me.Controls.Add(Me.servicoqtd)
        Me.Controls.Add(Me.geral)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Cliente)
        Me.Controls.Add(Me.data)
        Me.Controls.Add(Me.servico)
        Me.Controls.Add(Me.profissional)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MaximumSize = New System.Drawing.Size(288, 260)
        Me.MinimizeBox = false
        Me.MinimumSize = New System.Drawing.Size(288, 260)
        Me.Name = "frmrel_agendafiinal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatórios/Gráficos"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents data As System.Windows.Forms.RadioButton
    Friend WithEvents profissional As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Cliente As System.Windows.Forms.RadioButton
    Friend WithEvents servico As System.Windows.Forms.RadioButton
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents servicoqtd As System.Windows.Forms.RadioButton
End Class
