Partial Class movimentofidelidade
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.relatorioagenda = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.geral = New System.Windows.Forms.RadioButton()
        Me.profissional = New System.Windows.Forms.RadioButton()
        Me.servico = New System.Windows.Forms.RadioButton()
        Me.Cliente = New System.Windows.Forms.RadioButton()
        Me.produtos = New System.Windows.Forms.RadioButton()
        Me.rbtipoentrada = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.rbcidade = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.piccliente = New System.Windows.Forms.PictureBox()
        Me.txtcli = New System.Windows.Forms.TextBox()
        Me.picprofissional = New System.Windows.Forms.PictureBox()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.picservico = New System.Windows.Forms.PictureBox()
        Me.cboprod = New System.Windows.Forms.ComboBox()
        Me.picprodutos = New System.Windows.Forms.PictureBox()
        Me.comboprodutos = New System.Windows.Forms.ComboBox()
        Me.pictipo = New System.Windows.Forms.PictureBox()
        Me.cbtipoentrada = New System.Windows.Forms.ComboBox()
        Me.picaditivo = New System.Windows.Forms.PictureBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.piccidade = New System.Windows.Forms.PictureBox()
        Me.combocidade = New System.Windows.Forms.ComboBox()
        Me.picoperadora = New System.Windows.Forms.PictureBox()
        Me.cboperadora = New System.Windows.Forms.ComboBox()
        Me.picempresa = New System.Windows.Forms.PictureBox()
        Me.cbempresa = New System.Windows.Forms.ComboBox()
        Me.janela = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cpro = New System.Windows.Forms.CheckBox()
        Me.combopro = New System.Windows.Forms.ComboBox()
        Me.copera = New System.Windows.Forms.CheckBox()
        Me.comboopera = New System.Windows.Forms.ComboBox()
        Me.cempresa = New System.Windows.Forms.CheckBox()
        Me.comboempresa = New System.Windows.Forms.ComboBox()
        Me.ccidade = New System.Windows.Forms.CheckBox()
        Me.comboservico = New System.Windows.Forms.ComboBox()
        Me.picfoto = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grademovimento = New System.Windows.Forms.DataGridView()
        Me.txttotal = New System.Windows.Forms.Label()
        Me.vis1 = New System.Windows.Forms.Label()
        Me.vis11 = New System.Windows.Forms.Label()
        Me.vis2 = New System.Windows.Forms.Label()
        Me.vis22 = New System.Windows.Forms.Label()
        Me.total = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.piccliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picprofissional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picservico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picprodutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picaditivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picoperadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picempresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picfoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'datainicial
        '
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(12, 12)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(100, 20)
        Me.datainicial.TabIndex = 0
        '
        'datafinal
        '
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(120, 12)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(100, 20)
        Me.datafinal.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Text = "PESQUISAR"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Location = New System.Drawing.Point(232, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 28)
        Me.Button1.TabIndex = 2
        '
        'Button5
        '
        Me.Button5.Text = "FILTRO COMBINADO"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Location = New System.Drawing.Point(348, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(130, 28)
        Me.Button5.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.Text = "GRÁFICOS"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Location = New System.Drawing.Point(484, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 28)
        Me.Button2.TabIndex = 4
        '
        'Button3
        '
        Me.Button3.Text = "RELATÓRIOS"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Location = New System.Drawing.Point(600, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 28)
        Me.Button3.TabIndex = 5
        '
        'relatorioagenda
        '
        Me.relatorioagenda.Text = "RELATÓRIO"
        Me.relatorioagenda.UseVisualStyleBackColor = True
        Me.relatorioagenda.Visible = False
        Me.relatorioagenda.Location = New System.Drawing.Point(716, 8)
        Me.relatorioagenda.Name = "relatorioagenda"
        Me.relatorioagenda.Size = New System.Drawing.Size(90, 28)
        Me.relatorioagenda.TabIndex = 6
        '
        'Button4
        '
        Me.Button4.Text = "GRÁFICO"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        Me.Button4.Location = New System.Drawing.Point(812, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 28)
        Me.Button4.TabIndex = 7
        '
        'geral
        '
        Me.geral.Text = "GERAL"
        Me.geral.AutoSize = True
        Me.geral.UseVisualStyleBackColor = True
        Me.geral.Location = New System.Drawing.Point(12, 44)
        Me.geral.Name = "geral"
        Me.geral.Size = New System.Drawing.Size(70, 17)
        Me.geral.TabIndex = 8
        '
        'profissional
        '
        Me.profissional.Text = "PROFISSIONAL"
        Me.profissional.AutoSize = True
        Me.profissional.UseVisualStyleBackColor = True
        Me.profissional.Location = New System.Drawing.Point(88, 44)
        Me.profissional.Name = "profissional"
        Me.profissional.Size = New System.Drawing.Size(100, 17)
        Me.profissional.TabIndex = 9
        '
        'servico
        '
        Me.servico.Text = "SERVIÇO"
        Me.servico.AutoSize = True
        Me.servico.UseVisualStyleBackColor = True
        Me.servico.Location = New System.Drawing.Point(194, 44)
        Me.servico.Name = "servico"
        Me.servico.Size = New System.Drawing.Size(80, 17)
        Me.servico.TabIndex = 10
        '
        'Cliente
        '
        Me.Cliente.Text = "CLIENTE"
        Me.Cliente.AutoSize = True
        Me.Cliente.UseVisualStyleBackColor = True
        Me.Cliente.Location = New System.Drawing.Point(280, 44)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(80, 17)
        Me.Cliente.TabIndex = 11
        '
        'produtos
        '
        Me.produtos.Text = "PRODUTOS"
        Me.produtos.AutoSize = True
        Me.produtos.UseVisualStyleBackColor = True
        Me.produtos.Location = New System.Drawing.Point(366, 44)
        Me.produtos.Name = "produtos"
        Me.produtos.Size = New System.Drawing.Size(90, 17)
        Me.produtos.TabIndex = 12
        '
        'rbtipoentrada
        '
        Me.rbtipoentrada.Text = "TIPO ENTRADA"
        Me.rbtipoentrada.AutoSize = True
        Me.rbtipoentrada.UseVisualStyleBackColor = True
        Me.rbtipoentrada.Location = New System.Drawing.Point(462, 44)
        Me.rbtipoentrada.Name = "rbtipoentrada"
        Me.rbtipoentrada.Size = New System.Drawing.Size(110, 17)
        Me.rbtipoentrada.TabIndex = 13
        '
        'RadioButton1
        '
        Me.RadioButton1.Text = "ADITIVO"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Location = New System.Drawing.Point(578, 44)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton1.TabIndex = 14
        '
        'rbcidade
        '
        Me.rbcidade.Text = "CIDADE"
        Me.rbcidade.AutoSize = True
        Me.rbcidade.UseVisualStyleBackColor = True
        Me.rbcidade.Location = New System.Drawing.Point(664, 44)
        Me.rbcidade.Name = "rbcidade"
        Me.rbcidade.Size = New System.Drawing.Size(80, 17)
        Me.rbcidade.TabIndex = 15
        '
        'RadioButton2
        '
        Me.RadioButton2.Text = "OPERADORA"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Location = New System.Drawing.Point(750, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(100, 17)
        Me.RadioButton2.TabIndex = 16
        '
        'RadioButton3
        '
        Me.RadioButton3.Text = "EMPRESA"
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton3.Location = New System.Drawing.Point(856, 44)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 17
        '
        'piccliente
        '
        Me.piccliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.piccliente.TabStop = False
        Me.piccliente.Visible = False
        Me.piccliente.Location = New System.Drawing.Point(12, 72)
        Me.piccliente.Name = "piccliente"
        Me.piccliente.Size = New System.Drawing.Size(24, 24)
        Me.piccliente.TabIndex = 18
        '
        'txtcli
        '
        Me.txtcli.Visible = False
        Me.txtcli.Location = New System.Drawing.Point(42, 74)
        Me.txtcli.Name = "txtcli"
        Me.txtcli.Size = New System.Drawing.Size(300, 21)
        Me.txtcli.TabIndex = 19
        '
        'picprofissional
        '
        Me.picprofissional.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picprofissional.TabStop = False
        Me.picprofissional.Visible = False
        Me.picprofissional.Location = New System.Drawing.Point(12, 72)
        Me.picprofissional.Name = "picprofissional"
        Me.picprofissional.Size = New System.Drawing.Size(24, 24)
        Me.picprofissional.TabIndex = 20
        '
        'cbopro
        '
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Visible = False
        Me.cbopro.Location = New System.Drawing.Point(42, 74)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(300, 21)
        Me.cbopro.TabIndex = 21
        '
        'picservico
        '
        Me.picservico.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picservico.TabStop = False
        Me.picservico.Visible = False
        Me.picservico.Location = New System.Drawing.Point(12, 72)
        Me.picservico.Name = "picservico"
        Me.picservico.Size = New System.Drawing.Size(24, 24)
        Me.picservico.TabIndex = 22
        '
        'cboprod
        '
        Me.cboprod.FormattingEnabled = True
        Me.cboprod.Visible = False
        Me.cboprod.Location = New System.Drawing.Point(42, 74)
        Me.cboprod.Name = "cboprod"
        Me.cboprod.Size = New System.Drawing.Size(300, 21)
        Me.cboprod.TabIndex = 23
        '
        'picprodutos
        '
        Me.picprodutos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picprodutos.TabStop = False
        Me.picprodutos.Visible = False
        Me.picprodutos.Location = New System.Drawing.Point(12, 72)
        Me.picprodutos.Name = "picprodutos"
        Me.picprodutos.Size = New System.Drawing.Size(24, 24)
        Me.picprodutos.TabIndex = 24
        '
        'comboprodutos
        '
        Me.comboprodutos.FormattingEnabled = True
        Me.comboprodutos.Visible = False
        Me.comboprodutos.Location = New System.Drawing.Point(42, 74)
        Me.comboprodutos.Name = "comboprodutos"
        Me.comboprodutos.Size = New System.Drawing.Size(300, 21)
        Me.comboprodutos.TabIndex = 25
        '
        'pictipo
        '
        Me.pictipo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictipo.TabStop = False
        Me.pictipo.Visible = False
        Me.pictipo.Location = New System.Drawing.Point(12, 72)
        Me.pictipo.Name = "pictipo"
        Me.pictipo.Size = New System.Drawing.Size(24, 24)
        Me.pictipo.TabIndex = 26
        '
        'cbtipoentrada
        '
        Me.cbtipoentrada.FormattingEnabled = True
        Me.cbtipoentrada.Visible = False
        Me.cbtipoentrada.Items.AddRange(New Object() {"SESSÃO", "FIDELIDADE", "GIFT CARD", "CORTESIA"})
        Me.cbtipoentrada.Location = New System.Drawing.Point(42, 74)
        Me.cbtipoentrada.Name = "cbtipoentrada"
        Me.cbtipoentrada.Size = New System.Drawing.Size(300, 21)
        Me.cbtipoentrada.TabIndex = 27
        '
        'picaditivo
        '
        Me.picaditivo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picaditivo.TabStop = False
        Me.picaditivo.Visible = False
        Me.picaditivo.Location = New System.Drawing.Point(12, 72)
        Me.picaditivo.Name = "picaditivo"
        Me.picaditivo.Size = New System.Drawing.Size(24, 24)
        Me.picaditivo.TabIndex = 28
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Visible = False
        Me.ComboBox1.Location = New System.Drawing.Point(42, 74)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox1.TabIndex = 29
        '
        'piccidade
        '
        Me.piccidade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.piccidade.TabStop = False
        Me.piccidade.Visible = False
        Me.piccidade.Location = New System.Drawing.Point(12, 72)
        Me.piccidade.Name = "piccidade"
        Me.piccidade.Size = New System.Drawing.Size(24, 24)
        Me.piccidade.TabIndex = 30
        '
        'combocidade
        '
        Me.combocidade.FormattingEnabled = True
        Me.combocidade.Visible = False
        Me.combocidade.Location = New System.Drawing.Point(42, 74)
        Me.combocidade.Name = "combocidade"
        Me.combocidade.Size = New System.Drawing.Size(300, 21)
        Me.combocidade.TabIndex = 31
        '
        'picoperadora
        '
        Me.picoperadora.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picoperadora.TabStop = False
        Me.picoperadora.Visible = False
        Me.picoperadora.Location = New System.Drawing.Point(12, 72)
        Me.picoperadora.Name = "picoperadora"
        Me.picoperadora.Size = New System.Drawing.Size(24, 24)
        Me.picoperadora.TabIndex = 32
        '
        'cboperadora
        '
        Me.cboperadora.FormattingEnabled = True
        Me.cboperadora.Visible = False
        Me.cboperadora.Location = New System.Drawing.Point(42, 74)
        Me.cboperadora.Name = "cboperadora"
        Me.cboperadora.Size = New System.Drawing.Size(300, 21)
        Me.cboperadora.TabIndex = 33
        '
        'picempresa
        '
        Me.picempresa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picempresa.TabStop = False
        Me.picempresa.Visible = False
        Me.picempresa.Location = New System.Drawing.Point(12, 72)
        Me.picempresa.Name = "picempresa"
        Me.picempresa.Size = New System.Drawing.Size(24, 24)
        Me.picempresa.TabIndex = 34
        '
        'cbempresa
        '
        Me.cbempresa.FormattingEnabled = True
        Me.cbempresa.Visible = False
        Me.cbempresa.Location = New System.Drawing.Point(42, 74)
        Me.cbempresa.Name = "cbempresa"
        Me.cbempresa.Size = New System.Drawing.Size(300, 21)
        Me.cbempresa.TabIndex = 35
        '
        'janela
        '
        Me.janela.Text = ""
        Me.janela.ForeColor = System.Drawing.Color.Red
        Me.janela.Visible = False
        Me.janela.Location = New System.Drawing.Point(360, 72)
        Me.janela.Name = "janela"
        Me.janela.Size = New System.Drawing.Size(700, 34)
        Me.janela.TabIndex = 36
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cpro)
        Me.Panel1.Controls.Add(Me.combopro)
        Me.Panel1.Controls.Add(Me.copera)
        Me.Panel1.Controls.Add(Me.comboopera)
        Me.Panel1.Controls.Add(Me.cempresa)
        Me.Panel1.Controls.Add(Me.comboempresa)
        Me.Panel1.Controls.Add(Me.ccidade)
        Me.Panel1.Controls.Add(Me.comboservico)
        Me.Panel1.Controls.Add(Me.picfoto)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Visible = False
        Me.Panel1.Location = New System.Drawing.Point(12, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 130)
        Me.Panel1.TabIndex = 37
        '
        'cpro
        '
        Me.cpro.Text = "PROFISSIONAL"
        Me.cpro.AutoSize = True
        Me.cpro.UseVisualStyleBackColor = True
        Me.cpro.Location = New System.Drawing.Point(10, 10)
        Me.cpro.Name = "cpro"
        Me.cpro.Size = New System.Drawing.Size(110, 17)
        Me.cpro.TabIndex = 38
        '
        'combopro
        '
        Me.combopro.FormattingEnabled = True
        Me.combopro.Location = New System.Drawing.Point(130, 8)
        Me.combopro.Name = "combopro"
        Me.combopro.Size = New System.Drawing.Size(250, 21)
        Me.combopro.TabIndex = 39
        '
        'copera
        '
        Me.copera.Text = "OPERADORA"
        Me.copera.AutoSize = True
        Me.copera.UseVisualStyleBackColor = True
        Me.copera.Location = New System.Drawing.Point(10, 38)
        Me.copera.Name = "copera"
        Me.copera.Size = New System.Drawing.Size(110, 17)
        Me.copera.TabIndex = 40
        '
        'comboopera
        '
        Me.comboopera.FormattingEnabled = True
        Me.comboopera.Location = New System.Drawing.Point(130, 36)
        Me.comboopera.Name = "comboopera"
        Me.comboopera.Size = New System.Drawing.Size(250, 21)
        Me.comboopera.TabIndex = 41
        '
        'cempresa
        '
        Me.cempresa.Text = "EMPRESA"
        Me.cempresa.AutoSize = True
        Me.cempresa.UseVisualStyleBackColor = True
        Me.cempresa.Location = New System.Drawing.Point(10, 66)
        Me.cempresa.Name = "cempresa"
        Me.cempresa.Size = New System.Drawing.Size(110, 17)
        Me.cempresa.TabIndex = 42
        '
        'comboempresa
        '
        Me.comboempresa.FormattingEnabled = True
        Me.comboempresa.Location = New System.Drawing.Point(130, 64)
        Me.comboempresa.Name = "comboempresa"
        Me.comboempresa.Size = New System.Drawing.Size(250, 21)
        Me.comboempresa.TabIndex = 43
        '
        'ccidade
        '
        Me.ccidade.Text = "SERVIÇO"
        Me.ccidade.AutoSize = True
        Me.ccidade.UseVisualStyleBackColor = True
        Me.ccidade.Location = New System.Drawing.Point(10, 94)
        Me.ccidade.Name = "ccidade"
        Me.ccidade.Size = New System.Drawing.Size(110, 17)
        Me.ccidade.TabIndex = 44
        '
        'comboservico
        '
        Me.comboservico.FormattingEnabled = True
        Me.comboservico.Location = New System.Drawing.Point(130, 92)
        Me.comboservico.Name = "comboservico"
        Me.comboservico.Size = New System.Drawing.Size(250, 21)
        Me.comboservico.TabIndex = 45
        '
        'picfoto
        '
        Me.picfoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picfoto.TabStop = False
        Me.picfoto.Visible = False
        Me.picfoto.Location = New System.Drawing.Point(400, 8)
        Me.picfoto.Name = "picfoto"
        Me.picfoto.Size = New System.Drawing.Size(100, 100)
        Me.picfoto.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.Text = "X"
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(670, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 17)
        Me.Label1.TabIndex = 47
        '
        'grademovimento
        '
        Me.grademovimento.AllowUserToAddRows = False
        Me.grademovimento.AllowUserToDeleteRows = False
        Me.grademovimento.ReadOnly = True
        Me.grademovimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grademovimento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grademovimento.Location = New System.Drawing.Point(12, 236)
        Me.grademovimento.Name = "grademovimento"
        Me.grademovimento.Size = New System.Drawing.Size(1060, 330)
        Me.grademovimento.TabIndex = 48
        '
        'txttotal
        '
        Me.txttotal.Text = "0 encontrado(s)"
        Me.txttotal.AutoSize = True
        Me.txttotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txttotal.Location = New System.Drawing.Point(12, 576)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(200, 17)
        Me.txttotal.TabIndex = 49
        '
        'vis1
        '
        Me.vis1.Text = "FATURAMENTO:"
        Me.vis1.AutoSize = True
        Me.vis1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.vis1.Location = New System.Drawing.Point(300, 576)
        Me.vis1.Name = "vis1"
        Me.vis1.Size = New System.Drawing.Size(100, 17)
        Me.vis1.TabIndex = 50
        '
        'vis11
        '
        Me.vis11.Text = "R$ 0,00"
        Me.vis11.AutoSize = True
        Me.vis11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.vis11.Location = New System.Drawing.Point(410, 576)
        Me.vis11.Name = "vis11"
        Me.vis11.Size = New System.Drawing.Size(100, 17)
        Me.vis11.TabIndex = 51
        '
        'vis2
        '
        Me.vis2.Text = "COMISSÕES:"
        Me.vis2.AutoSize = True
        Me.vis2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.vis2.Location = New System.Drawing.Point(530, 576)
        Me.vis2.Name = "vis2"
        Me.vis2.Size = New System.Drawing.Size(100, 17)
        Me.vis2.TabIndex = 52
        '
        'vis22
        '
        Me.vis22.Text = "R$ 0,00"
        Me.vis22.AutoSize = True
        Me.vis22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.vis22.Location = New System.Drawing.Point(640, 576)
        Me.vis22.Name = "vis22"
        Me.vis22.Size = New System.Drawing.Size(100, 17)
        Me.vis22.TabIndex = 53
        '
        'total
        '
        Me.total.Text = "R$ 0,00"
        Me.total.AutoSize = True
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.total.Location = New System.Drawing.Point(800, 572)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(200, 24)
        Me.total.TabIndex = 54
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'movimentofidelidade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 601)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.vis22)
        Me.Controls.Add(Me.vis2)
        Me.Controls.Add(Me.vis11)
        Me.Controls.Add(Me.vis1)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.grademovimento)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.janela)
        Me.Controls.Add(Me.cbempresa)
        Me.Controls.Add(Me.picempresa)
        Me.Controls.Add(Me.cboperadora)
        Me.Controls.Add(Me.picoperadora)
        Me.Controls.Add(Me.combocidade)
        Me.Controls.Add(Me.piccidade)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.picaditivo)
        Me.Controls.Add(Me.cbtipoentrada)
        Me.Controls.Add(Me.pictipo)
        Me.Controls.Add(Me.comboprodutos)
        Me.Controls.Add(Me.picprodutos)
        Me.Controls.Add(Me.cboprod)
        Me.Controls.Add(Me.picservico)
        Me.Controls.Add(Me.cbopro)
        Me.Controls.Add(Me.picprofissional)
        Me.Controls.Add(Me.txtcli)
        Me.Controls.Add(Me.piccliente)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.rbcidade)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.rbtipoentrada)
        Me.Controls.Add(Me.produtos)
        Me.Controls.Add(Me.Cliente)
        Me.Controls.Add(Me.servico)
        Me.Controls.Add(Me.profissional)
        Me.Controls.Add(Me.geral)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.relatorioagenda)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.datainicial)
        Me.Name = "movimentofidelidade"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MOVIMENTO - AGENDAMENTOS FINALIZADOS"
        Me.geral.Checked = True
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picfoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picempresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picoperadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picaditivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picprodutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picservico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picprofissional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
