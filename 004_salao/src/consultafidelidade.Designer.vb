<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class consultafidelidade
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(consultafidelidade))
        Me.txttotal = New System.Windows.Forms.Label()
        Me.Cliente = New System.Windows.Forms.RadioButton()
        Me.total = New System.Windows.Forms.Label()
        Me.servico = New System.Windows.Forms.RadioButton()
        Me.profissional = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.geral = New System.Windows.Forms.RadioButton()
        Me.relatoriofidelidade = New System.Windows.Forms.Button()
        Me.txtcli = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grademovimento = New System.Windows.Forms.DataGridView()
        Me.cboprod = New System.Windows.Forms.ComboBox()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.picservico = New System.Windows.Forms.PictureBox()
        Me.picprofissional = New System.Windows.Forms.PictureBox()
        Me.piccliente = New System.Windows.Forms.PictureBox()
        Me.vis22 = New System.Windows.Forms.Label()
        Me.vis2 = New System.Windows.Forms.Label()
        Me.vis11 = New System.Windows.Forms.Label()
        Me.vis1 = New System.Windows.Forms.Label()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picservico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picprofissional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txttotal
        '
        Me.txttotal.AutoSize = True
        Me.txttotal.BackColor = System.Drawing.Color.Transparent
        Me.txttotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotal.Location = New System.Drawing.Point(20, 562)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(0, 16)
        Me.txttotal.TabIndex = 579
        '
        'Cliente
        '
        Me.Cliente.AutoSize = True
        Me.Cliente.BackColor = System.Drawing.Color.Transparent
        Me.Cliente.Location = New System.Drawing.Point(487, 170)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(57, 17)
        Me.Cliente.TabIndex = 569
        Me.Cliente.Text = "Cliente"
        Me.Cliente.UseVisualStyleBackColor = False
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.total.Location = New System.Drawing.Point(840, 568)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(67, 19)
        Me.total.TabIndex = 575
        Me.total.Text = "R$ 0,00"
        Me.total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'servico
        '
        Me.servico.AutoSize = True
        Me.servico.BackColor = System.Drawing.Color.Transparent
        Me.servico.Location = New System.Drawing.Point(420, 171)
        Me.servico.Name = "servico"
        Me.servico.Size = New System.Drawing.Size(61, 17)
        Me.servico.TabIndex = 567
        Me.servico.Text = "Serviço"
        Me.servico.UseVisualStyleBackColor = False
        '
        'profissional
        '
        Me.profissional.AutoSize = True
        Me.profissional.BackColor = System.Drawing.Color.Transparent
        Me.profissional.Location = New System.Drawing.Point(330, 171)
        Me.profissional.Name = "profissional"
        Me.profissional.Size = New System.Drawing.Size(78, 17)
        Me.profissional.TabIndex = 562
        Me.profissional.Text = "Profissional"
        Me.profissional.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(166, 559)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(62, 23)
        Me.Button4.TabIndex = 574
        Me.Button4.Text = "&Gráfico"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'geral
        '
        Me.geral.AutoSize = True
        Me.geral.BackColor = System.Drawing.Color.Transparent
        Me.geral.Checked = True
        Me.geral.Location = New System.Drawing.Point(268, 171)
        Me.geral.Name = "geral"
        Me.geral.Size = New System.Drawing.Size(50, 17)
        Me.geral.TabIndex = 560
        Me.geral.TabStop = True
        Me.geral.Text = "Geral"
        Me.geral.UseVisualStyleBackColor = False
        '
        'relatoriofidelidade
        '
        Me.relatoriofidelidade.Location = New System.Drawing.Point(104, 559)
        Me.relatoriofidelidade.Name = "relatoriofidelidade"
        Me.relatoriofidelidade.Size = New System.Drawing.Size(62, 23)
        Me.relatoriofidelidade.TabIndex = 573
        Me.relatoriofidelidade.Text = "&Imprimir"
        Me.relatoriofidelidade.UseVisualStyleBackColor = True
        Me.relatoriofidelidade.Visible = False
        '
        'txtcli
        '
        Me.txtcli.Location = New System.Drawing.Point(561, 169)
        Me.txtcli.Name = "txtcli"
        Me.txtcli.Size = New System.Drawing.Size(182, 20)
        Me.txtcli.TabIndex = 572
        Me.txtcli.Visible = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.print2
        Me.Button3.Location = New System.Drawing.Point(891, 140)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 55)
        Me.Button3.TabIndex = 568
        Me.Button3.Text = "&Imprimir"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.chart1
        Me.Button2.Location = New System.Drawing.Point(891, 140)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 55)
        Me.Button2.TabIndex = 566
        Me.Button2.Text = "&Gráfico"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'datafinal
        '
        Me.datafinal.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafinal.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafinal.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafinal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(142, 169)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(100, 21)
        Me.datafinal.TabIndex = 563
        '
        'datainicial
        '
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(27, 169)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(100, 21)
        Me.datainicial.TabIndex = 561
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.lupa2
        Me.Button1.Location = New System.Drawing.Point(820, 140)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 55)
        Me.Button1.TabIndex = 564
        Me.Button1.Text = "Pesquisar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grademovimento
        '
        Me.grademovimento.AllowUserToAddRows = False
        Me.grademovimento.AllowUserToDeleteRows = False
        Me.grademovimento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grademovimento.BackgroundColor = System.Drawing.Color.Thistle
        Me.grademovimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grademovimento.DefaultCellStyle = DataGridViewCellStyle1
        Me.grademovimento.GridColor = System.Drawing.Color.Thistle
        Me.grademovimento.Location = New System.Drawing.Point(8, 206)
        Me.grademovimento.Name = "grademovimento"
        Me.grademovimento.ReadOnly = True
        Me.grademovimento.Size = New System.Drawing.Size(946, 340)
        Me.grademovimento.TabIndex = 565
        '
        'cboprod
        '
        Me.cboprod.BackColor = System.Drawing.Color.Ivory
        Me.cboprod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprod.FormattingEnabled = True
        Me.cboprod.Location = New System.Drawing.Point(559, 168)
        Me.cboprod.Name = "cboprod"
        Me.cboprod.Size = New System.Drawing.Size(186, 23)
        Me.cboprod.TabIndex = 571
        Me.cboprod.Text = "SELECIONE"
        Me.cboprod.Visible = False
        '
        'cbopro
        '
        Me.cbopro.BackColor = System.Drawing.Color.Ivory
        Me.cbopro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(561, 168)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(184, 23)
        Me.cbopro.TabIndex = 570
        Me.cbopro.Text = "SELECIONE"
        Me.cbopro.Visible = False
        '
        'picservico
        '
        Me.picservico.Image = My.Resources.Resources.movimentoservico
        Me.picservico.Location = New System.Drawing.Point(554, 136)
        Me.picservico.Name = "picservico"
        Me.picservico.Size = New System.Drawing.Size(197, 58)
        Me.picservico.TabIndex = 578
        Me.picservico.TabStop = False
        '
        'picprofissional
        '
        Me.picprofissional.Image = My.Resources.Resources.profissionalperiodo
        Me.picprofissional.Location = New System.Drawing.Point(554, 137)
        Me.picprofissional.Name = "picprofissional"
        Me.picprofissional.Size = New System.Drawing.Size(197, 57)
        Me.picprofissional.TabIndex = 577
        Me.picprofissional.TabStop = False
        '
        'piccliente
        '
        Me.piccliente.Image = My.Resources.Resources.nomeclienteperiodo
        Me.piccliente.Location = New System.Drawing.Point(554, 136)
        Me.piccliente.Name = "piccliente"
        Me.piccliente.Size = New System.Drawing.Size(197, 57)
        Me.piccliente.TabIndex = 576
        Me.piccliente.TabStop = False
        '
        'vis22
        '
        Me.vis22.AutoSize = True
        Me.vis22.BackColor = System.Drawing.Color.Transparent
        Me.vis22.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.vis22.Location = New System.Drawing.Point(554, 566)
        Me.vis22.Name = "vis22"
        Me.vis22.Size = New System.Drawing.Size(67, 19)
        Me.vis22.TabIndex = 581
        Me.vis22.Text = "R$ 0,00"
        '
        'vis2
        '
        Me.vis2.AutoSize = True
        Me.vis2.BackColor = System.Drawing.Color.Transparent
        Me.vis2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis2.Location = New System.Drawing.Point(444, 562)
        Me.vis2.Name = "vis2"
        Me.vis2.Size = New System.Drawing.Size(114, 24)
        Me.vis2.TabIndex = 582
        Me.vis2.Text = "Descontos:"
        '
        'vis11
        '
        Me.vis11.AutoSize = True
        Me.vis11.BackColor = System.Drawing.Color.Transparent
        Me.vis11.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.vis11.Location = New System.Drawing.Point(307, 567)
        Me.vis11.Name = "vis11"
        Me.vis11.Size = New System.Drawing.Size(67, 19)
        Me.vis11.TabIndex = 580
        Me.vis11.Text = "R$ 0,00"
        '
        'vis1
        '
        Me.vis1.AutoSize = True
        Me.vis1.BackColor = System.Drawing.Color.Transparent
        Me.vis1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis1.Location = New System.Drawing.Point(246, 563)
        Me.vis1.Name = "vis1"
        Me.vis1.Size = New System.Drawing.Size(62, 24)
        Me.vis1.TabIndex = 583
        Me.vis1.Text = "Total:"
        '
        'consultafidelidade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.movimentoFIDELIDADE
        Me.ClientSize = New System.Drawing.Size(963, 603)
        Me.Controls.Add(Me.vis1)
        Me.Controls.Add(Me.vis2)
        Me.Controls.Add(Me.vis22)
        Me.Controls.Add(Me.vis11)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.Cliente)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.servico)
        Me.Controls.Add(Me.profissional)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.geral)
        Me.Controls.Add(Me.relatoriofidelidade)
        Me.Controls.Add(Me.txtcli)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.datainicial)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grademovimento)
        Me.Controls.Add(Me.cboprod)
        Me.Controls.Add(Me.cbopro)
        Me.Controls.Add(Me.picservico)
        Me.Controls.Add(Me.picprofissional)
        Me.Controls.Add(Me.piccliente)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(971, 637)
        Me.MinimumSize = New System.Drawing.Size(971, 637)
        Me.Name = "consultafidelidade"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SAÍDA POR CLUBE FIDELIDADE"
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picservico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picprofissional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txttotal As System.Windows.Forms.Label
    Friend WithEvents Cliente As System.Windows.Forms.RadioButton
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents servico As System.Windows.Forms.RadioButton
    Friend WithEvents profissional As System.Windows.Forms.RadioButton
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents relatoriofidelidade As System.Windows.Forms.Button
    Friend WithEvents txtcli As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grademovimento As System.Windows.Forms.DataGridView
    Friend WithEvents cboprod As System.Windows.Forms.ComboBox
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents picservico As System.Windows.Forms.PictureBox
    Friend WithEvents picprofissional As System.Windows.Forms.PictureBox
    Friend WithEvents piccliente As System.Windows.Forms.PictureBox
    Friend WithEvents vis22 As System.Windows.Forms.Label
    Friend WithEvents vis2 As System.Windows.Forms.Label
    Friend WithEvents vis11 As System.Windows.Forms.Label
    Friend WithEvents vis1 As System.Windows.Forms.Label
End Class
