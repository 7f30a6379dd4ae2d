Partial Class consultaos
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(consultaos))
        Me.gradeos = New System.Windows.Forms.DataGridView()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.rbnaorecebidas = New System.Windows.Forms.RadioButton()
        Me.rbrecebidas = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cbempresa = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtvalor = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.comboboxpro = New System.Windows.Forms.ComboBox()
        Me.cestado = New System.Windows.Forms.ComboBox()
        Me.ccidade = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.rbtodas = New System.Windows.Forms.RadioButton()
        Me.rbcanceladas = New System.Windows.Forms.RadioButton()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbclientes = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btcancelar = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btfaturar = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.datafim = New System.Windows.Forms.DateTimePicker()
        Me.datain = New System.Windows.Forms.DateTimePicker()
        Me.combocentro = New System.Windows.Forms.ComboBox()
        Me.txtlote = New System.Windows.Forms.TextBox()
        Me.txtnota = New System.Windows.Forms.TextBox()
        Me.l4 = New System.Windows.Forms.Label()
        Me.l5 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.l1 = New System.Windows.Forms.Label()
        Me.l2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cboperadoras = New System.Windows.Forms.ComboBox()
        Me.lbcontagem = New System.Windows.Forms.Label()
        Me.vis22 = New System.Windows.Forms.Label()
        Me.vis11 = New System.Windows.Forms.Label()
        Me.vis1 = New System.Windows.Forms.Label()
        Me.vis2 = New System.Windows.Forms.Label()
        Me.datafin = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.ckcliente = New System.Windows.Forms.CheckBox()
        Me.ckos = New System.Windows.Forms.CheckBox()
        Me.ckgeral = New System.Windows.Forms.CheckBox()
        Me.dtfin = New System.Windows.Forms.DateTimePicker()
        Me.dtini = New System.Windows.Forms.DateTimePicker()
        CType(Me.gradeos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.btcancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btfaturar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gradeos
        '
        Me.gradeos.AllowUserToAddRows = False
        Me.gradeos.AllowUserToDeleteRows = False
        Me.gradeos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gradeos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradeos.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.gradeos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gradeos.DefaultCellStyle = DataGridViewCellStyle1
        Me.gradeos.GridColor = System.Drawing.Color.Thistle
        Me.gradeos.Location = New System.Drawing.Point(8, 184)
        Me.gradeos.Name = "gradeos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradeos.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gradeos.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.gradeos.RowTemplate.Height = 30
        Me.gradeos.Size = New System.Drawing.Size(999, 417)
        Me.gradeos.TabIndex = 230
        Me.gradeos.TabStop = False
        '
        'datainicial
        '
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Enabled = False
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(39, 155)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(85, 21)
        Me.datainicial.TabIndex = 10
        '
        'datafinal
        '
        Me.datafinal.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafinal.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafinal.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafinal.Enabled = False
        Me.datafinal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(130, 155)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(85, 21)
        Me.datafinal.TabIndex = 20
        '
        'rbnaorecebidas
        '
        Me.rbnaorecebidas.AutoSize = True
        Me.rbnaorecebidas.BackColor = System.Drawing.Color.Transparent
        Me.rbnaorecebidas.Location = New System.Drawing.Point(886, 46)
        Me.rbnaorecebidas.Name = "rbnaorecebidas"
        Me.rbnaorecebidas.Size = New System.Drawing.Size(110, 17)
        Me.rbnaorecebidas.TabIndex = 80
        Me.rbnaorecebidas.Text = "OS não recebidas"
        Me.rbnaorecebidas.UseVisualStyleBackColor = False
        '
        'rbrecebidas
        '
        Me.rbrecebidas.AutoSize = True
        Me.rbrecebidas.BackColor = System.Drawing.Color.Transparent
        Me.rbrecebidas.Location = New System.Drawing.Point(774, 80)
        Me.rbrecebidas.Name = "rbrecebidas"
        Me.rbrecebidas.Size = New System.Drawing.Size(89, 17)
        Me.rbrecebidas.TabIndex = 85
        Me.rbrecebidas.Text = "OS recebidas"
        Me.rbrecebidas.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(803, 148)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 26)
        Me.Button1.TabIndex = 100
        Me.Button1.Text = "Consultar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Location = New System.Drawing.Point(10, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(169, 20)
        Me.TextBox1.TabIndex = 30
        '
        'cbempresa
        '
        Me.cbempresa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbempresa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbempresa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbempresa.FormattingEnabled = True
        Me.cbempresa.Location = New System.Drawing.Point(236, 44)
        Me.cbempresa.Name = "cbempresa"
        Me.cbempresa.Size = New System.Drawing.Size(253, 24)
        Me.cbempresa.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(790, 619)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 22)
        Me.Label2.TabIndex = 239
        Me.Label2.Text = "Valor:"
        '
        'txtvalor
        '
        Me.txtvalor.AutoSize = True
        Me.txtvalor.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.ForeColor = System.Drawing.Color.Red
        Me.txtvalor.Location = New System.Drawing.Point(862, 619)
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(0, 22)
        Me.txtvalor.TabIndex = 240
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(7, 604)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(196, 48)
        Me.Button2.TabIndex = 300
        Me.Button2.Text = "Imprimir Relatório"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'comboboxpro
        '
        Me.comboboxpro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboboxpro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboboxpro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboboxpro.FormattingEnabled = True
        Me.comboboxpro.Location = New System.Drawing.Point(236, 97)
        Me.comboboxpro.Name = "comboboxpro"
        Me.comboboxpro.Size = New System.Drawing.Size(252, 24)
        Me.comboboxpro.TabIndex = 50
        '
        'cestado
        '
        Me.cestado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cestado.FormattingEnabled = True
        Me.cestado.Location = New System.Drawing.Point(536, 48)
        Me.cestado.Name = "cestado"
        Me.cestado.Size = New System.Drawing.Size(62, 24)
        Me.cestado.TabIndex = 60
        '
        'ccidade
        '
        Me.ccidade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ccidade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ccidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccidade.FormattingEnabled = True
        Me.ccidade.Location = New System.Drawing.Point(536, 110)
        Me.ccidade.Name = "ccidade"
        Me.ccidade.Size = New System.Drawing.Size(211, 24)
        Me.ccidade.TabIndex = 70
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(185, 41)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 22)
        Me.Button3.TabIndex = 301
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(208, 604)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(261, 48)
        Me.Button4.TabIndex = 302
        Me.Button4.Text = "Enviar para faturamento em Lote"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'rbtodas
        '
        Me.rbtodas.AutoSize = True
        Me.rbtodas.BackColor = System.Drawing.Color.Transparent
        Me.rbtodas.Checked = True
        Me.rbtodas.Location = New System.Drawing.Point(775, 47)
        Me.rbtodas.Name = "rbtodas"
        Me.rbtodas.Size = New System.Drawing.Size(55, 17)
        Me.rbtodas.TabIndex = 305
        Me.rbtodas.TabStop = True
        Me.rbtodas.Text = "Todas"
        Me.rbtodas.UseVisualStyleBackColor = False
        '
        'rbcanceladas
        '
        Me.rbcanceladas.AutoSize = True
        Me.rbcanceladas.BackColor = System.Drawing.Color.Transparent
        Me.rbcanceladas.Location = New System.Drawing.Point(887, 79)
        Me.rbcanceladas.Name = "rbcanceladas"
        Me.rbcanceladas.Size = New System.Drawing.Size(81, 17)
        Me.rbcanceladas.TabIndex = 306
        Me.rbcanceladas.Text = "Canceladas"
        Me.rbcanceladas.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Location = New System.Drawing.Point(12, 124)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(169, 20)
        Me.TextBox2.TabIndex = 307
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(185, 123)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 22)
        Me.Button6.TabIndex = 308
        Me.Button6.Text = "OK"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Global.salao.My.Resources.Resources.fundofatura1_fw
        Me.Panel1.Controls.Add(Me.cbclientes)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btcancelar)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btfaturar)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.datafim)
        Me.Panel1.Controls.Add(Me.datain)
        Me.Panel1.Controls.Add(Me.combocentro)
        Me.Panel1.Controls.Add(Me.txtlote)
        Me.Panel1.Controls.Add(Me.txtnota)
        Me.Panel1.Controls.Add(Me.l4)
        Me.Panel1.Controls.Add(Me.l5)
        Me.Panel1.Controls.Add(Me.l3)
        Me.Panel1.Controls.Add(Me.l1)
        Me.Panel1.Controls.Add(Me.l2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Location = New System.Drawing.Point(217, 198)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(602, 399)
        Me.Panel1.TabIndex = 309
        '
        'cbclientes
        '
        Me.cbclientes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbclientes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbclientes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbclientes.FormattingEnabled = True
        Me.cbclientes.Location = New System.Drawing.Point(34, 340)
        Me.cbclientes.Name = "cbclientes"
        Me.cbclientes.Size = New System.Drawing.Size(266, 24)
        Me.cbclientes.TabIndex = 569
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(33, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 17)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Cliente"
        '
        'btcancelar
        '
        Me.btcancelar.BackColor = System.Drawing.Color.Transparent
        Me.btcancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btcancelar.Image = Global.salao.My.Resources.Resources.canecelarfechar_fw
        Me.btcancelar.Location = New System.Drawing.Point(357, 233)
        Me.btcancelar.Name = "btcancelar"
        Me.btcancelar.Size = New System.Drawing.Size(211, 98)
        Me.btcancelar.TabIndex = 14
        Me.btcancelar.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = Global.salao.My.Resources.Resources.botao_sim_fw
        Me.PictureBox1.Location = New System.Drawing.Point(77, 201)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 63)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'btfaturar
        '
        Me.btfaturar.BackColor = System.Drawing.Color.Transparent
        Me.btfaturar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btfaturar.Image = Global.salao.My.Resources.Resources.botaofaturar_fw
        Me.btfaturar.Location = New System.Drawing.Point(357, 90)
        Me.btfaturar.Name = "btfaturar"
        Me.btfaturar.Size = New System.Drawing.Size(211, 94)
        Me.btfaturar.TabIndex = 13
        Me.btfaturar.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = Global.salao.My.Resources.Resources.botao_nao_fw
        Me.PictureBox2.Location = New System.Drawing.Point(229, 201)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(123, 63)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'datafim
        '
        Me.datafim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafim.Location = New System.Drawing.Point(34, 192)
        Me.datafim.Name = "datafim"
        Me.datafim.Size = New System.Drawing.Size(267, 22)
        Me.datafim.TabIndex = 10
        '
        'datain
        '
        Me.datain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datain.Location = New System.Drawing.Point(33, 146)
        Me.datain.Name = "datain"
        Me.datain.Size = New System.Drawing.Size(267, 22)
        Me.datain.TabIndex = 9
        '
        'combocentro
        '
        Me.combocentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combocentro.FormattingEnabled = True
        Me.combocentro.Location = New System.Drawing.Point(34, 240)
        Me.combocentro.Name = "combocentro"
        Me.combocentro.Size = New System.Drawing.Size(266, 24)
        Me.combocentro.TabIndex = 8
        '
        'txtlote
        '
        Me.txtlote.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlote.Location = New System.Drawing.Point(33, 286)
        Me.txtlote.Multiline = True
        Me.txtlote.Name = "txtlote"
        Me.txtlote.Size = New System.Drawing.Size(267, 31)
        Me.txtlote.TabIndex = 7
        '
        'txtnota
        '
        Me.txtnota.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnota.Location = New System.Drawing.Point(33, 90)
        Me.txtnota.Multiline = True
        Me.txtnota.Name = "txtnota"
        Me.txtnota.Size = New System.Drawing.Size(267, 31)
        Me.txtnota.TabIndex = 6
        '
        'l4
        '
        Me.l4.AutoSize = True
        Me.l4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l4.Location = New System.Drawing.Point(31, 220)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(112, 17)
        Me.l4.TabIndex = 5
        Me.l4.Text = "Centro de custo"
        '
        'l5
        '
        Me.l5.AutoSize = True
        Me.l5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l5.Location = New System.Drawing.Point(30, 267)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(107, 17)
        Me.l5.TabIndex = 4
        Me.l5.Text = "Número do lote"
        '
        'l3
        '
        Me.l3.AutoSize = True
        Me.l3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l3.Location = New System.Drawing.Point(30, 173)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(170, 17)
        Me.l3.TabIndex = 3
        Me.l3.Text = "Previsão de recebimento"
        '
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l1.Location = New System.Drawing.Point(30, 70)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(137, 17)
        Me.l1.TabIndex = 2
        Me.l1.Text = "Número Nota Fiscal"
        '
        'l2
        '
        Me.l2.AutoSize = True
        Me.l2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l2.Location = New System.Drawing.Point(30, 126)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(126, 17)
        Me.l2.TabIndex = 1
        Me.l2.Text = "Data Faturamento"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(80, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(436, 86)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = Global.salao.My.Resources.Resources.botao_nao_lote_fw
        Me.PictureBox3.Location = New System.Drawing.Point(375, 200)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(123, 63)
        Me.PictureBox3.TabIndex = 570
        Me.PictureBox3.TabStop = False
        '
        'cboperadoras
        '
        Me.cboperadoras.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboperadoras.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboperadoras.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboperadoras.FormattingEnabled = True
        Me.cboperadoras.Location = New System.Drawing.Point(236, 146)
        Me.cboperadoras.Name = "cboperadoras"
        Me.cboperadoras.Size = New System.Drawing.Size(252, 24)
        Me.cboperadoras.TabIndex = 310
        '
        'lbcontagem
        '
        Me.lbcontagem.AutoSize = True
        Me.lbcontagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcontagem.Location = New System.Drawing.Point(633, 156)
        Me.lbcontagem.Name = "lbcontagem"
        Me.lbcontagem.Size = New System.Drawing.Size(0, 15)
        Me.lbcontagem.TabIndex = 311
        '
        'vis22
        '
        Me.vis22.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vis22.AutoSize = True
        Me.vis22.BackColor = System.Drawing.Color.Transparent
        Me.vis22.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.vis22.Location = New System.Drawing.Point(651, 631)
        Me.vis22.Name = "vis22"
        Me.vis22.Size = New System.Drawing.Size(67, 19)
        Me.vis22.TabIndex = 559
        Me.vis22.Text = "R$ 0,00"
        '
        'vis11
        '
        Me.vis11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vis11.AutoSize = True
        Me.vis11.BackColor = System.Drawing.Color.Transparent
        Me.vis11.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.vis11.Location = New System.Drawing.Point(493, 634)
        Me.vis11.Name = "vis11"
        Me.vis11.Size = New System.Drawing.Size(67, 19)
        Me.vis11.TabIndex = 558
        Me.vis11.Text = "R$ 0,00"
        '
        'vis1
        '
        Me.vis1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vis1.AutoSize = True
        Me.vis1.BackColor = System.Drawing.Color.Transparent
        Me.vis1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis1.Location = New System.Drawing.Point(490, 603)
        Me.vis1.Name = "vis1"
        Me.vis1.Size = New System.Drawing.Size(105, 24)
        Me.vis1.TabIndex = 561
        Me.vis1.Text = "Sub Total:"
        '
        'vis2
        '
        Me.vis2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vis2.AutoSize = True
        Me.vis2.BackColor = System.Drawing.Color.Transparent
        Me.vis2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis2.Location = New System.Drawing.Point(649, 603)
        Me.vis2.Name = "vis2"
        Me.vis2.Size = New System.Drawing.Size(114, 24)
        Me.vis2.TabIndex = 560
        Me.vis2.Text = "Descontos:"
        '
        'datafin
        '
        Me.datafin.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafin.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafin.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafin.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafin.Enabled = False
        Me.datafin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafin.Location = New System.Drawing.Point(129, 68)
        Me.datafin.Name = "datafin"
        Me.datafin.Size = New System.Drawing.Size(85, 21)
        Me.datafin.TabIndex = 563
        '
        'dataini
        '
        Me.dataini.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dataini.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dataini.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataini.Enabled = False
        Me.dataini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(39, 68)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(85, 21)
        Me.dataini.TabIndex = 562
        '
        'ckcliente
        '
        Me.ckcliente.AutoSize = True
        Me.ckcliente.Location = New System.Drawing.Point(15, 157)
        Me.ckcliente.Name = "ckcliente"
        Me.ckcliente.Size = New System.Drawing.Size(15, 14)
        Me.ckcliente.TabIndex = 564
        Me.ckcliente.UseVisualStyleBackColor = True
        '
        'ckos
        '
        Me.ckos.AutoSize = True
        Me.ckos.Location = New System.Drawing.Point(13, 71)
        Me.ckos.Name = "ckos"
        Me.ckos.Size = New System.Drawing.Size(15, 14)
        Me.ckos.TabIndex = 565
        Me.ckos.UseVisualStyleBackColor = True
        '
        'ckgeral
        '
        Me.ckgeral.AutoSize = True
        Me.ckgeral.Checked = True
        Me.ckgeral.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckgeral.Location = New System.Drawing.Point(786, 116)
        Me.ckgeral.Name = "ckgeral"
        Me.ckgeral.Size = New System.Drawing.Size(15, 14)
        Me.ckgeral.TabIndex = 568
        Me.ckgeral.UseVisualStyleBackColor = True
        '
        'dtfin
        '
        Me.dtfin.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtfin.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dtfin.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dtfin.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dtfin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtfin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfin.Location = New System.Drawing.Point(901, 114)
        Me.dtfin.Name = "dtfin"
        Me.dtfin.Size = New System.Drawing.Size(85, 21)
        Me.dtfin.TabIndex = 567
        '
        'dtini
        '
        Me.dtini.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtini.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dtini.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dtini.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dtini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtini.Location = New System.Drawing.Point(810, 114)
        Me.dtini.Name = "dtini"
        Me.dtini.Size = New System.Drawing.Size(85, 21)
        Me.dtini.TabIndex = 566
        '
        'consultaos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.salao.My.Resources.Resources.fundoconsultaos1
        Me.ClientSize = New System.Drawing.Size(1008, 655)
        Me.Controls.Add(Me.ckgeral)
        Me.Controls.Add(Me.dtfin)
        Me.Controls.Add(Me.dtini)
        Me.Controls.Add(Me.ckos)
        Me.Controls.Add(Me.ckcliente)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.datafin)
        Me.Controls.Add(Me.dataini)
        Me.Controls.Add(Me.vis1)
        Me.Controls.Add(Me.vis2)
        Me.Controls.Add(Me.vis22)
        Me.Controls.Add(Me.vis11)
        Me.Controls.Add(Me.lbcontagem)
        Me.Controls.Add(Me.cboperadoras)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.rbcanceladas)
        Me.Controls.Add(Me.rbtodas)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ccidade)
        Me.Controls.Add(Me.cestado)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.comboboxpro)
        Me.Controls.Add(Me.cbempresa)
        Me.Controls.Add(Me.txtvalor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rbrecebidas)
        Me.Controls.Add(Me.rbnaorecebidas)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.datainicial)
        Me.Controls.Add(Me.gradeos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1024, 694)
        Me.MinimumSize = New System.Drawing.Size(1024, 694)
        Me.Name = "consultaos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONSULTA ORDEM DE SERVIÇO"
        CType(Me.gradeos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btcancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btfaturar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
