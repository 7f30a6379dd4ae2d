Partial Class pacoteservico
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pacoteservico))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btfechar = New System.Windows.Forms.Button()
        Me.btsalvar = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txfixo = New System.Windows.Forms.MaskedTextBox()
        Me.txcel = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txbairro = New System.Windows.Forms.TextBox()
        Me.txtcidade = New System.Windows.Forms.ComboBox()
        Me.txtuf = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txendereco = New System.Windows.Forms.TextBox()
        Me.txcli = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.total = New System.Windows.Forms.Label()
        Me.dgdgrade = New System.Windows.Forms.DataGridView()
        Me.produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.preco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tottotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtidcliente = New System.Windows.Forms.TextBox()
        Me.lblcliente = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.dtfin = New System.Windows.Forms.DateTimePicker()
        Me.dtini = New System.Windows.Forms.DateTimePicker()
        Me.paemail = New System.Windows.Forms.GroupBox()
        Me.btpdf = New System.Windows.Forms.Button()
        Me.btenviaemail = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.profitext = New System.Windows.Forms.TextBox()
        Me.cbprofissa = New System.Windows.Forms.ComboBox()
        Me.picprofissa = New System.Windows.Forms.PictureBox()
        Me.selservico = New System.Windows.Forms.PictureBox()
        Me.idcli = New System.Windows.Forms.TextBox()
        Me.btnroxo = New System.Windows.Forms.Button()
        Me.cboprod = New System.Windows.Forms.ComboBox()
        Me.nomecliente = New System.Windows.Forms.Label()
        Me.gridmarcados = New System.Windows.Forms.DataGridView()
        Me.gridservicos = New System.Windows.Forms.DataGridView()
        Me.txttot = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.picoperadora = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbfinalizado = New System.Windows.Forms.RadioButton()
        Me.cbativo = New System.Windows.Forms.RadioButton()
        Me.pichora = New System.Windows.Forms.PictureBox()
        Me.picpro = New System.Windows.Forms.PictureBox()
        Me.picminuto = New System.Windows.Forms.PictureBox()
        Me.ckoutradata = New System.Windows.Forms.RadioButton()
        Me.numpro = New System.Windows.Forms.TextBox()
        Me.numcli = New System.Windows.Forms.TextBox()
        Me.gridcontratados = New System.Windows.Forms.DataGridView()
        Me.gradejobs = New System.Windows.Forms.DataGridView()
        Me.ckhoje = New System.Windows.Forms.RadioButton()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.paemail.SuspendLayout()
        CType(Me.picprofissa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.selservico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridmarcados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridservicos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picoperadora, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pichora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picpro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picminuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridcontratados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradejobs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1191, 696)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.total)
        Me.TabPage1.Controls.Add(Me.dgdgrade)
        Me.TabPage1.Controls.Add(Me.txtidcliente)
        Me.TabPage1.Controls.Add(Me.lblcliente)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.CheckedListBox1)
        Me.TabPage1.Controls.Add(Me.CheckedListBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1183, 670)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "SELEÇÃO DE CLIENTE E SERVIÇOS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 16)
        Me.Label10.TabIndex = 617
        Me.Label10.Text = "BUSCA"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(76, 78)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(240, 30)
        Me.TextBox1.TabIndex = 616
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(645, 34)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox2.TabIndex = 614
        Me.CheckBox2.Text = "PRODUTOS"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(541, 33)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox1.TabIndex = 613
        Me.CheckBox1.Text = "SERVIÇOS"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btfechar)
        Me.Panel2.Controls.Add(Me.btsalvar)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txfixo)
        Me.Panel2.Controls.Add(Me.txcel)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txbairro)
        Me.Panel2.Controls.Add(Me.txtcidade)
        Me.Panel2.Controls.Add(Me.txtuf)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txendereco)
        Me.Panel2.Controls.Add(Me.txcli)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(311, 206)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(596, 191)
        Me.Panel2.TabIndex = 612
        Me.Panel2.Visible = False
        '
        'btfechar
        '
        Me.btfechar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btfechar.ForeColor = System.Drawing.Color.Red
        Me.btfechar.Location = New System.Drawing.Point(366, 152)
        Me.btfechar.Name = "btfechar"
        Me.btfechar.Size = New System.Drawing.Size(102, 30)
        Me.btfechar.TabIndex = 180
        Me.btfechar.Text = "FECHAR"
        Me.btfechar.UseVisualStyleBackColor = True
        '
        'btsalvar
        '
        Me.btsalvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btsalvar.ForeColor = System.Drawing.Color.Green
        Me.btsalvar.Location = New System.Drawing.Point(483, 152)
        Me.btsalvar.Name = "btsalvar"
        Me.btsalvar.Size = New System.Drawing.Size(102, 30)
        Me.btsalvar.TabIndex = 613
        Me.btsalvar.Text = "SAVAR"
        Me.btsalvar.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(277, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "CELULAR:"
        '
        'txfixo
        '
        Me.txfixo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txfixo.Location = New System.Drawing.Point(434, 56)
        Me.txfixo.Mask = "00-0000-0000"
        Me.txfixo.Name = "txfixo"
        Me.txfixo.Size = New System.Drawing.Size(150, 22)
        Me.txfixo.TabIndex = 64
        '
        'txcel
        '
        Me.txcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txcel.Location = New System.Drawing.Point(278, 56)
        Me.txcel.Mask = "00-0-0000-0000"
        Me.txcel.Name = "txcel"
        Me.txcel.Size = New System.Drawing.Size(150, 22)
        Me.txcel.TabIndex = 54
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(227, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "BAIRRO:"
        '
        'txbairro
        '
        Me.txbairro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txbairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbairro.Location = New System.Drawing.Point(230, 115)
        Me.txbairro.Name = "txbairro"
        Me.txbairro.Size = New System.Drawing.Size(143, 22)
        Me.txbairro.TabIndex = 80
        '
        'txtcidade
        '
        Me.txtcidade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcidade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtcidade.DropDownHeight = 110
        Me.txtcidade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcidade.FormattingEnabled = True
        Me.txtcidade.IntegralHeight = False
        Me.txtcidade.Location = New System.Drawing.Point(434, 113)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(150, 23)
        Me.txtcidade.TabIndex = 150
        '
        'txtuf
        '
        Me.txtuf.DropDownHeight = 110
        Me.txtuf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuf.FormattingEnabled = True
        Me.txtuf.IntegralHeight = False
        Me.txtuf.Location = New System.Drawing.Point(379, 113)
        Me.txtuf.Name = "txtuf"
        Me.txtuf.Size = New System.Drawing.Size(49, 24)
        Me.txtuf.TabIndex = 100
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(211, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "NOVO CLIENTE / ORÇAMENTO"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(379, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "UF:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(431, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "CIDADE:"
        '
        'txendereco
        '
        Me.txendereco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txendereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txendereco.Location = New System.Drawing.Point(15, 115)
        Me.txendereco.Name = "txendereco"
        Me.txendereco.Size = New System.Drawing.Size(209, 22)
        Me.txendereco.TabIndex = 70
        '
        'txcli
        '
        Me.txcli.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txcli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txcli.Location = New System.Drawing.Point(15, 56)
        Me.txcli.Name = "txcli"
        Me.txcli.Size = New System.Drawing.Size(257, 22)
        Me.txcli.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "ENDEREÇO:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(430, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "TELEFONE FIXO:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "NOME:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(993, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(182, 43)
        Me.Button4.TabIndex = 611
        Me.Button4.Text = "NOVO CLIENTE"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(453, 609)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(305, 43)
        Me.Button3.TabIndex = 610
        Me.Button3.Text = "GERAR ORÇAMENTO"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.setanoiva_fw
        Me.PictureBox1.Location = New System.Drawing.Point(102, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(383, 50)
        Me.PictureBox1.TabIndex = 606
        Me.PictureBox1.TabStop = False
        '
        'total
        '
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.Color.Red
        Me.total.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.total.Location = New System.Drawing.Point(974, 607)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(201, 39)
        Me.total.TabIndex = 605
        Me.total.Text = "R$ 0,00"
        Me.total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgdgrade
        '
        Me.dgdgrade.AllowUserToAddRows = False
        Me.dgdgrade.AllowUserToDeleteRows = False
        Me.dgdgrade.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdgrade.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgdgrade.ColumnHeadersHeight = 35
        Me.dgdgrade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgdgrade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.produto, Me.descricao, Me.preco, Me.desc, Me.subtotal, Me.qtd, Me.tottotal})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdgrade.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgdgrade.GridColor = System.Drawing.Color.Thistle
        Me.dgdgrade.Location = New System.Drawing.Point(323, 78)
        Me.dgdgrade.Name = "dgdgrade"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgdgrade.Size = New System.Drawing.Size(852, 517)
        Me.dgdgrade.TabIndex = 604
        Me.dgdgrade.TabStop = False
        '
        'produto
        '
        Me.produto.FillWeight = 101.1366!
        Me.produto.HeaderText = "Produto"
        Me.produto.Name = "produto"
        Me.produto.Visible = False
        '
        'descricao
        '
        Me.descricao.FillWeight = 277.461!
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        '
        'preco
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.preco.DefaultCellStyle = DataGridViewCellStyle24
        Me.preco.FillWeight = 93.68461!
        Me.preco.HeaderText = "Preço"
        Me.preco.Name = "preco"
        '
        'desc
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.desc.DefaultCellStyle = DataGridViewCellStyle25
        Me.desc.HeaderText = "Desc."
        Me.desc.Name = "desc"
        '
        'subtotal
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.subtotal.DefaultCellStyle = DataGridViewCellStyle26
        Me.subtotal.HeaderText = "Sub Total"
        Me.subtotal.Name = "subtotal"
        '
        'qtd
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.qtd.DefaultCellStyle = DataGridViewCellStyle27
        Me.qtd.FillWeight = 53.52049!
        Me.qtd.HeaderText = "Qtd"
        Me.qtd.Name = "qtd"
        '
        'tottotal
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tottotal.DefaultCellStyle = DataGridViewCellStyle28
        Me.tottotal.FillWeight = 92.07301!
        Me.tottotal.HeaderText = "Total"
        Me.tottotal.Name = "tottotal"
        '
        'txtidcliente
        '
        Me.txtidcliente.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtidcliente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidcliente.Location = New System.Drawing.Point(13, 26)
        Me.txtidcliente.Multiline = True
        Me.txtidcliente.Name = "txtidcliente"
        Me.txtidcliente.Size = New System.Drawing.Size(47, 25)
        Me.txtidcliente.TabIndex = 601
        '
        'lblcliente
        '
        Me.lblcliente.BackColor = System.Drawing.Color.Transparent
        Me.lblcliente.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcliente.Location = New System.Drawing.Point(96, 20)
        Me.lblcliente.Name = "lblcliente"
        Me.lblcliente.Size = New System.Drawing.Size(412, 37)
        Me.lblcliente.TabIndex = 603
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button1.Location = New System.Drawing.Point(64, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 27)
        Me.Button1.TabIndex = 602
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(9, 114)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(308, 472)
        Me.CheckedListBox1.TabIndex = 600
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox2.FormattingEnabled = True
        Me.CheckedListBox2.Location = New System.Drawing.Point(9, 114)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(308, 472)
        Me.CheckedListBox2.TabIndex = 615
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.fundonoivaorcamento2_fw
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.TextBox2)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.dtfin)
        Me.TabPage3.Controls.Add(Me.dtini)
        Me.TabPage3.Controls.Add(Me.paemail)
        Me.TabPage3.Controls.Add(Me.profitext)
        Me.TabPage3.Controls.Add(Me.cbprofissa)
        Me.TabPage3.Controls.Add(Me.picprofissa)
        Me.TabPage3.Controls.Add(Me.selservico)
        Me.TabPage3.Controls.Add(Me.idcli)
        Me.TabPage3.Controls.Add(Me.btnroxo)
        Me.TabPage3.Controls.Add(Me.cboprod)
        Me.TabPage3.Controls.Add(Me.nomecliente)
        Me.TabPage3.Controls.Add(Me.gridmarcados)
        Me.TabPage3.Controls.Add(Me.gridservicos)
        Me.TabPage3.Controls.Add(Me.txttot)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1183, 670)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "CONSULTAR ORÇAMENTOS"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button6.Location = New System.Drawing.Point(739, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(49, 31)
        Me.Button6.TabIndex = 636
        Me.Button6.Text = "OK"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(379, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 16)
        Me.Label13.TabIndex = 635
        Me.Label13.Text = "BUSCA NOME:"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(491, 19)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(240, 30)
        Me.TextBox2.TabIndex = 634
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(916, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 633
        Me.Label12.Text = "Data fim"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(805, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 632
        Me.Label11.Text = "Data início"
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button5.Location = New System.Drawing.Point(1034, 13)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(140, 36)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "PESQUISAR"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'dtfin
        '
        Me.dtfin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfin.Location = New System.Drawing.Point(919, 28)
        Me.dtfin.Name = "dtfin"
        Me.dtfin.Size = New System.Drawing.Size(98, 20)
        Me.dtfin.TabIndex = 631
        '
        'dtini
        '
        Me.dtini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtini.Location = New System.Drawing.Point(805, 29)
        Me.dtini.Name = "dtini"
        Me.dtini.Size = New System.Drawing.Size(98, 20)
        Me.dtini.TabIndex = 630
        '
        'paemail
        '
        Me.paemail.BackColor = System.Drawing.Color.DodgerBlue
        Me.paemail.Controls.Add(Me.btpdf)
        Me.paemail.Controls.Add(Me.btenviaemail)
        Me.paemail.Controls.Add(Me.Label1)
        Me.paemail.Controls.Add(Me.email)
        Me.paemail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paemail.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.paemail.Location = New System.Drawing.Point(435, 103)
        Me.paemail.Name = "paemail"
        Me.paemail.Size = New System.Drawing.Size(331, 164)
        Me.paemail.TabIndex = 629
        Me.paemail.TabStop = False
        Me.paemail.Text = "Insira o e-mail"
        '
        'btpdf
        '
        Me.btpdf.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btpdf.Location = New System.Drawing.Point(181, 100)
        Me.btpdf.Name = "btpdf"
        Me.btpdf.Size = New System.Drawing.Size(140, 36)
        Me.btpdf.TabIndex = 3
        Me.btpdf.Text = "Somente PDF"
        Me.btpdf.UseVisualStyleBackColor = True
        '
        'btenviaemail
        '
        Me.btenviaemail.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btenviaemail.Location = New System.Drawing.Point(14, 101)
        Me.btenviaemail.Name = "btenviaemail"
        Me.btenviaemail.Size = New System.Drawing.Size(140, 36)
        Me.btenviaemail.TabIndex = 2
        Me.btenviaemail.Text = "Envia e-mail"
        Me.btenviaemail.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "E-mail para envio:"
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(13, 60)
        Me.email.Multiline = True
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(307, 26)
        Me.email.TabIndex = 0
        '
        'profitext
        '
        Me.profitext.BackColor = System.Drawing.Color.LightSteelBlue
        Me.profitext.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.profitext.Location = New System.Drawing.Point(15, 319)
        Me.profitext.Multiline = True
        Me.profitext.Name = "profitext"
        Me.profitext.Size = New System.Drawing.Size(47, 25)
        Me.profitext.TabIndex = 628
        Me.profitext.Visible = False
        '
        'cbprofissa
        '
        Me.cbprofissa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbprofissa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbprofissa.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cbprofissa.FormattingEnabled = True
        Me.cbprofissa.Location = New System.Drawing.Point(806, 330)
        Me.cbprofissa.Name = "cbprofissa"
        Me.cbprofissa.Size = New System.Drawing.Size(369, 26)
        Me.cbprofissa.TabIndex = 627
        Me.cbprofissa.Visible = False
        '
        'picprofissa
        '
        Me.picprofissa.Location = New System.Drawing.Point(57, 6)
        Me.picprofissa.Name = "picprofissa"
        Me.picprofissa.Size = New System.Drawing.Size(318, 43)
        Me.picprofissa.TabIndex = 626
        Me.picprofissa.TabStop = False
        '
        'selservico
        '
        Me.selservico.Image = My.Resources.Resources.setatemqueselecionar_fw
        Me.selservico.Location = New System.Drawing.Point(130, 309)
        Me.selservico.Name = "selservico"
        Me.selservico.Size = New System.Drawing.Size(285, 43)
        Me.selservico.TabIndex = 625
        Me.selservico.TabStop = False
        '
        'idcli
        '
        Me.idcli.BackColor = System.Drawing.Color.LavenderBlush
        Me.idcli.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idcli.Location = New System.Drawing.Point(997, 309)
        Me.idcli.Multiline = True
        Me.idcli.Name = "idcli"
        Me.idcli.Size = New System.Drawing.Size(47, 25)
        Me.idcli.TabIndex = 624
        Me.idcli.Visible = False
        '
        'btnroxo
        '
        Me.btnroxo.BackColor = System.Drawing.Color.Transparent
        Me.btnroxo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnroxo.ForeColor = System.Drawing.Color.Black
        Me.btnroxo.Location = New System.Drawing.Point(449, 316)
        Me.btnroxo.Name = "btnroxo"
        Me.btnroxo.Size = New System.Drawing.Size(164, 28)
        Me.btnroxo.TabIndex = 622
        Me.btnroxo.Text = "Adicionar ao Orçamento >"
        Me.btnroxo.UseVisualStyleBackColor = False
        '
        'cboprod
        '
        Me.cboprod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboprod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprod.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cboprod.FormattingEnabled = True
        Me.cboprod.Location = New System.Drawing.Point(622, 318)
        Me.cboprod.Name = "cboprod"
        Me.cboprod.Size = New System.Drawing.Size(369, 26)
        Me.cboprod.TabIndex = 621
        '
        'nomecliente
        '
        Me.nomecliente.BackColor = System.Drawing.Color.Transparent
        Me.nomecliente.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomecliente.Location = New System.Drawing.Point(9, 313)
        Me.nomecliente.Name = "nomecliente"
        Me.nomecliente.Size = New System.Drawing.Size(412, 37)
        Me.nomecliente.TabIndex = 620
        '
        'gridmarcados
        '
        Me.gridmarcados.AllowUserToAddRows = False
        Me.gridmarcados.AllowUserToDeleteRows = False
        Me.gridmarcados.AllowUserToResizeColumns = False
        Me.gridmarcados.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridmarcados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridmarcados.BackgroundColor = System.Drawing.Color.Lavender
        Me.gridmarcados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridmarcados.Location = New System.Drawing.Point(9, 55)
        Me.gridmarcados.Name = "gridmarcados"
        Me.gridmarcados.ReadOnly = True
        Me.gridmarcados.Size = New System.Drawing.Size(1166, 251)
        Me.gridmarcados.TabIndex = 619
        '
        'gridservicos
        '
        Me.gridservicos.AllowUserToAddRows = False
        Me.gridservicos.AllowUserToDeleteRows = False
        Me.gridservicos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridservicos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridservicos.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridservicos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.gridservicos.ColumnHeadersHeight = 35
        Me.gridservicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridservicos.DefaultCellStyle = DataGridViewCellStyle30
        Me.gridservicos.GridColor = System.Drawing.Color.Thistle
        Me.gridservicos.Location = New System.Drawing.Point(6, 362)
        Me.gridservicos.Name = "gridservicos"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridservicos.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.gridservicos.Size = New System.Drawing.Size(1169, 292)
        Me.gridservicos.TabIndex = 618
        Me.gridservicos.TabStop = False
        '
        'txttot
        '
        Me.txttot.BackColor = System.Drawing.Color.Transparent
        Me.txttot.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttot.Location = New System.Drawing.Point(759, 685)
        Me.txttot.Name = "txttot"
        Me.txttot.Size = New System.Drawing.Size(226, 37)
        Me.txttot.TabIndex = 609
        Me.txttot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.fundonoiva_fw
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.dt2)
        Me.TabPage2.Controls.Add(Me.dt1)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.picoperadora)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.pichora)
        Me.TabPage2.Controls.Add(Me.picpro)
        Me.TabPage2.Controls.Add(Me.picminuto)
        Me.TabPage2.Controls.Add(Me.ckoutradata)
        Me.TabPage2.Controls.Add(Me.numpro)
        Me.TabPage2.Controls.Add(Me.numcli)
        Me.TabPage2.Controls.Add(Me.gridcontratados)
        Me.TabPage2.Controls.Add(Me.gradejobs)
        Me.TabPage2.Controls.Add(Me.ckhoje)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1183, 670)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "AGENDAR ORÇAMENTOS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(658, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 640
        Me.Label14.Text = "Data fim"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(547, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 639
        Me.Label15.Text = "Data início"
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button7.Location = New System.Drawing.Point(776, 15)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(140, 36)
        Me.Button7.TabIndex = 636
        Me.Button7.Text = "PESQUISAR"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'dt2
        '
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(661, 30)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(98, 20)
        Me.dt2.TabIndex = 638
        '
        'dt1
        '
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(547, 31)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(98, 20)
        Me.dt1.TabIndex = 637
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.fundocalenda
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.MonthCalendar1)
        Me.GroupBox1.Location = New System.Drawing.Point(207, 209)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(778, 228)
        Me.GroupBox1.TabIndex = 633
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImage = My.Resources.Resources.btnfechacalenda
        Me.Button2.Location = New System.Drawing.Point(734, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(23, 23)
        Me.Button2.TabIndex = 633
        Me.Button2.UseVisualStyleBackColor = False
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.CalendarDimensions = New System.Drawing.Size(3, 1)
        Me.MonthCalendar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MonthCalendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar1.Location = New System.Drawing.Point(41, 47)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.ShowToday = False
        Me.MonthCalendar1.ShowTodayCircle = False
        Me.MonthCalendar1.TabIndex = 632
        '
        'picoperadora
        '
        Me.picoperadora.BackColor = System.Drawing.Color.Snow
        Me.picoperadora.BackgroundImage = My.Resources.Resources.setaoeradora_fw
        Me.picoperadora.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picoperadora.Location = New System.Drawing.Point(505, 293)
        Me.picoperadora.Name = "picoperadora"
        Me.picoperadora.Size = New System.Drawing.Size(176, 23)
        Me.picoperadora.TabIndex = 635
        Me.picoperadora.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.tagpacotes_fw
        Me.Panel1.Controls.Add(Me.cbfinalizado)
        Me.Panel1.Controls.Add(Me.cbativo)
        Me.Panel1.Location = New System.Drawing.Point(956, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 38)
        Me.Panel1.TabIndex = 634
        Me.Panel1.Visible = False
        '
        'cbfinalizado
        '
        Me.cbfinalizado.AutoSize = True
        Me.cbfinalizado.Location = New System.Drawing.Point(106, 12)
        Me.cbfinalizado.Name = "cbfinalizado"
        Me.cbfinalizado.Size = New System.Drawing.Size(14, 13)
        Me.cbfinalizado.TabIndex = 50
        Me.cbfinalizado.UseVisualStyleBackColor = True
        '
        'cbativo
        '
        Me.cbativo.AutoSize = True
        Me.cbativo.Checked = True
        Me.cbativo.Location = New System.Drawing.Point(15, 13)
        Me.cbativo.Name = "cbativo"
        Me.cbativo.Size = New System.Drawing.Size(14, 13)
        Me.cbativo.TabIndex = 30
        Me.cbativo.TabStop = True
        Me.cbativo.UseVisualStyleBackColor = True
        '
        'pichora
        '
        Me.pichora.Image = My.Resources.Resources.setaescolhahora_fw
        Me.pichora.Location = New System.Drawing.Point(740, 316)
        Me.pichora.Name = "pichora"
        Me.pichora.Size = New System.Drawing.Size(85, 23)
        Me.pichora.TabIndex = 628
        Me.pichora.TabStop = False
        '
        'picpro
        '
        Me.picpro.BackColor = System.Drawing.Color.Snow
        Me.picpro.BackgroundImage = My.Resources.Resources.setaescolhaoprofi_fw
        Me.picpro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picpro.Location = New System.Drawing.Point(505, 315)
        Me.picpro.Name = "picpro"
        Me.picpro.Size = New System.Drawing.Size(176, 23)
        Me.picpro.TabIndex = 627
        Me.picpro.TabStop = False
        '
        'picminuto
        '
        Me.picminuto.Image = My.Resources.Resources.setaescolhaminuto_fw
        Me.picminuto.Location = New System.Drawing.Point(831, 315)
        Me.picminuto.Name = "picminuto"
        Me.picminuto.Size = New System.Drawing.Size(85, 23)
        Me.picminuto.TabIndex = 629
        Me.picminuto.TabStop = False
        '
        'ckoutradata
        '
        Me.ckoutradata.AutoSize = True
        Me.ckoutradata.Location = New System.Drawing.Point(1066, 316)
        Me.ckoutradata.Name = "ckoutradata"
        Me.ckoutradata.Size = New System.Drawing.Size(14, 13)
        Me.ckoutradata.TabIndex = 630
        Me.ckoutradata.UseVisualStyleBackColor = True
        '
        'numpro
        '
        Me.numpro.Location = New System.Drawing.Point(267, 3)
        Me.numpro.Name = "numpro"
        Me.numpro.Size = New System.Drawing.Size(100, 20)
        Me.numpro.TabIndex = 626
        Me.numpro.Visible = False
        '
        'numcli
        '
        Me.numcli.Location = New System.Drawing.Point(417, 3)
        Me.numcli.Name = "numcli"
        Me.numcli.Size = New System.Drawing.Size(100, 20)
        Me.numcli.TabIndex = 625
        Me.numcli.Visible = False
        '
        'gridcontratados
        '
        Me.gridcontratados.AllowUserToAddRows = False
        Me.gridcontratados.AllowUserToDeleteRows = False
        Me.gridcontratados.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridcontratados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridcontratados.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.gridcontratados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridcontratados.Location = New System.Drawing.Point(9, 59)
        Me.gridcontratados.Name = "gridcontratados"
        Me.gridcontratados.ReadOnly = True
        Me.gridcontratados.Size = New System.Drawing.Size(1168, 228)
        Me.gridcontratados.TabIndex = 621
        '
        'gradejobs
        '
        Me.gradejobs.AllowUserToAddRows = False
        Me.gradejobs.AllowUserToDeleteRows = False
        Me.gradejobs.AllowUserToResizeColumns = False
        Me.gradejobs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradejobs.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.gradejobs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradejobs.Location = New System.Drawing.Point(9, 349)
        Me.gradejobs.Name = "gradejobs"
        Me.gradejobs.RowTemplate.Height = 24
        Me.gradejobs.Size = New System.Drawing.Size(1166, 306)
        Me.gradejobs.TabIndex = 623
        '
        'ckhoje
        '
        Me.ckhoje.AutoSize = True
        Me.ckhoje.Checked = True
        Me.ckhoje.Location = New System.Drawing.Point(949, 316)
        Me.ckhoje.Name = "ckhoje"
        Me.ckhoje.Size = New System.Drawing.Size(14, 13)
        Me.ckhoje.TabIndex = 631
        Me.ckhoje.TabStop = True
        Me.ckhoje.UseVisualStyleBackColor = True
        '
        'pacoteservico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1191, 696)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "pacoteservico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ORÇAMENTOS"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.paemail.ResumeLayout(False)
        Me.paemail.PerformLayout()
        CType(Me.picprofissa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.selservico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridmarcados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridservicos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.picoperadora, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pichora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picpro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picminuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridcontratados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradejobs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
