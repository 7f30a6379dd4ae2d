Partial Class abastece
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(abastece))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RELATÓRIOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelmulta = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.labelseila = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.impmulta = New System.Windows.Forms.Button()
        Me.labelmulta = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.pesmulta = New System.Windows.Forms.Button()
        Me.cbveiculo = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.datafin2 = New System.Windows.Forms.DateTimePicker()
        Me.dataini2 = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.grademulta = New System.Windows.Forms.DataGridView()
        Me.preco = New System.Windows.Forms.TextBox()
        Me.cbposto = New System.Windows.Forms.ComboBox()
        Me.cbveiculos = New System.Windows.Forms.ComboBox()
        Me.cbcomb = New System.Windows.Forms.ComboBox()
        Me.hodometro = New System.Windows.Forms.TextBox()
        Me.gasto = New System.Windows.Forms.TextBox()
        Me.litros = New System.Windows.Forms.TextBox()
        Me.idabastecimento = New System.Windows.Forms.TextBox()
        Me.vencimento = New System.Windows.Forms.DateTimePicker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.panelmanutencao = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.labelmanutencao = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.grademanutencao = New System.Windows.Forms.DataGridView()
        Me.idmanutencao = New System.Windows.Forms.TextBox()
        Me.manutencao = New System.Windows.Forms.TextBox()
        Me.memorando = New System.Windows.Forms.TextBox()
        Me.entrada = New System.Windows.Forms.DateTimePicker()
        Me.saida = New System.Windows.Forms.DateTimePicker()
        Me.veiculo = New System.Windows.Forms.ComboBox()
        Me.dias = New System.Windows.Forms.TextBox()
        Me.txtgasto = New System.Windows.Forms.TextBox()
        Me.cboficina = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.panelcombustivel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtlitros = New System.Windows.Forms.Label()
        Me.txtvalor = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cbpos = New System.Windows.Forms.ComboBox()
        Me.cbtp = New System.Windows.Forms.ComboBox()
        Me.cbvei = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.datafim = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.gradecombustivel = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.litrosz = New System.Windows.Forms.TextBox()
        Me.gastoz = New System.Windows.Forms.TextBox()
        Me.hodometroz = New System.Windows.Forms.TextBox()
        Me.precoz = New System.Windows.Forms.TextBox()
        Me.cbcombz = New System.Windows.Forms.ComboBox()
        Me.cbpostoz = New System.Windows.Forms.ComboBox()
        Me.cbveiculosz = New System.Windows.Forms.ComboBox()
        Me.vencimentoz = New System.Windows.Forms.DateTimePicker()
        Me.idabastecimentoz = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.horario = New System.Windows.Forms.MaskedTextBox()
        Me.cbveiculo2 = New System.Windows.Forms.ComboBox()
        Me.datapagamento = New System.Windows.Forms.DateTimePicker()
        Me.natureza = New System.Windows.Forms.ComboBox()
        Me.multavencimento = New System.Windows.Forms.DateTimePicker()
        Me.multagasto = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.multaplaca = New System.Windows.Forms.TextBox()
        Me.infracao = New System.Windows.Forms.TextBox()
        Me.datamulta = New System.Windows.Forms.DateTimePicker()
        Me.local = New System.Windows.Forms.TextBox()
        Me.cbcondutor = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MenuStrip2.SuspendLayout()
        Me.panelmulta.SuspendLayout()
        CType(Me.grademulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.panelmanutencao.SuspendLayout()
        CType(Me.grademanutencao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.panelcombustivel.SuspendLayout()
        CType(Me.gradecombustivel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.RELATÓRIOSToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 421)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(801, 24)
        Me.MenuStrip2.TabIndex = 58
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(79, 20)
        Me.ToolStripMenuItem1.Text = "CANCELAR"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(79, 20)
        Me.ToolStripMenuItem2.Text = "PESQUISAR"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(62, 20)
        Me.ToolStripMenuItem3.Text = "GRAVAR"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripMenuItem4.Text = "REMOVER"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(53, 20)
        Me.ToolStripMenuItem5.Text = "NOVO"
        '
        'RELATÓRIOSToolStripMenuItem
        '
        Me.RELATÓRIOSToolStripMenuItem.Name = "RELATÓRIOSToolStripMenuItem"
        Me.RELATÓRIOSToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.RELATÓRIOSToolStripMenuItem.Text = "RELATÓRIOS"
        '
        'panelmulta
        '
        Me.panelmulta.BackColor = System.Drawing.Color.Snow
        Me.panelmulta.Controls.Add(Me.Label4)
        Me.panelmulta.Controls.Add(Me.labelseila)
        Me.panelmulta.Controls.Add(Me.Label6)
        Me.panelmulta.Controls.Add(Me.impmulta)
        Me.panelmulta.Controls.Add(Me.labelmulta)
        Me.panelmulta.Controls.Add(Me.Label14)
        Me.panelmulta.Controls.Add(Me.Button5)
        Me.panelmulta.Controls.Add(Me.pesmulta)
        Me.panelmulta.Controls.Add(Me.cbveiculo)
        Me.panelmulta.Controls.Add(Me.ComboBox2)
        Me.panelmulta.Controls.Add(Me.ComboBox3)
        Me.panelmulta.Controls.Add(Me.Label15)
        Me.panelmulta.Controls.Add(Me.datafin2)
        Me.panelmulta.Controls.Add(Me.dataini2)
        Me.panelmulta.Controls.Add(Me.Label16)
        Me.panelmulta.Controls.Add(Me.grademulta)
        Me.panelmulta.Location = New System.Drawing.Point(0, 0)
        Me.panelmulta.Name = "panelmulta"
        Me.panelmulta.Size = New System.Drawing.Size(791, 390)
        Me.panelmulta.TabIndex = 90
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(139, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 89
        Me.Label4.Text = "Tipo de Combustível"
        '
        'labelseila
        '
        Me.labelseila.AutoSize = True
        Me.labelseila.Location = New System.Drawing.Point(138, 3)
        Me.labelseila.Name = "labelseila"
        Me.labelseila.Size = New System.Drawing.Size(50, 13)
        Me.labelseila.TabIndex = 88
        Me.labelseila.Text = "Natureza"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(353, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "Veículo"
        '
        'impmulta
        '
        Me.impmulta.BackColor = System.Drawing.Color.Snow
        Me.impmulta.Location = New System.Drawing.Point(460, 60)
        Me.impmulta.Name = "impmulta"
        Me.impmulta.Size = New System.Drawing.Size(97, 23)
        Me.impmulta.TabIndex = 86
        Me.impmulta.Text = "IMPRIMIR"
        Me.impmulta.UseVisualStyleBackColor = False
        '
        'labelmulta
        '
        Me.labelmulta.AutoSize = True
        Me.labelmulta.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelmulta.ForeColor = System.Drawing.Color.Red
        Me.labelmulta.Location = New System.Drawing.Point(665, 365)
        Me.labelmulta.Name = "labelmulta"
        Me.labelmulta.Size = New System.Drawing.Size(0, 19)
        Me.labelmulta.TabIndex = 83
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(588, 361)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 22)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "Valor:"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Snow
        Me.Button5.Location = New System.Drawing.Point(703, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(82, 63)
        Me.Button5.TabIndex = 80
        Me.Button5.Text = "VOLTAR"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'pesmulta
        '
        Me.pesmulta.BackColor = System.Drawing.Color.Snow
        Me.pesmulta.Location = New System.Drawing.Point(354, 60)
        Me.pesmulta.Name = "pesmulta"
        Me.pesmulta.Size = New System.Drawing.Size(100, 23)
        Me.pesmulta.TabIndex = 79
        Me.pesmulta.Text = "PESQUISAR"
        Me.pesmulta.UseVisualStyleBackColor = False
        '
        'cbveiculo
        '
        Me.cbveiculo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbveiculo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbveiculo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbveiculo.FormattingEnabled = True
        Me.cbveiculo.Location = New System.Drawing.Point(139, 19)
        Me.cbveiculo.Name = "cbveiculo"
        Me.cbveiculo.Size = New System.Drawing.Size(203, 24)
        Me.cbveiculo.TabIndex = 78
        Me.cbveiculo.Text = "Todos"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteCustomSource.AddRange(New String() {"Gasolina Comum", "Gasolina Aditivada", "Diesel", "GNV", "Etanol"})
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Todos", "GASOLINA COMUM", "GASOLINA ADITIVADA", "DIESEL", "GNV", "ETANOL"})
        Me.ComboBox2.Location = New System.Drawing.Point(140, 60)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(203, 24)
        Me.ComboBox2.TabIndex = 77
        Me.ComboBox2.Text = "Todos"
        '
        'ComboBox3
        '
        Me.ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(354, 18)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(203, 24)
        Me.ComboBox3.TabIndex = 76
        Me.ComboBox3.Text = "Todos"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Data Final"
        '
        'datafin2
        '
        Me.datafin2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafin2.Location = New System.Drawing.Point(7, 63)
        Me.datafin2.Name = "datafin2"
        Me.datafin2.Size = New System.Drawing.Size(106, 20)
        Me.datafin2.TabIndex = 7
        '
        'dataini2
        '
        Me.dataini2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini2.Location = New System.Drawing.Point(7, 21)
        Me.dataini2.Name = "dataini2"
        Me.dataini2.Size = New System.Drawing.Size(106, 20)
        Me.dataini2.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Data Inicial"
        '
        'grademulta
        '
        Me.grademulta.AllowUserToAddRows = False
        Me.grademulta.AllowUserToDeleteRows = False
        Me.grademulta.BackgroundColor = System.Drawing.Color.Thistle
        Me.grademulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grademulta.Location = New System.Drawing.Point(8, 87)
        Me.grademulta.Name = "grademulta"
        Me.grademulta.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grademulta.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grademulta.Size = New System.Drawing.Size(781, 266)
        Me.grademulta.TabIndex = 4
        '
        'preco
        '
        Me.preco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.preco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.preco.Location = New System.Drawing.Point(158, 204)
        Me.preco.Name = "preco"
        Me.preco.Size = New System.Drawing.Size(176, 22)
        Me.preco.TabIndex = 30
        '
        'cbposto
        '
        Me.cbposto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbposto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbposto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbposto.FormattingEnabled = True
        Me.cbposto.Location = New System.Drawing.Point(158, 135)
        Me.cbposto.Name = "cbposto"
        Me.cbposto.Size = New System.Drawing.Size(240, 24)
        Me.cbposto.TabIndex = 10
        '
        'cbveiculos
        '
        Me.cbveiculos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbveiculos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbveiculos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbveiculos.FormattingEnabled = True
        Me.cbveiculos.Location = New System.Drawing.Point(158, 67)
        Me.cbveiculos.Name = "cbveiculos"
        Me.cbveiculos.Size = New System.Drawing.Size(241, 24)
        Me.cbveiculos.TabIndex = 1
        '
        'cbcomb
        '
        Me.cbcomb.AutoCompleteCustomSource.AddRange(New String() {"Gasolina Comum", "Gasolina Aditivada", "Diesel", "GNV", "Etanol"})
        Me.cbcomb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbcomb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbcomb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcomb.FormattingEnabled = True
        Me.cbcomb.Items.AddRange(New Object() {"GASOLINA COMUM", "GASOLINA ADITIVADA", "DIESEL", "GNV", "ETANOL"})
        Me.cbcomb.Location = New System.Drawing.Point(158, 168)
        Me.cbcomb.Name = "cbcomb"
        Me.cbcomb.Size = New System.Drawing.Size(239, 24)
        Me.cbcomb.TabIndex = 20
        '
        'hodometro
        '
        Me.hodometro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.hodometro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hodometro.Location = New System.Drawing.Point(158, 237)
        Me.hodometro.Name = "hodometro"
        Me.hodometro.Size = New System.Drawing.Size(176, 22)
        Me.hodometro.TabIndex = 50
        '
        'gasto
        '
        Me.gasto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.gasto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gasto.Location = New System.Drawing.Point(158, 273)
        Me.gasto.Name = "gasto"
        Me.gasto.Size = New System.Drawing.Size(176, 22)
        Me.gasto.TabIndex = 60
        '
        'litros
        '
        Me.litros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.litros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.litros.Location = New System.Drawing.Point(158, 306)
        Me.litros.Name = "litros"
        Me.litros.Size = New System.Drawing.Size(176, 22)
        Me.litros.TabIndex = 80
        '
        'idabastecimento
        '
        Me.idabastecimento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.idabastecimento.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idabastecimento.Location = New System.Drawing.Point(524, 36)
        Me.idabastecimento.Name = "idabastecimento"
        Me.idabastecimento.Size = New System.Drawing.Size(135, 22)
        Me.idabastecimento.TabIndex = 75
        Me.idabastecimento.Visible = False
        '
        'vencimento
        '
        Me.vencimento.Location = New System.Drawing.Point(159, 101)
        Me.vencimento.Name = "vencimento"
        Me.vencimento.Size = New System.Drawing.Size(236, 20)
        Me.vencimento.TabIndex = 5
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 2)
        Me.TabControl1.MinimumSize = New System.Drawing.Size(801, 399)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(801, 415)
        Me.TabControl1.TabIndex = 92
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.fundomanutencao_fw
        Me.TabPage3.Controls.Add(Me.panelmanutencao)
        Me.TabPage3.Controls.Add(Me.idmanutencao)
        Me.TabPage3.Controls.Add(Me.manutencao)
        Me.TabPage3.Controls.Add(Me.memorando)
        Me.TabPage3.Controls.Add(Me.entrada)
        Me.TabPage3.Controls.Add(Me.saida)
        Me.TabPage3.Controls.Add(Me.veiculo)
        Me.TabPage3.Controls.Add(Me.dias)
        Me.TabPage3.Controls.Add(Me.txtgasto)
        Me.TabPage3.Controls.Add(Me.cboficina)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(793, 389)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "MANUTENÇÃO"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'panelmanutencao
        '
        Me.panelmanutencao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelmanutencao.Controls.Add(Me.Button4)
        Me.panelmanutencao.Controls.Add(Me.labelmanutencao)
        Me.panelmanutencao.Controls.Add(Me.Label17)
        Me.panelmanutencao.Controls.Add(Me.Button6)
        Me.panelmanutencao.Controls.Add(Me.Button7)
        Me.panelmanutencao.Controls.Add(Me.Label18)
        Me.panelmanutencao.Controls.Add(Me.DateTimePicker1)
        Me.panelmanutencao.Controls.Add(Me.DateTimePicker2)
        Me.panelmanutencao.Controls.Add(Me.Label19)
        Me.panelmanutencao.Controls.Add(Me.grademanutencao)
        Me.panelmanutencao.Location = New System.Drawing.Point(0, 0)
        Me.panelmanutencao.Name = "panelmanutencao"
        Me.panelmanutencao.Size = New System.Drawing.Size(791, 390)
        Me.panelmanutencao.TabIndex = 91
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Snow
        Me.Button4.Location = New System.Drawing.Point(589, 58)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(97, 23)
        Me.Button4.TabIndex = 86
        Me.Button4.Text = "IMPRIMIR"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'labelmanutencao
        '
        Me.labelmanutencao.AutoSize = True
        Me.labelmanutencao.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelmanutencao.ForeColor = System.Drawing.Color.Red
        Me.labelmanutencao.Location = New System.Drawing.Point(665, 365)
        Me.labelmanutencao.Name = "labelmanutencao"
        Me.labelmanutencao.Size = New System.Drawing.Size(0, 19)
        Me.labelmanutencao.TabIndex = 83
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(588, 361)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 22)
        Me.Label17.TabIndex = 81
        Me.Label17.Text = "Valor:"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Snow
        Me.Button6.Location = New System.Drawing.Point(703, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(82, 63)
        Me.Button6.TabIndex = 80
        Me.Button6.Text = "VOLTAR"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Snow
        Me.Button7.Location = New System.Drawing.Point(483, 58)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 23)
        Me.Button7.TabIndex = 79
        Me.Button7.Text = "PESQUISAR"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Data Final"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(12, 63)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(106, 20)
        Me.DateTimePicker1.TabIndex = 7
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(12, 21)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(106, 20)
        Me.DateTimePicker2.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(11, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Data Inicial"
        '
        'grademanutencao
        '
        Me.grademanutencao.AllowUserToAddRows = False
        Me.grademanutencao.AllowUserToDeleteRows = False
        Me.grademanutencao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grademanutencao.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.grademanutencao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grademanutencao.Location = New System.Drawing.Point(8, 87)
        Me.grademanutencao.Name = "grademanutencao"
        Me.grademanutencao.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grademanutencao.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grademanutencao.Size = New System.Drawing.Size(781, 266)
        Me.grademanutencao.TabIndex = 4
        '
        'idmanutencao
        '
        Me.idmanutencao.Location = New System.Drawing.Point(677, 7)
        Me.idmanutencao.Name = "idmanutencao"
        Me.idmanutencao.Size = New System.Drawing.Size(100, 20)
        Me.idmanutencao.TabIndex = 46
        Me.idmanutencao.Visible = False
        '
        'manutencao
        '
        Me.manutencao.AcceptsReturn = True
        Me.manutencao.AcceptsTab = True
        Me.manutencao.Location = New System.Drawing.Point(34, 277)
        Me.manutencao.Multiline = True
        Me.manutencao.Name = "manutencao"
        Me.manutencao.Size = New System.Drawing.Size(358, 68)
        Me.manutencao.TabIndex = 40
        '
        'memorando
        '
        Me.memorando.AcceptsReturn = True
        Me.memorando.AcceptsTab = True
        Me.memorando.Location = New System.Drawing.Point(419, 277)
        Me.memorando.Multiline = True
        Me.memorando.Name = "memorando"
        Me.memorando.Size = New System.Drawing.Size(358, 68)
        Me.memorando.TabIndex = 45
        '
        'entrada
        '
        Me.entrada.Location = New System.Drawing.Point(157, 54)
        Me.entrada.Name = "entrada"
        Me.entrada.Size = New System.Drawing.Size(238, 20)
        Me.entrada.TabIndex = 1
        '
        'saida
        '
        Me.saida.Location = New System.Drawing.Point(157, 87)
        Me.saida.Name = "saida"
        Me.saida.Size = New System.Drawing.Size(238, 20)
        Me.saida.TabIndex = 10
        '
        'veiculo
        '
        Me.veiculo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.veiculo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.veiculo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.veiculo.FormattingEnabled = True
        Me.veiculo.Location = New System.Drawing.Point(154, 219)
        Me.veiculo.Name = "veiculo"
        Me.veiculo.Size = New System.Drawing.Size(241, 24)
        Me.veiculo.TabIndex = 35
        Me.veiculo.Text = "Selecione"
        '
        'dias
        '
        Me.dias.Location = New System.Drawing.Point(157, 122)
        Me.dias.Name = "dias"
        Me.dias.Size = New System.Drawing.Size(100, 20)
        Me.dias.TabIndex = 15
        '
        'txtgasto
        '
        Me.txtgasto.Location = New System.Drawing.Point(155, 190)
        Me.txtgasto.Name = "txtgasto"
        Me.txtgasto.Size = New System.Drawing.Size(100, 20)
        Me.txtgasto.TabIndex = 30
        '
        'cboficina
        '
        Me.cboficina.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboficina.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboficina.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboficina.FormattingEnabled = True
        Me.cboficina.Location = New System.Drawing.Point(155, 152)
        Me.cboficina.Name = "cboficina"
        Me.cboficina.Size = New System.Drawing.Size(240, 24)
        Me.cboficina.TabIndex = 20
        Me.cboficina.Text = "Selecione"
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.fundocombustivel_fw
        Me.TabPage1.Controls.Add(Me.panelcombustivel)
        Me.TabPage1.Controls.Add(Me.litrosz)
        Me.TabPage1.Controls.Add(Me.gastoz)
        Me.TabPage1.Controls.Add(Me.hodometroz)
        Me.TabPage1.Controls.Add(Me.precoz)
        Me.TabPage1.Controls.Add(Me.cbcombz)
        Me.TabPage1.Controls.Add(Me.cbpostoz)
        Me.TabPage1.Controls.Add(Me.cbveiculosz)
        Me.TabPage1.Controls.Add(Me.vencimentoz)
        Me.TabPage1.Controls.Add(Me.idabastecimentoz)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(793, 389)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "DESPESA COMBUSTÍVEL"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'panelcombustivel
        '
        Me.panelcombustivel.BackColor = System.Drawing.Color.Snow
        Me.panelcombustivel.Controls.Add(Me.Label5)
        Me.panelcombustivel.Controls.Add(Me.ComboBox1)
        Me.panelcombustivel.Controls.Add(Me.Label3)
        Me.panelcombustivel.Controls.Add(Me.Label2)
        Me.panelcombustivel.Controls.Add(Me.Label1)
        Me.panelcombustivel.Controls.Add(Me.Button3)
        Me.panelcombustivel.Controls.Add(Me.txtlitros)
        Me.panelcombustivel.Controls.Add(Me.txtvalor)
        Me.panelcombustivel.Controls.Add(Me.Label12)
        Me.panelcombustivel.Controls.Add(Me.Label11)
        Me.panelcombustivel.Controls.Add(Me.Button2)
        Me.panelcombustivel.Controls.Add(Me.Button1)
        Me.panelcombustivel.Controls.Add(Me.cbpos)
        Me.panelcombustivel.Controls.Add(Me.cbtp)
        Me.panelcombustivel.Controls.Add(Me.cbvei)
        Me.panelcombustivel.Controls.Add(Me.Label10)
        Me.panelcombustivel.Controls.Add(Me.datafim)
        Me.panelcombustivel.Controls.Add(Me.dataini)
        Me.panelcombustivel.Controls.Add(Me.gradecombustivel)
        Me.panelcombustivel.Controls.Add(Me.Label9)
        Me.panelcombustivel.Location = New System.Drawing.Point(1, 0)
        Me.panelcombustivel.Name = "panelcombustivel"
        Me.panelcombustivel.Size = New System.Drawing.Size(791, 390)
        Me.panelcombustivel.TabIndex = 76
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(104, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 13)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "TIPO DE COMBUSTÍVEL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(106, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "POSTO"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(317, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "VEÍCULO"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Snow
        Me.Button3.Location = New System.Drawing.Point(440, 60)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(97, 23)
        Me.Button3.TabIndex = 86
        Me.Button3.Text = "IMPRIMIR"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'txtlitros
        '
        Me.txtlitros.AutoSize = True
        Me.txtlitros.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlitros.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtlitros.Location = New System.Drawing.Point(675, 365)
        Me.txtlitros.Name = "txtlitros"
        Me.txtlitros.Size = New System.Drawing.Size(0, 19)
        Me.txtlitros.TabIndex = 85
        '
        'txtvalor
        '
        Me.txtvalor.AutoSize = True
        Me.txtvalor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.ForeColor = System.Drawing.Color.Red
        Me.txtvalor.Location = New System.Drawing.Point(477, 365)
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(0, 19)
        Me.txtvalor.TabIndex = 83
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label12.Location = New System.Drawing.Point(593, 360)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 22)
        Me.Label12.TabIndex = 82
        Me.Label12.Text = "Litros:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(400, 361)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 22)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "Valor:"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Snow
        Me.Button2.Location = New System.Drawing.Point(703, 60)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 24)
        Me.Button2.TabIndex = 80
        Me.Button2.Text = "VOLTAR"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Snow
        Me.Button1.Location = New System.Drawing.Point(334, 60)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "PESQUISAR"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cbpos
        '
        Me.cbpos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbpos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbpos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpos.FormattingEnabled = True
        Me.cbpos.Location = New System.Drawing.Point(108, 19)
        Me.cbpos.Name = "cbpos"
        Me.cbpos.Size = New System.Drawing.Size(203, 24)
        Me.cbpos.TabIndex = 78
        Me.cbpos.Text = "Todos"
        '
        'cbtp
        '
        Me.cbtp.AutoCompleteCustomSource.AddRange(New String() {"Gasolina Comum", "Gasolina Aditivada", "Diesel", "GNV", "Etanol"})
        Me.cbtp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbtp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbtp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtp.FormattingEnabled = True
        Me.cbtp.Items.AddRange(New Object() {"Todos", "GASOLINA COMUM", "GASOLINA ADITIVADA", "DIESEL", "GNV", "ETANOL", "BIODIESEL"})
        Me.cbtp.Location = New System.Drawing.Point(109, 60)
        Me.cbtp.Name = "cbtp"
        Me.cbtp.Size = New System.Drawing.Size(203, 24)
        Me.cbtp.TabIndex = 77
        Me.cbtp.Text = "Todos"
        '
        'cbvei
        '
        Me.cbvei.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbvei.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbvei.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbvei.FormattingEnabled = True
        Me.cbvei.Location = New System.Drawing.Point(318, 18)
        Me.cbvei.Name = "cbvei"
        Me.cbvei.Size = New System.Drawing.Size(203, 24)
        Me.cbvei.TabIndex = 76
        Me.cbvei.Text = "Todos"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "FATA FINAL"
        '
        'datafim
        '
        Me.datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafim.Location = New System.Drawing.Point(7, 63)
        Me.datafim.Name = "datafim"
        Me.datafim.Size = New System.Drawing.Size(95, 20)
        Me.datafim.TabIndex = 7
        '
        'dataini
        '
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(7, 21)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(95, 20)
        Me.dataini.TabIndex = 5
        '
        'gradecombustivel
        '
        Me.gradecombustivel.AllowUserToAddRows = False
        Me.gradecombustivel.AllowUserToDeleteRows = False
        Me.gradecombustivel.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.gradecombustivel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradecombustivel.Location = New System.Drawing.Point(7, 87)
        Me.gradecombustivel.Name = "gradecombustivel"
        Me.gradecombustivel.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradecombustivel.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.gradecombustivel.Size = New System.Drawing.Size(781, 266)
        Me.gradecombustivel.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "DATA INICIAL"
        '
        'litrosz
        '
        Me.litrosz.Location = New System.Drawing.Point(163, 310)
        Me.litrosz.Name = "litrosz"
        Me.litrosz.Size = New System.Drawing.Size(133, 20)
        Me.litrosz.TabIndex = 94
        '
        'gastoz
        '
        Me.gastoz.Location = New System.Drawing.Point(163, 277)
        Me.gastoz.Name = "gastoz"
        Me.gastoz.Size = New System.Drawing.Size(133, 20)
        Me.gastoz.TabIndex = 93
        '
        'hodometroz
        '
        Me.hodometroz.Location = New System.Drawing.Point(161, 241)
        Me.hodometroz.Name = "hodometroz"
        Me.hodometroz.Size = New System.Drawing.Size(133, 20)
        Me.hodometroz.TabIndex = 92
        '
        'precoz
        '
        Me.precoz.Location = New System.Drawing.Point(161, 206)
        Me.precoz.Name = "precoz"
        Me.precoz.Size = New System.Drawing.Size(133, 20)
        Me.precoz.TabIndex = 91
        '
        'cbcombz
        '
        Me.cbcombz.AutoCompleteCustomSource.AddRange(New String() {"Gasolina Comum", "Gasolina Aditivada", "Diesel", "GNV", "Etanol"})
        Me.cbcombz.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbcombz.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbcombz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcombz.FormattingEnabled = True
        Me.cbcombz.Items.AddRange(New Object() {"Todos", "GASOLINA COMUM", "GASOLINA ADITIVADA", "DIESEL", "GNV", "ETANOL"})
        Me.cbcombz.Location = New System.Drawing.Point(158, 170)
        Me.cbcombz.Name = "cbcombz"
        Me.cbcombz.Size = New System.Drawing.Size(241, 24)
        Me.cbcombz.TabIndex = 90
        Me.cbcombz.Text = "Todos"
        '
        'cbpostoz
        '
        Me.cbpostoz.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbpostoz.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbpostoz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpostoz.FormattingEnabled = True
        Me.cbpostoz.Location = New System.Drawing.Point(158, 137)
        Me.cbpostoz.Name = "cbpostoz"
        Me.cbpostoz.Size = New System.Drawing.Size(241, 24)
        Me.cbpostoz.TabIndex = 90
        Me.cbpostoz.Text = "Todos"
        '
        'cbveiculosz
        '
        Me.cbveiculosz.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbveiculosz.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbveiculosz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbveiculosz.FormattingEnabled = True
        Me.cbveiculosz.Location = New System.Drawing.Point(158, 70)
        Me.cbveiculosz.Name = "cbveiculosz"
        Me.cbveiculosz.Size = New System.Drawing.Size(241, 24)
        Me.cbveiculosz.TabIndex = 90
        Me.cbveiculosz.Text = "Todos"
        '
        'vencimentoz
        '
        Me.vencimentoz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.vencimentoz.Location = New System.Drawing.Point(158, 105)
        Me.vencimentoz.Name = "vencimentoz"
        Me.vencimentoz.Size = New System.Drawing.Size(241, 20)
        Me.vencimentoz.TabIndex = 90
        '
        'idabastecimentoz
        '
        Me.idabastecimentoz.Location = New System.Drawing.Point(676, 17)
        Me.idabastecimentoz.Name = "idabastecimentoz"
        Me.idabastecimentoz.Size = New System.Drawing.Size(100, 20)
        Me.idabastecimentoz.TabIndex = 0
        Me.idabastecimentoz.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.fundomulta_fw
        Me.TabPage2.Controls.Add(Me.panelmulta)
        Me.TabPage2.Controls.Add(Me.horario)
        Me.TabPage2.Controls.Add(Me.cbveiculo2)
        Me.TabPage2.Controls.Add(Me.datapagamento)
        Me.TabPage2.Controls.Add(Me.natureza)
        Me.TabPage2.Controls.Add(Me.multavencimento)
        Me.TabPage2.Controls.Add(Me.multagasto)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.TabPage2.Controls.Add(Me.multaplaca)
        Me.TabPage2.Controls.Add(Me.infracao)
        Me.TabPage2.Controls.Add(Me.datamulta)
        Me.TabPage2.Controls.Add(Me.local)
        Me.TabPage2.Controls.Add(Me.cbcondutor)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(793, 389)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "MULTAS DE TRANSITO"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'horario
        '
        Me.horario.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horario.Location = New System.Drawing.Point(339, 88)
        Me.horario.Mask = "00:00"
        Me.horario.Name = "horario"
        Me.horario.Size = New System.Drawing.Size(48, 26)
        Me.horario.TabIndex = 30
        Me.horario.ValidatingType = GetType(Date)
        '
        'cbveiculo2
        '
        Me.cbveiculo2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbveiculo2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbveiculo2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbveiculo2.FormattingEnabled = True
        Me.cbveiculo2.Location = New System.Drawing.Point(104, 54)
        Me.cbveiculo2.Name = "cbveiculo2"
        Me.cbveiculo2.Size = New System.Drawing.Size(285, 24)
        Me.cbveiculo2.TabIndex = 10
        Me.cbveiculo2.Text = "Selecione"
        '
        'datapagamento
        '
        Me.datapagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datapagamento.Location = New System.Drawing.Point(278, 259)
        Me.datapagamento.Name = "datapagamento"
        Me.datapagamento.Size = New System.Drawing.Size(110, 20)
        Me.datapagamento.TabIndex = 100
        '
        'natureza
        '
        Me.natureza.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.natureza.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.natureza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.natureza.FormattingEnabled = True
        Me.natureza.Items.AddRange(New Object() {"LEVE", "MEDIA", "GRAVE", "GRAVISSIMA"})
        Me.natureza.Location = New System.Drawing.Point(104, 156)
        Me.natureza.Name = "natureza"
        Me.natureza.Size = New System.Drawing.Size(283, 24)
        Me.natureza.TabIndex = 60
        Me.natureza.Text = "Selecione"
        '
        'multavencimento
        '
        Me.multavencimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.multavencimento.Location = New System.Drawing.Point(104, 259)
        Me.multavencimento.Name = "multavencimento"
        Me.multavencimento.Size = New System.Drawing.Size(92, 20)
        Me.multavencimento.TabIndex = 95
        '
        'multagasto
        '
        Me.multagasto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.multagasto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multagasto.Location = New System.Drawing.Point(103, 294)
        Me.multagasto.Name = "multagasto"
        Me.multagasto.Size = New System.Drawing.Size(176, 22)
        Me.multagasto.TabIndex = 200
        '
        'TextBox7
        '
        Me.TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(408, 10)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(93, 22)
        Me.TextBox7.TabIndex = 81
        Me.TextBox7.TabStop = False
        Me.TextBox7.Visible = False
        '
        'multaplaca
        '
        Me.multaplaca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.multaplaca.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multaplaca.Location = New System.Drawing.Point(103, 330)
        Me.multaplaca.Name = "multaplaca"
        Me.multaplaca.Size = New System.Drawing.Size(176, 22)
        Me.multaplaca.TabIndex = 300
        '
        'infracao
        '
        Me.infracao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.infracao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.infracao.Location = New System.Drawing.Point(104, 191)
        Me.infracao.Name = "infracao"
        Me.infracao.Size = New System.Drawing.Size(285, 22)
        Me.infracao.TabIndex = 80
        '
        'datamulta
        '
        Me.datamulta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datamulta.Location = New System.Drawing.Point(103, 90)
        Me.datamulta.Name = "datamulta"
        Me.datamulta.Size = New System.Drawing.Size(93, 20)
        Me.datamulta.TabIndex = 20
        '
        'local
        '
        Me.local.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.local.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.local.Location = New System.Drawing.Point(104, 123)
        Me.local.Name = "local"
        Me.local.Size = New System.Drawing.Size(285, 22)
        Me.local.TabIndex = 40
        '
        'cbcondutor
        '
        Me.cbcondutor.AutoCompleteCustomSource.AddRange(New String() {"Gasolina Comum", "Gasolina Aditivada", "Diesel", "GNV", "Etanol"})
        Me.cbcondutor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbcondutor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbcondutor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcondutor.FormattingEnabled = True
        Me.cbcondutor.Location = New System.Drawing.Point(104, 225)
        Me.cbcondutor.Name = "cbcondutor"
        Me.cbcondutor.Size = New System.Drawing.Size(283, 24)
        Me.cbcondutor.TabIndex = 90
        Me.cbcondutor.Text = "Selecione"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(525, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "CENTRO DE CUSTO"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(526, 17)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(257, 24)
        Me.ComboBox1.TabIndex = 90
        Me.ComboBox1.Text = "Todos"
        '
        'abastece
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 445)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(815, 484)
        Me.Name = "abastece"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONTROLE DE FROTA DE VEÍCULOS"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.panelmulta.ResumeLayout(False)
        Me.panelmulta.PerformLayout()
        CType(Me.grademulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.panelmanutencao.ResumeLayout(False)
        Me.panelmanutencao.PerformLayout()
        CType(Me.grademanutencao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.panelcombustivel.ResumeLayout(False)
        Me.panelcombustivel.PerformLayout()
        CType(Me.gradecombustivel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
