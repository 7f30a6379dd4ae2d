<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Escolher_rela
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Escolher_rela))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Clientes = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Comissao = New System.Windows.Forms.RadioButton()
        Me.Financeiro = New System.Windows.Forms.RadioButton()
        Me.agenda = New System.Windows.Forms.RadioButton()
        Me.Agendamentos = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.fundo4
        Me.GroupBox1.Controls.Add(Me.Clientes)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Comissao)
        Me.GroupBox1.Controls.Add(Me.Financeiro)
        Me.GroupBox1.Controls.Add(Me.agenda)
        Me.GroupBox1.Controls.Add(Me.Agendamentos)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 222)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Escolha o Tipo de Relátorio/Gráfico"
        '
        'Clientes
        '
        Me.Clientes.AutoSize = True
        Me.Clientes.BackgroundImage = CType(resources.GetObject("Clientes.BackgroundImage"), System.Drawing.Image)
        Me.Clientes.Checked = True
        Me.Clientes.Location = New System.Drawing.Point(55, 30)
        Me.Clientes.Name = "Clientes"
        Me.Clientes.Size = New System.Drawing.Size(62, 17)
        Me.Clientes.TabIndex = 5
        Me.Clientes.TabStop = True
        Me.Clientes.Text = "Clientes"
        Me.Clientes.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(55, 186)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Comissao
        '
        Me.Comissao.AutoSize = True
        Me.Comissao.BackgroundImage = CType(resources.GetObject("Comissao.BackgroundImage"), System.Drawing.Image)
        Me.Comissao.Location = New System.Drawing.Point(55, 160)
        Me.Comissao.Name = "Comissao"
        Me.Comissao.Size = New System.Drawing.Size(70, 17)
        Me.Comissao.TabIndex = 3
        Me.Comissao.Text = "Comissão"
        Me.Comissao.UseVisualStyleBackColor = True
        '
        'Financeiro
        '
        Me.Financeiro.AutoSize = True
        Me.Financeiro.BackgroundImage = CType(resources.GetObject("Financeiro.BackgroundImage"), System.Drawing.Image)
        Me.Financeiro.Location = New System.Drawing.Point(55, 127)
        Me.Financeiro.Name = "Financeiro"
        Me.Financeiro.Size = New System.Drawing.Size(74, 17)
        Me.Financeiro.TabIndex = 2
        Me.Financeiro.Text = "Financeiro"
        Me.Financeiro.UseVisualStyleBackColor = True
        '
        'agenda
        '
        Me.agenda.AutoSize = True
        Me.agenda.BackgroundImage = CType(resources.GetObject("agenda.BackgroundImage"), System.Drawing.Image)
        Me.agenda.Location = New System.Drawing.Point(55, 94)
        Me.agenda.Name = "agenda"
        Me.agenda.Size = New System.Drawing.Size(112, 17)
        Me.agenda.TabIndex = 1
        Me.agenda.Text = "Agenda Finalizado"
        Me.agenda.UseVisualStyleBackColor = True
        '
        'Agendamentos
        '
        Me.Agendamentos.AutoSize = True
        Me.Agendamentos.BackgroundImage = CType(resources.GetObject("Agendamentos.BackgroundImage"), System.Drawing.Image)
        Me.Agendamentos.Location = New System.Drawing.Point(55, 60)
        Me.Agendamentos.Name = "Agendamentos"
        Me.Agendamentos.Size = New System.Drawing.Size(96, 17)
        Me.Agendamentos.TabIndex = 0
        Me.Agendamentos.Text = "Agendamentos"
        Me.Agendamentos.UseVisualStyleBackColor = True
        '
        'Escolher_rela
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundo4
        Me.ClientSize = New System.Drawing.Size(215, 237)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximumSize = New System.Drawing.Size(231, 275)
        Me.MinimumSize = New System.Drawing.Size(231, 275)
        Me.Name = "Escolher_rela"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolha o Relátorio"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Clientes As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Comissao As System.Windows.Forms.RadioButton
    Friend WithEvents Financeiro As System.Windows.Forms.RadioButton
    Friend WithEvents agenda As System.Windows.Forms.RadioButton
    Friend WithEvents Agendamentos As System.Windows.Forms.RadioButton
End Class
