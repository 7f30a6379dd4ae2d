<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class orcamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(orcamento))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txttotal = New System.Windows.Forms.Label
        Me.geral = New System.Windows.Forms.RadioButton
        Me.total = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cliente = New System.Windows.Forms.RadioButton
        Me.servico = New System.Windows.Forms.RadioButton
        Me.profissional = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblnome = New System.Windows.Forms.Label
        Me.cbnaoaprovado = New System.Windows.Forms.CheckBox
        Me.cbaprovado = New System.Windows.Forms.CheckBox
        Me.cbopro = New System.Windows.Forms.ComboBox
        Me.datafinal = New System.Windows.Forms.DateTimePicker
        Me.datainicial = New System.Windows.Forms.DateTimePicker
        Me.txtcli = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.grademovimento = New System.Windows.Forms.DataGridView
        Me.cboprod = New System.Windows.Forms.ComboBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -21)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(980, 465)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.consultaorcamento
        Me.TabPage1.Controls.Add(Me.txttotal)
        Me.TabPage1.Controls.Add(Me.geral)
        Me.TabPage1.Controls.Add(Me.total)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.cliente)
        Me.TabPage1.Controls.Add(Me.servico)
        Me.TabPage1.Controls.Add(Me.profissional)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.lblnome)
        Me.TabPage1.Controls.Add(Me.cbnaoaprovado)
        Me.TabPage1.Controls.Add(Me.cbaprovado)
        Me.TabPage1.Controls.Add(Me.cbopro)
        Me.TabPage1.Controls.Add(Me.datafinal)
        Me.TabPage1.Controls.Add(Me.datainicial)
        Me.TabPage1.Controls.Add(Me.txtcli)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.grademovimento)
        Me.TabPage1.Controls.Add(Me.cboprod)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(972, 439)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ORÇAMENTOS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txttotal
        '
        Me.txttotal.AutoSize = True
        Me.txttotal.BackColor = System.Drawing.Color.Transparent
        Me.txttotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotal.Location = New System.Drawing.Point(11, 379)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(0, 16)
        Me.txttotal.TabIndex = 600
        '
        'geral
        '
        Me.geral.AutoSize = True
        Me.geral.BackColor = System.Drawing.Color.Transparent
        Me.geral.Checked = True
        Me.geral.Location = New System.Drawing.Point(425, 36)
        Me.geral.Name = "geral"
        Me.geral.Size = New System.Drawing.Size(50, 17)
        Me.geral.TabIndex = 599
        Me.geral.TabStop = True
        Me.geral.Text = "Geral"
        Me.geral.UseVisualStyleBackColor = False
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.total.Location = New System.Drawing.Point(852, 376)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(67, 19)
        Me.total.TabIndex = 598
        Me.total.Text = "R$ 0,00"
        Me.total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(424, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 16)
        Me.Label4.TabIndex = 597
        Me.Label4.Text = "Filtro"
        '
        'cliente
        '
        Me.cliente.AutoSize = True
        Me.cliente.Location = New System.Drawing.Point(546, 58)
        Me.cliente.Name = "cliente"
        Me.cliente.Size = New System.Drawing.Size(57, 17)
        Me.cliente.TabIndex = 596
        Me.cliente.TabStop = True
        Me.cliente.Text = "Cliente"
        Me.cliente.UseVisualStyleBackColor = True
        '
        'servico
        '
        Me.servico.AutoSize = True
        Me.servico.Location = New System.Drawing.Point(546, 35)
        Me.servico.Name = "servico"
        Me.servico.Size = New System.Drawing.Size(61, 17)
        Me.servico.TabIndex = 595
        Me.servico.TabStop = True
        Me.servico.Text = "Serviço"
        Me.servico.UseVisualStyleBackColor = True
        '
        'profissional
        '
        Me.profissional.AutoSize = True
        Me.profissional.Location = New System.Drawing.Point(425, 57)
        Me.profissional.Name = "profissional"
        Me.profissional.Size = New System.Drawing.Size(78, 17)
        Me.profissional.TabIndex = 594
        Me.profissional.TabStop = True
        Me.profissional.Text = "Profissional"
        Me.profissional.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 16)
        Me.Label3.TabIndex = 593
        Me.Label3.Text = "Intervalo de data"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(232, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 16)
        Me.Label2.TabIndex = 592
        Me.Label2.Text = "Status"
        '
        'lblnome
        '
        Me.lblnome.AutoSize = True
        Me.lblnome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnome.Location = New System.Drawing.Point(623, 11)
        Me.lblnome.Name = "lblnome"
        Me.lblnome.Size = New System.Drawing.Size(82, 16)
        Me.lblnome.TabIndex = 591
        Me.lblnome.Text = "Profissional"
        '
        'cbnaoaprovado
        '
        Me.cbnaoaprovado.AutoSize = True
        Me.cbnaoaprovado.Checked = True
        Me.cbnaoaprovado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbnaoaprovado.Location = New System.Drawing.Point(235, 45)
        Me.cbnaoaprovado.Name = "cbnaoaprovado"
        Me.cbnaoaprovado.Size = New System.Drawing.Size(99, 17)
        Me.cbnaoaprovado.TabIndex = 590
        Me.cbnaoaprovado.Text = "Não aprovados"
        Me.cbnaoaprovado.UseVisualStyleBackColor = True
        '
        'cbaprovado
        '
        Me.cbaprovado.AutoSize = True
        Me.cbaprovado.Location = New System.Drawing.Point(335, 46)
        Me.cbaprovado.Name = "cbaprovado"
        Me.cbaprovado.Size = New System.Drawing.Size(77, 17)
        Me.cbaprovado.TabIndex = 589
        Me.cbaprovado.Text = "Aprovados"
        Me.cbaprovado.UseVisualStyleBackColor = True
        '
        'cbopro
        '
        Me.cbopro.BackColor = System.Drawing.Color.Ivory
        Me.cbopro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(626, 42)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(184, 23)
        Me.cbopro.TabIndex = 588
        Me.cbopro.Text = "SELECIONE"
        Me.cbopro.Visible = False
        '
        'datafinal
        '
        Me.datafinal.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafinal.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafinal.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafinal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(121, 42)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(100, 21)
        Me.datafinal.TabIndex = 587
        '
        'datainicial
        '
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(7, 43)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(100, 21)
        Me.datainicial.TabIndex = 586
        '
        'txtcli
        '
        Me.txtcli.Location = New System.Drawing.Point(626, 42)
        Me.txtcli.Name = "txtcli"
        Me.txtcli.Size = New System.Drawing.Size(182, 20)
        Me.txtcli.TabIndex = 582
        Me.txtcli.Visible = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.print2
        Me.Button3.Location = New System.Drawing.Point(897, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 55)
        Me.Button3.TabIndex = 581
        Me.Button3.Text = "&Imprimir"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.lupa2
        Me.Button1.Location = New System.Drawing.Point(829, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 55)
        Me.Button1.TabIndex = 579
        Me.Button1.Text = "Pesquisar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grademovimento
        '
        Me.grademovimento.AllowUserToAddRows = False
        Me.grademovimento.AllowUserToDeleteRows = False
        Me.grademovimento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grademovimento.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.grademovimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grademovimento.Location = New System.Drawing.Point(6, 79)
        Me.grademovimento.Name = "grademovimento"
        Me.grademovimento.ReadOnly = True
        Me.grademovimento.Size = New System.Drawing.Size(960, 290)
        Me.grademovimento.TabIndex = 0
        '
        'cboprod
        '
        Me.cboprod.BackColor = System.Drawing.Color.Ivory
        Me.cboprod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprod.FormattingEnabled = True
        Me.cboprod.Location = New System.Drawing.Point(625, 41)
        Me.cboprod.Name = "cboprod"
        Me.cboprod.Size = New System.Drawing.Size(186, 23)
        Me.cboprod.TabIndex = 585
        Me.cboprod.Text = "SELECIONE"
        Me.cboprod.Visible = False
        '
        'orcamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 400)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(983, 439)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(983, 439)
        Me.Name = "orcamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONSULTA DE ORÇAMENTOS"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grademovimento As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents txtcli As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cboprod As System.Windows.Forms.ComboBox
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblnome As System.Windows.Forms.Label
    Friend WithEvents cbnaoaprovado As System.Windows.Forms.CheckBox
    Friend WithEvents cbaprovado As System.Windows.Forms.CheckBox
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents servico As System.Windows.Forms.RadioButton
    Friend WithEvents profissional As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cliente As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents txttotal As System.Windows.Forms.Label
End Class
