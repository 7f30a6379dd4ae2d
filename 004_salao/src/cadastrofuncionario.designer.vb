Partial Class cadastrofuncionario
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadastrofuncionario))
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.identradaproduto = New System.Windows.Forms.TextBox()
        Me.txtestoque = New System.Windows.Forms.TextBox()
        Me.valor = New System.Windows.Forms.Label()
        Me.total = New System.Windows.Forms.Label()
        Me.dataescolha = New System.Windows.Forms.DateTimePicker()
        Me.btnok = New System.Windows.Forms.Button()
        Me.dgdgrade = New System.Windows.Forms.DataGridView()
        Me.data1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Profissional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.preco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.retirada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.entradaproduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblpreco = New System.Windows.Forms.Label()
        Me.lblsub = New System.Windows.Forms.Label()
        Me.txtqtd = New System.Windows.Forms.TextBox()
        Me.txtdesc = New System.Windows.Forms.TextBox()
        Me.lbldesc = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtfuncionario = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btncancela2 = New System.Windows.Forms.Button()
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox()
        Me.ckunico = New System.Windows.Forms.CheckBox()
        Me.btgrava = New System.Windows.Forms.Button()
        Me.btncancela = New System.Windows.Forms.Button()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.ckcopia = New System.Windows.Forms.CheckBox()
        Me.porvalor = New System.Windows.Forms.CheckBox()
        Me.txtvalor = New System.Windows.Forms.TextBox()
        Me.picok = New System.Windows.Forms.PictureBox()
        Me.textook = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.executadas = New System.Windows.Forms.ListBox()
        Me.especialidades = New System.Windows.Forms.ListBox()
        Me.janela = New System.Windows.Forms.TextBox()
        Me.comissao = New System.Windows.Forms.TextBox()
        Me.nomeprofissional = New System.Windows.Forms.Label()
        Me.btngrava = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtuf = New System.Windows.Forms.TextBox()
        Me.cbcomunica = New System.Windows.Forms.CheckBox()
        Me.cbponto = New System.Windows.Forms.CheckBox()
        Me.cbcentrodecusto = New System.Windows.Forms.ComboBox()
        Me.tipo = New System.Windows.Forms.ComboBox()
        Me.disnao = New System.Windows.Forms.CheckBox()
        Me.dissim = New System.Windows.Forms.CheckBox()
        Me.aguarde = New System.Windows.Forms.Label()
        Me.gravaavatar = New System.Windows.Forms.Button()
        Me.boneco = New System.Windows.Forms.PictureBox()
        Me.gridbonecos = New System.Windows.Forms.DataGridView()
        Me.radio2 = New System.Windows.Forms.RadioButton()
        Me.radio1 = New System.Windows.Forms.RadioButton()
        Me.cbfoto = New System.Windows.Forms.CheckBox()
        Me.cbpermite = New System.Windows.Forms.CheckBox()
        Me.cbapp = New System.Windows.Forms.CheckBox()
        Me.txtsenhapro = New System.Windows.Forms.TextBox()
        Me.txtloginpro = New System.Windows.Forms.TextBox()
        Me.txtformacao = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.cmbatendimento = New System.Windows.Forms.ComboBox()
        Me.txtcelular = New System.Windows.Forms.MaskedTextBox()
        Me.txttelefone = New System.Windows.Forms.MaskedTextBox()
        Me.chksim = New System.Windows.Forms.CheckBox()
        Me.sexo = New System.Windows.Forms.ComboBox()
        Me.txtcep = New System.Windows.Forms.MaskedTextBox()
        Me.chknao = New System.Windows.Forms.CheckBox()
        Me.txtendereco = New System.Windows.Forms.TextBox()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.txtcidade = New System.Windows.Forms.TextBox()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.txtcomissao = New System.Windows.Forms.TextBox()
        Me.txtobservacoes = New System.Windows.Forms.TextBox()
        Me.calendario = New System.Windows.Forms.DateTimePicker()
        Me.txtrg = New System.Windows.Forms.MaskedTextBox()
        Me.txtcpf = New System.Windows.Forms.MaskedTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.log = New System.Windows.Forms.Label()
        Me.lat = New System.Windows.Forms.Label()
        Me.longi = New System.Windows.Forms.TextBox()
        Me.lati = New System.Windows.Forms.TextBox()
        Me.numnumero = New System.Windows.Forms.NumericUpDown()
        Me.nomedenovo = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.site = New System.Windows.Forms.CheckBox()
        Me.chkdomingo = New System.Windows.Forms.CheckBox()
        Me.chksabado = New System.Windows.Forms.CheckBox()
        Me.chksexta = New System.Windows.Forms.CheckBox()
        Me.chkquinta = New System.Windows.Forms.CheckBox()
        Me.chkquarta = New System.Windows.Forms.CheckBox()
        Me.chkterca = New System.Windows.Forms.CheckBox()
        Me.chksegunda = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.tempoimagem = New System.Windows.Forms.PictureBox()
        Me.titulofoto2 = New System.Windows.Forms.Label()
        Me.titulofoto = New System.Windows.Forms.Label()
        Me.lstDispositivos = New System.Windows.Forms.ListBox()
        Me.lblDevice = New System.Windows.Forms.ListBox()
        Me.cam = New System.Windows.Forms.PictureBox()
        Me.driver = New System.Windows.Forms.PictureBox()
        Me.cboprofissional = New System.Windows.Forms.Button()
        Me.titulo = New System.Windows.Forms.PictureBox()
        Me.btnvoltar = New System.Windows.Forms.Button()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.btnsalvar2 = New System.Windows.Forms.Button()
        Me.capcap = New System.Windows.Forms.Button()
        Me.btnIniciar = New System.Windows.Forms.Button()
        Me.btnParar = New System.Windows.Forms.Button()
        Me.picCaptura = New System.Windows.Forms.PictureBox()
        Me.vaso = New System.Windows.Forms.PictureBox()
        Me.cboperadoraoutros = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txttelefone2 = New System.Windows.Forms.MaskedTextBox()
        Me.txttelreffamilia = New System.Windows.Forms.MaskedTextBox()
        Me.Cachedrelproduto1 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto2 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto3 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto4 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto5 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto6 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto7 = New salao.Cachedrelproduto()
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.selecionar = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.picok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.boneco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridbonecos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.numnumero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.tempoimagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.driver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.titulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Image = My.Resources.Resources.excluir
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(61, 27)
        Me.ToolStripButton2.Text = "&Excluir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Image = My.Resources.Resources.pesquisar
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(77, 27)
        Me.ToolStripButton3.Text = "&Pesquisar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Image = My.Resources.Resources.novo
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(56, 27)
        Me.ToolStripButton4.Text = "&Novo"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Image = My.Resources.Resources.salvar
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(57, 27)
        Me.ToolStripButton5.Text = "&Grava"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton6.Image = My.Resources.Resources.cancela
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(69, 27)
        Me.ToolStripButton6.Text = "&Cancela"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.fundotabpro3
        Me.TabPage3.Controls.Add(Me.identradaproduto)
        Me.TabPage3.Controls.Add(Me.txtestoque)
        Me.TabPage3.Controls.Add(Me.valor)
        Me.TabPage3.Controls.Add(Me.total)
        Me.TabPage3.Controls.Add(Me.dataescolha)
        Me.TabPage3.Controls.Add(Me.btnok)
        Me.TabPage3.Controls.Add(Me.dgdgrade)
        Me.TabPage3.Controls.Add(Me.lblpreco)
        Me.TabPage3.Controls.Add(Me.lblsub)
        Me.TabPage3.Controls.Add(Me.txtqtd)
        Me.TabPage3.Controls.Add(Me.txtdesc)
        Me.TabPage3.Controls.Add(Me.lbldesc)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.txtfuncionario)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(851, 466)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Retirada de Produtos"
        '
        'identradaproduto
        '
        Me.identradaproduto.BackColor = System.Drawing.Color.LavenderBlush
        Me.identradaproduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.identradaproduto.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.identradaproduto.ForeColor = System.Drawing.Color.OrangeRed
        Me.identradaproduto.Location = New System.Drawing.Point(300, 54)
        Me.identradaproduto.Name = "identradaproduto"
        Me.identradaproduto.Size = New System.Drawing.Size(29, 18)
        Me.identradaproduto.TabIndex = 555
        Me.identradaproduto.Text = "0"
        Me.identradaproduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtestoque
        '
        Me.txtestoque.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtestoque.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtestoque.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtestoque.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtestoque.Location = New System.Drawing.Point(405, 54)
        Me.txtestoque.Name = "txtestoque"
        Me.txtestoque.Size = New System.Drawing.Size(29, 18)
        Me.txtestoque.TabIndex = 554
        Me.txtestoque.Text = "0"
        Me.txtestoque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtestoque.Visible = False
        '
        'valor
        '
        Me.valor.AutoSize = True
        Me.valor.BackColor = System.Drawing.Color.Transparent
        Me.valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.valor.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.valor.Location = New System.Drawing.Point(702, 427)
        Me.valor.Name = "valor"
        Me.valor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.valor.Size = New System.Drawing.Size(126, 27)
        Me.valor.TabIndex = 553
        Me.valor.Text = "                "
        Me.valor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.Location = New System.Drawing.Point(682, 384)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(0, 25)
        Me.total.TabIndex = 552
        '
        'dataescolha
        '
        Me.dataescolha.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataescolha.CalendarForeColor = System.Drawing.Color.Black
        Me.dataescolha.CalendarMonthBackground = System.Drawing.Color.LavenderBlush
        Me.dataescolha.CalendarTitleBackColor = System.Drawing.Color.Thistle
        Me.dataescolha.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataescolha.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataescolha.Location = New System.Drawing.Point(569, 54)
        Me.dataescolha.Name = "dataescolha"
        Me.dataescolha.Size = New System.Drawing.Size(257, 21)
        Me.dataescolha.TabIndex = 1
        '
        'btnok
        '
        Me.btnok.BackgroundImage = My.Resources.Resources.okbuton
        Me.btnok.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnok.Location = New System.Drawing.Point(784, 101)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(44, 40)
        Me.btnok.TabIndex = 25
        Me.btnok.UseVisualStyleBackColor = True
        '
        'dgdgrade
        '
        Me.dgdgrade.AllowUserToAddRows = False
        Me.dgdgrade.AllowUserToDeleteRows = False
        Me.dgdgrade.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdgrade.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgdgrade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdgrade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data1, Me.produto, Me.Profissional, Me.descricao, Me.preco, Me.qtd, Me.subtotal, Me.retirada, Me.entradaproduto})
        Me.dgdgrade.GridColor = System.Drawing.Color.Thistle
        Me.dgdgrade.Location = New System.Drawing.Point(10, 153)
        Me.dgdgrade.Name = "dgdgrade"
        Me.dgdgrade.ReadOnly = True
        Me.dgdgrade.Size = New System.Drawing.Size(819, 260)
        Me.dgdgrade.TabIndex = 30
        Me.dgdgrade.TabStop = False
        '
        'data1
        '
        Me.data1.FillWeight = 99.45844!
        Me.data1.HeaderText = "Data"
        Me.data1.MinimumWidth = 4
        Me.data1.Name = "data1"
        Me.data1.ReadOnly = True
        '
        'produto
        '
        Me.produto.FillWeight = 101.1366!
        Me.produto.HeaderText = "Produto"
        Me.produto.Name = "produto"
        Me.produto.ReadOnly = True
        Me.produto.Visible = False
        '
        'Profissional
        '
        Me.Profissional.FillWeight = 105.115!
        Me.Profissional.HeaderText = "Profissional"
        Me.Profissional.Name = "Profissional"
        Me.Profissional.ReadOnly = True
        '
        'descricao
        '
        Me.descricao.FillWeight = 277.461!
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.ReadOnly = True
        '
        'preco
        '
        Me.preco.FillWeight = 93.68461!
        Me.preco.HeaderText = "Preço"
        Me.preco.Name = "preco"
        Me.preco.ReadOnly = True
        '
        'qtd
        '
        Me.qtd.FillWeight = 53.52049!
        Me.qtd.HeaderText = "Qtd"
        Me.qtd.Name = "qtd"
        Me.qtd.ReadOnly = True
        '
        'subtotal
        '
        Me.subtotal.FillWeight = 92.07301!
        Me.subtotal.HeaderText = "Sub Total"
        Me.subtotal.Name = "subtotal"
        Me.subtotal.ReadOnly = True
        '
        'retirada
        '
        Me.retirada.HeaderText = "retirada"
        Me.retirada.Name = "retirada"
        Me.retirada.ReadOnly = True
        Me.retirada.Visible = False
        '
        'entradaproduto
        '
        Me.entradaproduto.HeaderText = "entradaproduto"
        Me.entradaproduto.Name = "entradaproduto"
        Me.entradaproduto.ReadOnly = True
        Me.entradaproduto.Visible = False
        '
        'lblpreco
        '
        Me.lblpreco.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblpreco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblpreco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpreco.Location = New System.Drawing.Point(538, 113)
        Me.lblpreco.Name = "lblpreco"
        Me.lblpreco.Size = New System.Drawing.Size(53, 17)
        Me.lblpreco.TabIndex = 234
        Me.lblpreco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsub
        '
        Me.lblsub.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblsub.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblsub.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsub.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblsub.Location = New System.Drawing.Point(717, 111)
        Me.lblsub.Name = "lblsub"
        Me.lblsub.Size = New System.Drawing.Size(44, 18)
        Me.lblsub.TabIndex = 240
        Me.lblsub.Text = "0"
        Me.lblsub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtqtd
        '
        Me.txtqtd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtqtd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtqtd.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtqtd.Location = New System.Drawing.Point(641, 110)
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Size = New System.Drawing.Size(29, 18)
        Me.txtqtd.TabIndex = 20
        Me.txtqtd.Text = "1"
        Me.txtqtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtdesc
        '
        Me.txtdesc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtdesc.Location = New System.Drawing.Point(84, 109)
        Me.txtdesc.Name = "txtdesc"
        Me.txtdesc.Size = New System.Drawing.Size(47, 21)
        Me.txtdesc.TabIndex = 5
        Me.txtdesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbldesc
        '
        Me.lbldesc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbldesc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbldesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesc.Location = New System.Drawing.Point(229, 112)
        Me.lbldesc.Name = "lbldesc"
        Me.lbldesc.Size = New System.Drawing.Size(229, 20)
        Me.lbldesc.TabIndex = 230
        Me.lbldesc.Text = "                                                                                              "
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Thistle
        Me.Button2.Location = New System.Drawing.Point(146, 106)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 27)
        Me.Button2.TabIndex = 10
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtfuncionario
        '
        Me.txtfuncionario.AutoSize = True
        Me.txtfuncionario.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfuncionario.ForeColor = System.Drawing.Color.Black
        Me.txtfuncionario.Location = New System.Drawing.Point(161, 54)
        Me.txtfuncionario.Name = "txtfuncionario"
        Me.txtfuncionario.Size = New System.Drawing.Size(0, 18)
        Me.txtfuncionario.TabIndex = 13
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.fundotabpro2
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.btncancela2)
        Me.TabPage2.Controls.Add(Me.CheckedListBox2)
        Me.TabPage2.Controls.Add(Me.ckunico)
        Me.TabPage2.Controls.Add(Me.btgrava)
        Me.TabPage2.Controls.Add(Me.btncancela)
        Me.TabPage2.Controls.Add(Me.CheckedListBox1)
        Me.TabPage2.Controls.Add(Me.ckcopia)
        Me.TabPage2.Controls.Add(Me.porvalor)
        Me.TabPage2.Controls.Add(Me.txtvalor)
        Me.TabPage2.Controls.Add(Me.picok)
        Me.TabPage2.Controls.Add(Me.textook)
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.executadas)
        Me.TabPage2.Controls.Add(Me.especialidades)
        Me.TabPage2.Controls.Add(Me.janela)
        Me.TabPage2.Controls.Add(Me.comissao)
        Me.TabPage2.Controls.Add(Me.nomeprofissional)
        Me.TabPage2.Controls.Add(Me.btngrava)
        Me.TabPage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(851, 466)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Cadastro de comissões"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(650, 330)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(160, 34)
        Me.CheckBox1.TabIndex = 28
        Me.CheckBox1.Text = " Para todos os serviços" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " deste profissional"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'btncancela2
        '
        Me.btncancela2.Location = New System.Drawing.Point(324, 401)
        Me.btncancela2.Name = "btncancela2"
        Me.btncancela2.Size = New System.Drawing.Size(265, 31)
        Me.btncancela2.TabIndex = 27
        Me.btncancela2.Text = "Cancela"
        Me.btncancela2.UseVisualStyleBackColor = True
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.FormattingEnabled = True
        Me.CheckedListBox2.Location = New System.Drawing.Point(312, 125)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(289, 260)
        Me.CheckedListBox2.TabIndex = 26
        '
        'ckunico
        '
        Me.ckunico.AutoSize = True
        Me.ckunico.Location = New System.Drawing.Point(650, 303)
        Me.ckunico.Name = "ckunico"
        Me.ckunico.Size = New System.Drawing.Size(157, 19)
        Me.ckunico.TabIndex = 25
        Me.ckunico.Text = "Alterar por profisisonal"
        Me.ckunico.UseVisualStyleBackColor = True
        '
        'btgrava
        '
        Me.btgrava.Location = New System.Drawing.Point(154, 410)
        Me.btgrava.Name = "btgrava"
        Me.btgrava.Size = New System.Drawing.Size(125, 31)
        Me.btgrava.TabIndex = 24
        Me.btgrava.Text = "Grava"
        Me.btgrava.UseVisualStyleBackColor = True
        '
        'btncancela
        '
        Me.btncancela.Location = New System.Drawing.Point(9, 410)
        Me.btncancela.Name = "btncancela"
        Me.btncancela.Size = New System.Drawing.Size(124, 31)
        Me.btncancela.TabIndex = 23
        Me.btncancela.Text = "Cancela"
        Me.btncancela.UseVisualStyleBackColor = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(-16, 231)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(271, 276)
        Me.CheckedListBox1.TabIndex = 22
        '
        'ckcopia
        '
        Me.ckcopia.AutoSize = True
        Me.ckcopia.Location = New System.Drawing.Point(149, 76)
        Me.ckcopia.Name = "ckcopia"
        Me.ckcopia.Size = New System.Drawing.Size(132, 34)
        Me.ckcopia.TabIndex = 21
        Me.ckcopia.Text = "Copiar para outros" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " profissionais"
        Me.ckcopia.UseVisualStyleBackColor = True
        '
        'porvalor
        '
        Me.porvalor.AutoSize = True
        Me.porvalor.Location = New System.Drawing.Point(690, 215)
        Me.porvalor.Name = "porvalor"
        Me.porvalor.Size = New System.Drawing.Size(78, 19)
        Me.porvalor.TabIndex = 20
        Me.porvalor.Text = "Por Valor"
        Me.porvalor.UseVisualStyleBackColor = True
        '
        'txtvalor
        '
        Me.txtvalor.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtvalor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.ForeColor = System.Drawing.Color.Red
        Me.txtvalor.Location = New System.Drawing.Point(391, 15)
        Me.txtvalor.Multiline = True
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(118, 39)
        Me.txtvalor.TabIndex = 19
        Me.txtvalor.Text = "0"
        Me.txtvalor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtvalor.Visible = False
        '
        'picok
        '
        Me.picok.Image = My.Resources.Resources.okconfirma
        Me.picok.Location = New System.Drawing.Point(607, 12)
        Me.picok.Name = "picok"
        Me.picok.Size = New System.Drawing.Size(43, 42)
        Me.picok.TabIndex = 18
        Me.picok.TabStop = False
        '
        'textook
        '
        Me.textook.AutoSize = True
        Me.textook.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textook.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.textook.Location = New System.Drawing.Point(651, 23)
        Me.textook.Name = "textook"
        Me.textook.Size = New System.Drawing.Size(183, 22)
        Me.textook.TabIndex = 17
        Me.textook.Text = "Comissao alterada"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.func
        Me.PictureBox3.Location = New System.Drawing.Point(535, 125)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(54, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.empresa3
        Me.PictureBox2.Location = New System.Drawing.Point(226, 130)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(54, 50)
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'executadas
        '
        Me.executadas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.executadas.ForeColor = System.Drawing.Color.MidnightBlue
        Me.executadas.FormattingEnabled = True
        Me.executadas.ItemHeight = 15
        Me.executadas.Location = New System.Drawing.Point(312, 188)
        Me.executadas.Name = "executadas"
        Me.executadas.Size = New System.Drawing.Size(277, 259)
        Me.executadas.TabIndex = 5
        '
        'especialidades
        '
        Me.especialidades.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.especialidades.ForeColor = System.Drawing.Color.Black
        Me.especialidades.FormattingEnabled = True
        Me.especialidades.ItemHeight = 15
        Me.especialidades.Location = New System.Drawing.Point(9, 188)
        Me.especialidades.Name = "especialidades"
        Me.especialidades.Size = New System.Drawing.Size(272, 259)
        Me.especialidades.TabIndex = 1
        '
        'janela
        '
        Me.janela.Location = New System.Drawing.Point(677, 6)
        Me.janela.Name = "janela"
        Me.janela.Size = New System.Drawing.Size(152, 21)
        Me.janela.TabIndex = 12
        Me.janela.Visible = False
        '
        'comissao
        '
        Me.comissao.BackColor = System.Drawing.Color.LavenderBlush
        Me.comissao.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comissao.ForeColor = System.Drawing.Color.Red
        Me.comissao.Location = New System.Drawing.Point(650, 264)
        Me.comissao.Multiline = True
        Me.comissao.Name = "comissao"
        Me.comissao.Size = New System.Drawing.Size(158, 31)
        Me.comissao.TabIndex = 10
        Me.comissao.Text = "0"
        Me.comissao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nomeprofissional
        '
        Me.nomeprofissional.AutoSize = True
        Me.nomeprofissional.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomeprofissional.ForeColor = System.Drawing.Color.Black
        Me.nomeprofissional.Location = New System.Drawing.Point(157, 22)
        Me.nomeprofissional.Name = "nomeprofissional"
        Me.nomeprofissional.Size = New System.Drawing.Size(0, 24)
        Me.nomeprofissional.TabIndex = 11
        '
        'btngrava
        '
        Me.btngrava.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngrava.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btngrava.Image = My.Resources.Resources.salvar21
        Me.btngrava.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btngrava.Location = New System.Drawing.Point(653, 369)
        Me.btngrava.Name = "btngrava"
        Me.btngrava.Size = New System.Drawing.Size(158, 76)
        Me.btngrava.TabIndex = 15
        Me.btngrava.Text = "Gravar Comissão"
        Me.btngrava.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btngrava.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(-1, 98)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(859, 494)
        Me.TabControl1.TabIndex = 159
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.BackgroundImage = My.Resources.Resources.fundotabpro1
        Me.TabPage1.Controls.Add(Me.txtuf)
        Me.TabPage1.Controls.Add(Me.cbcomunica)
        Me.TabPage1.Controls.Add(Me.cbponto)
        Me.TabPage1.Controls.Add(Me.cbcentrodecusto)
        Me.TabPage1.Controls.Add(Me.tipo)
        Me.TabPage1.Controls.Add(Me.disnao)
        Me.TabPage1.Controls.Add(Me.dissim)
        Me.TabPage1.Controls.Add(Me.aguarde)
        Me.TabPage1.Controls.Add(Me.gravaavatar)
        Me.TabPage1.Controls.Add(Me.boneco)
        Me.TabPage1.Controls.Add(Me.gridbonecos)
        Me.TabPage1.Controls.Add(Me.radio2)
        Me.TabPage1.Controls.Add(Me.radio1)
        Me.TabPage1.Controls.Add(Me.cbfoto)
        Me.TabPage1.Controls.Add(Me.cbpermite)
        Me.TabPage1.Controls.Add(Me.cbapp)
        Me.TabPage1.Controls.Add(Me.txtsenhapro)
        Me.TabPage1.Controls.Add(Me.txtloginpro)
        Me.TabPage1.Controls.Add(Me.txtformacao)
        Me.TabPage1.Controls.Add(Me.StatusStrip1)
        Me.TabPage1.Controls.Add(Me.cmbatendimento)
        Me.TabPage1.Controls.Add(Me.txtcelular)
        Me.TabPage1.Controls.Add(Me.txttelefone)
        Me.TabPage1.Controls.Add(Me.chksim)
        Me.TabPage1.Controls.Add(Me.sexo)
        Me.TabPage1.Controls.Add(Me.txtcep)
        Me.TabPage1.Controls.Add(Me.chknao)
        Me.TabPage1.Controls.Add(Me.txtendereco)
        Me.TabPage1.Controls.Add(Me.txtemail)
        Me.TabPage1.Controls.Add(Me.txtcidade)
        Me.TabPage1.Controls.Add(Me.txtnome)
        Me.TabPage1.Controls.Add(Me.txtcomissao)
        Me.TabPage1.Controls.Add(Me.txtobservacoes)
        Me.TabPage1.Controls.Add(Me.calendario)
        Me.TabPage1.Controls.Add(Me.txtrg)
        Me.TabPage1.Controls.Add(Me.txtcpf)
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(851, 466)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais do profissional"
        '
        'txtuf
        '
        Me.txtuf.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtuf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuf.ForeColor = System.Drawing.Color.Black
        Me.txtuf.Location = New System.Drawing.Point(333, 122)
        Me.txtuf.Name = "txtuf"
        Me.txtuf.Size = New System.Drawing.Size(59, 22)
        Me.txtuf.TabIndex = 32
        '
        'cbcomunica
        '
        Me.cbcomunica.AutoSize = True
        Me.cbcomunica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcomunica.ForeColor = System.Drawing.Color.Gray
        Me.cbcomunica.Location = New System.Drawing.Point(706, 153)
        Me.cbcomunica.Name = "cbcomunica"
        Me.cbcomunica.Size = New System.Drawing.Size(15, 14)
        Me.cbcomunica.TabIndex = 166
        Me.cbcomunica.UseVisualStyleBackColor = True
        '
        'cbponto
        '
        Me.cbponto.AutoSize = True
        Me.cbponto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbponto.ForeColor = System.Drawing.Color.Gray
        Me.cbponto.Location = New System.Drawing.Point(706, 58)
        Me.cbponto.Name = "cbponto"
        Me.cbponto.Size = New System.Drawing.Size(15, 14)
        Me.cbponto.TabIndex = 165
        Me.cbponto.UseVisualStyleBackColor = True
        '
        'cbcentrodecusto
        '
        Me.cbcentrodecusto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cbcentrodecusto.ForeColor = System.Drawing.Color.Black
        Me.cbcentrodecusto.FormattingEnabled = True
        Me.cbcentrodecusto.Location = New System.Drawing.Point(132, 357)
        Me.cbcentrodecusto.Name = "cbcentrodecusto"
        Me.cbcentrodecusto.Size = New System.Drawing.Size(276, 24)
        Me.cbcentrodecusto.TabIndex = 164
        '
        'tipo
        '
        Me.tipo.FormattingEnabled = True
        Me.tipo.Items.AddRange(New Object() {"Funcionário", "Terceirizado", "Estagiário"})
        Me.tipo.Location = New System.Drawing.Point(558, 140)
        Me.tipo.Name = "tipo"
        Me.tipo.Size = New System.Drawing.Size(121, 23)
        Me.tipo.TabIndex = 163
        Me.tipo.Text = "Selecione"
        '
        'disnao
        '
        Me.disnao.AutoSize = True
        Me.disnao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.disnao.ForeColor = System.Drawing.Color.Gray
        Me.disnao.Location = New System.Drawing.Point(723, 186)
        Me.disnao.Name = "disnao"
        Me.disnao.Size = New System.Drawing.Size(15, 14)
        Me.disnao.TabIndex = 162
        Me.disnao.UseVisualStyleBackColor = True
        '
        'dissim
        '
        Me.dissim.AutoSize = True
        Me.dissim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dissim.ForeColor = System.Drawing.Color.Gray
        Me.dissim.Location = New System.Drawing.Point(595, 186)
        Me.dissim.Name = "dissim"
        Me.dissim.Size = New System.Drawing.Size(15, 14)
        Me.dissim.TabIndex = 161
        Me.dissim.UseVisualStyleBackColor = True
        '
        'aguarde
        '
        Me.aguarde.AutoSize = True
        Me.aguarde.Location = New System.Drawing.Point(591, 258)
        Me.aguarde.Name = "aguarde"
        Me.aguarde.Size = New System.Drawing.Size(206, 15)
        Me.aguarde.TabIndex = 110
        Me.aguarde.Text = "AGUARDE CARREGANDO AVATARES"
        '
        'gravaavatar
        '
        Me.gravaavatar.Location = New System.Drawing.Point(575, 389)
        Me.gravaavatar.Name = "gravaavatar"
        Me.gravaavatar.Size = New System.Drawing.Size(237, 32)
        Me.gravaavatar.TabIndex = 109
        Me.gravaavatar.Text = "Gravar Avatar"
        Me.gravaavatar.UseVisualStyleBackColor = True
        '
        'boneco
        '
        Me.boneco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.boneco.Location = New System.Drawing.Point(642, 284)
        Me.boneco.Name = "boneco"
        Me.boneco.Size = New System.Drawing.Size(100, 94)
        Me.boneco.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.boneco.TabIndex = 108
        Me.boneco.TabStop = False
        '
        'gridbonecos
        '
        Me.gridbonecos.AllowUserToAddRows = False
        Me.gridbonecos.AllowUserToDeleteRows = False
        Me.gridbonecos.AllowUserToResizeColumns = False
        Me.gridbonecos.AllowUserToResizeRows = False
        Me.gridbonecos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridbonecos.Location = New System.Drawing.Point(575, 274)
        Me.gridbonecos.MultiSelect = False
        Me.gridbonecos.Name = "gridbonecos"
        Me.gridbonecos.ReadOnly = True
        Me.gridbonecos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.gridbonecos.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridbonecos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gridbonecos.Size = New System.Drawing.Size(237, 113)
        Me.gridbonecos.TabIndex = 108
        '
        'radio2
        '
        Me.radio2.AutoSize = True
        Me.radio2.Location = New System.Drawing.Point(293, 288)
        Me.radio2.Name = "radio2"
        Me.radio2.Size = New System.Drawing.Size(14, 13)
        Me.radio2.TabIndex = 107
        Me.radio2.UseVisualStyleBackColor = True
        '
        'radio1
        '
        Me.radio1.AutoSize = True
        Me.radio1.Checked = True
        Me.radio1.Location = New System.Drawing.Point(147, 288)
        Me.radio1.Name = "radio1"
        Me.radio1.Size = New System.Drawing.Size(14, 13)
        Me.radio1.TabIndex = 106
        Me.radio1.TabStop = True
        Me.radio1.UseVisualStyleBackColor = True
        '
        'cbfoto
        '
        Me.cbfoto.AutoSize = True
        Me.cbfoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbfoto.ForeColor = System.Drawing.Color.Gray
        Me.cbfoto.Location = New System.Drawing.Point(705, 122)
        Me.cbfoto.Name = "cbfoto"
        Me.cbfoto.Size = New System.Drawing.Size(15, 14)
        Me.cbfoto.TabIndex = 105
        Me.cbfoto.UseVisualStyleBackColor = True
        '
        'cbpermite
        '
        Me.cbpermite.AutoSize = True
        Me.cbpermite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpermite.ForeColor = System.Drawing.Color.Gray
        Me.cbpermite.Location = New System.Drawing.Point(705, 88)
        Me.cbpermite.Name = "cbpermite"
        Me.cbpermite.Size = New System.Drawing.Size(15, 14)
        Me.cbpermite.TabIndex = 104
        Me.cbpermite.UseVisualStyleBackColor = True
        '
        'cbapp
        '
        Me.cbapp.AutoSize = True
        Me.cbapp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbapp.ForeColor = System.Drawing.Color.Gray
        Me.cbapp.Location = New System.Drawing.Point(705, 29)
        Me.cbapp.Name = "cbapp"
        Me.cbapp.Size = New System.Drawing.Size(15, 14)
        Me.cbapp.TabIndex = 103
        Me.cbapp.UseVisualStyleBackColor = True
        '
        'txtsenhapro
        '
        Me.txtsenhapro.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtsenhapro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsenhapro.ForeColor = System.Drawing.Color.Black
        Me.txtsenhapro.Location = New System.Drawing.Point(557, 106)
        Me.txtsenhapro.Name = "txtsenhapro"
        Me.txtsenhapro.Size = New System.Drawing.Size(122, 22)
        Me.txtsenhapro.TabIndex = 102
        '
        'txtloginpro
        '
        Me.txtloginpro.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtloginpro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtloginpro.ForeColor = System.Drawing.Color.Black
        Me.txtloginpro.Location = New System.Drawing.Point(558, 72)
        Me.txtloginpro.Name = "txtloginpro"
        Me.txtloginpro.Size = New System.Drawing.Size(122, 21)
        Me.txtloginpro.TabIndex = 101
        '
        'txtformacao
        '
        Me.txtformacao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtformacao.ForeColor = System.Drawing.Color.Black
        Me.txtformacao.FormattingEnabled = True
        Me.txtformacao.Location = New System.Drawing.Point(132, 321)
        Me.txtformacao.Name = "txtformacao"
        Me.txtformacao.Size = New System.Drawing.Size(276, 24)
        Me.txtformacao.TabIndex = 70
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton7, Me.ToolStripSeparator3, Me.ToolStripButton8, Me.ToolStripSeparator4, Me.ToolStripButton9, Me.ToolStripSeparator5, Me.ToolStripButton10})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 421)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(845, 42)
        Me.StatusStrip1.TabIndex = 100
        Me.StatusStrip1.TabStop = True
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Image = My.Resources.Resources.volta
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(80, 40)
        Me.ToolStripButton1.Text = "&Cancela"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton7.Image = My.Resources.Resources.busca
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(90, 40)
        Me.ToolStripButton7.Text = "&Pesquisar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton8.Image = My.Resources.Resources.gravar
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(66, 40)
        Me.ToolStripButton8.Text = "&Grava"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton9.Image = My.Resources.Resources.remove
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(72, 40)
        Me.ToolStripButton9.Text = "&Excluir"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton10.Image = My.Resources.Resources.novo2
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(60, 40)
        Me.ToolStripButton10.Text = "&Novo"
        '
        'cmbatendimento
        '
        Me.cmbatendimento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbatendimento.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbatendimento.ForeColor = System.Drawing.Color.Black
        Me.cmbatendimento.FormattingEnabled = True
        Me.cmbatendimento.Items.AddRange(New Object() {"M", "F", "Misto"})
        Me.cmbatendimento.Location = New System.Drawing.Point(133, 204)
        Me.cmbatendimento.Name = "cmbatendimento"
        Me.cmbatendimento.Size = New System.Drawing.Size(111, 24)
        Me.cmbatendimento.TabIndex = 45
        '
        'txtcelular
        '
        Me.txtcelular.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtcelular.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcelular.ForeColor = System.Drawing.Color.Black
        Me.txtcelular.Location = New System.Drawing.Point(274, 50)
        Me.txtcelular.Mask = "(99) 00000-0000"
        Me.txtcelular.Name = "txtcelular"
        Me.txtcelular.Size = New System.Drawing.Size(100, 22)
        Me.txtcelular.TabIndex = 20
        '
        'txttelefone
        '
        Me.txttelefone.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txttelefone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelefone.ForeColor = System.Drawing.Color.Black
        Me.txttelefone.Location = New System.Drawing.Point(130, 50)
        Me.txttelefone.Mask = "(99) 0000-0000"
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Size = New System.Drawing.Size(100, 22)
        Me.txttelefone.TabIndex = 5
        '
        'chksim
        '
        Me.chksim.AutoSize = True
        Me.chksim.BackColor = System.Drawing.Color.Transparent
        Me.chksim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksim.Location = New System.Drawing.Point(135, 251)
        Me.chksim.Name = "chksim"
        Me.chksim.Size = New System.Drawing.Size(15, 14)
        Me.chksim.TabIndex = 55
        Me.chksim.UseVisualStyleBackColor = False
        '
        'sexo
        '
        Me.sexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sexo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sexo.ForeColor = System.Drawing.Color.Black
        Me.sexo.FormattingEnabled = True
        Me.sexo.Items.AddRange(New Object() {"M", "F"})
        Me.sexo.Location = New System.Drawing.Point(321, 203)
        Me.sexo.Name = "sexo"
        Me.sexo.Size = New System.Drawing.Size(72, 24)
        Me.sexo.TabIndex = 50
        '
        'txtcep
        '
        Me.txtcep.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtcep.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcep.ForeColor = System.Drawing.Color.Black
        Me.txtcep.Location = New System.Drawing.Point(296, 393)
        Me.txtcep.Mask = "00000-000"
        Me.txtcep.Name = "txtcep"
        Me.txtcep.Size = New System.Drawing.Size(73, 22)
        Me.txtcep.TabIndex = 35
        '
        'chknao
        '
        Me.chknao.AutoSize = True
        Me.chknao.BackColor = System.Drawing.Color.Transparent
        Me.chknao.BackgroundImage = My.Resources.Resources.fundomaipulacaonovo
        Me.chknao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chknao.Location = New System.Drawing.Point(191, 251)
        Me.chknao.Name = "chknao"
        Me.chknao.Size = New System.Drawing.Size(15, 14)
        Me.chknao.TabIndex = 60
        Me.chknao.UseVisualStyleBackColor = False
        '
        'txtendereco
        '
        Me.txtendereco.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtendereco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtendereco.ForeColor = System.Drawing.Color.Black
        Me.txtendereco.Location = New System.Drawing.Point(130, 87)
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(261, 22)
        Me.txtendereco.TabIndex = 25
        '
        'txtemail
        '
        Me.txtemail.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtemail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.ForeColor = System.Drawing.Color.Black
        Me.txtemail.Location = New System.Drawing.Point(131, 160)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(232, 22)
        Me.txtemail.TabIndex = 40
        '
        'txtcidade
        '
        Me.txtcidade.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtcidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcidade.ForeColor = System.Drawing.Color.Black
        Me.txtcidade.Location = New System.Drawing.Point(131, 123)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(167, 22)
        Me.txtcidade.TabIndex = 30
        '
        'txtnome
        '
        Me.txtnome.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtnome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.ForeColor = System.Drawing.Color.Black
        Me.txtnome.Location = New System.Drawing.Point(130, 13)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(261, 22)
        Me.txtnome.TabIndex = 1
        '
        'txtcomissao
        '
        Me.txtcomissao.BackColor = System.Drawing.Color.Thistle
        Me.txtcomissao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcomissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcomissao.ForeColor = System.Drawing.Color.Red
        Me.txtcomissao.Location = New System.Drawing.Point(323, 247)
        Me.txtcomissao.Name = "txtcomissao"
        Me.txtcomissao.Size = New System.Drawing.Size(70, 19)
        Me.txtcomissao.TabIndex = 65
        Me.txtcomissao.Text = "0"
        Me.txtcomissao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtobservacoes
        '
        Me.txtobservacoes.BackColor = System.Drawing.Color.Ivory
        Me.txtobservacoes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtobservacoes.ForeColor = System.Drawing.Color.Black
        Me.txtobservacoes.Location = New System.Drawing.Point(560, 214)
        Me.txtobservacoes.Multiline = True
        Me.txtobservacoes.Name = "txtobservacoes"
        Me.txtobservacoes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtobservacoes.Size = New System.Drawing.Size(269, 40)
        Me.txtobservacoes.TabIndex = 95
        '
        'calendario
        '
        Me.calendario.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.CalendarMonthBackground = System.Drawing.Color.LavenderBlush
        Me.calendario.CalendarTitleBackColor = System.Drawing.Color.Thistle
        Me.calendario.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.calendario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.calendario.Location = New System.Drawing.Point(132, 395)
        Me.calendario.Name = "calendario"
        Me.calendario.Size = New System.Drawing.Size(84, 21)
        Me.calendario.TabIndex = 80
        '
        'txtrg
        '
        Me.txtrg.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrg.ForeColor = System.Drawing.Color.Black
        Me.txtrg.Location = New System.Drawing.Point(557, 8)
        Me.txtrg.Mask = "00.000.000-0"
        Me.txtrg.Name = "txtrg"
        Me.txtrg.Size = New System.Drawing.Size(123, 21)
        Me.txtrg.TabIndex = 85
        '
        'txtcpf
        '
        Me.txtcpf.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtcpf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcpf.ForeColor = System.Drawing.Color.Black
        Me.txtcpf.Location = New System.Drawing.Point(557, 40)
        Me.txtcpf.Mask = "000-000-000-00"
        Me.txtcpf.Name = "txtcpf"
        Me.txtcpf.Size = New System.Drawing.Size(123, 21)
        Me.txtcpf.TabIndex = 90
        '
        'TabPage4
        '
        Me.TabPage4.BackgroundImage = My.Resources.Resources.fundotabpro4
        Me.TabPage4.Controls.Add(Me.log)
        Me.TabPage4.Controls.Add(Me.lat)
        Me.TabPage4.Controls.Add(Me.longi)
        Me.TabPage4.Controls.Add(Me.lati)
        Me.TabPage4.Controls.Add(Me.numnumero)
        Me.TabPage4.Controls.Add(Me.nomedenovo)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.site)
        Me.TabPage4.Controls.Add(Me.chkdomingo)
        Me.TabPage4.Controls.Add(Me.chksabado)
        Me.TabPage4.Controls.Add(Me.chksexta)
        Me.TabPage4.Controls.Add(Me.chkquinta)
        Me.TabPage4.Controls.Add(Me.chkquarta)
        Me.TabPage4.Controls.Add(Me.chkterca)
        Me.TabPage4.Controls.Add(Me.chksegunda)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(851, 466)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Configurações para o profissional"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'log
        '
        Me.log.AutoSize = True
        Me.log.Location = New System.Drawing.Point(677, 286)
        Me.log.Name = "log"
        Me.log.Size = New System.Drawing.Size(63, 15)
        Me.log.TabIndex = 270
        Me.log.Text = "Longitude"
        '
        'lat
        '
        Me.lat.AutoSize = True
        Me.lat.Location = New System.Drawing.Point(530, 286)
        Me.lat.Name = "lat"
        Me.lat.Size = New System.Drawing.Size(53, 15)
        Me.lat.TabIndex = 269
        Me.lat.Text = "Latitude"
        '
        'longi
        '
        Me.longi.BackColor = System.Drawing.SystemColors.Control
        Me.longi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.longi.ForeColor = System.Drawing.Color.Black
        Me.longi.Location = New System.Drawing.Point(679, 306)
        Me.longi.Name = "longi"
        Me.longi.Size = New System.Drawing.Size(122, 22)
        Me.longi.TabIndex = 268
        '
        'lati
        '
        Me.lati.BackColor = System.Drawing.SystemColors.Control
        Me.lati.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lati.ForeColor = System.Drawing.Color.Black
        Me.lati.Location = New System.Drawing.Point(532, 306)
        Me.lati.Name = "lati"
        Me.lati.Size = New System.Drawing.Size(122, 21)
        Me.lati.TabIndex = 267
        '
        'numnumero
        '
        Me.numnumero.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numnumero.ForeColor = System.Drawing.Color.Red
        Me.numnumero.Location = New System.Drawing.Point(373, 301)
        Me.numnumero.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numnumero.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numnumero.Name = "numnumero"
        Me.numnumero.ReadOnly = True
        Me.numnumero.Size = New System.Drawing.Size(120, 29)
        Me.numnumero.TabIndex = 266
        Me.numnumero.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nomedenovo
        '
        Me.nomedenovo.AutoSize = True
        Me.nomedenovo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomedenovo.ForeColor = System.Drawing.Color.Black
        Me.nomedenovo.Location = New System.Drawing.Point(178, 25)
        Me.nomedenovo.Name = "nomedenovo"
        Me.nomedenovo.Size = New System.Drawing.Size(0, 18)
        Me.nomedenovo.TabIndex = 265
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Candara", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.salvar21
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(334, 398)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(183, 46)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Salvar alterações"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'site
        '
        Me.site.AutoSize = True
        Me.site.BackColor = System.Drawing.Color.Transparent
        Me.site.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.site.ForeColor = System.Drawing.Color.DarkMagenta
        Me.site.Location = New System.Drawing.Point(511, 75)
        Me.site.Name = "site"
        Me.site.Size = New System.Drawing.Size(15, 14)
        Me.site.TabIndex = 1
        Me.site.UseVisualStyleBackColor = False
        '
        'chkdomingo
        '
        Me.chkdomingo.AutoSize = True
        Me.chkdomingo.BackColor = System.Drawing.Color.Transparent
        Me.chkdomingo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkdomingo.FlatAppearance.BorderSize = 2
        Me.chkdomingo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkdomingo.ForeColor = System.Drawing.Color.Purple
        Me.chkdomingo.Location = New System.Drawing.Point(705, 225)
        Me.chkdomingo.Name = "chkdomingo"
        Me.chkdomingo.Size = New System.Drawing.Size(15, 14)
        Me.chkdomingo.TabIndex = 35
        Me.chkdomingo.UseVisualStyleBackColor = True
        '
        'chksabado
        '
        Me.chksabado.AutoSize = True
        Me.chksabado.BackColor = System.Drawing.Color.Transparent
        Me.chksabado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksabado.ForeColor = System.Drawing.Color.Purple
        Me.chksabado.Location = New System.Drawing.Point(594, 225)
        Me.chksabado.Name = "chksabado"
        Me.chksabado.Size = New System.Drawing.Size(15, 14)
        Me.chksabado.TabIndex = 30
        Me.chksabado.UseVisualStyleBackColor = False
        '
        'chksexta
        '
        Me.chksexta.AutoSize = True
        Me.chksexta.BackColor = System.Drawing.Color.Transparent
        Me.chksexta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksexta.ForeColor = System.Drawing.Color.Purple
        Me.chksexta.Location = New System.Drawing.Point(482, 225)
        Me.chksexta.Name = "chksexta"
        Me.chksexta.Size = New System.Drawing.Size(15, 14)
        Me.chksexta.TabIndex = 25
        Me.chksexta.UseVisualStyleBackColor = False
        '
        'chkquinta
        '
        Me.chkquinta.AutoSize = True
        Me.chkquinta.BackColor = System.Drawing.Color.Transparent
        Me.chkquinta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkquinta.ForeColor = System.Drawing.Color.Purple
        Me.chkquinta.Location = New System.Drawing.Point(373, 225)
        Me.chkquinta.Name = "chkquinta"
        Me.chkquinta.Size = New System.Drawing.Size(15, 14)
        Me.chkquinta.TabIndex = 20
        Me.chkquinta.UseVisualStyleBackColor = False
        '
        'chkquarta
        '
        Me.chkquarta.AutoSize = True
        Me.chkquarta.BackColor = System.Drawing.Color.Transparent
        Me.chkquarta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkquarta.ForeColor = System.Drawing.Color.Purple
        Me.chkquarta.Location = New System.Drawing.Point(264, 225)
        Me.chkquarta.Name = "chkquarta"
        Me.chkquarta.Size = New System.Drawing.Size(15, 14)
        Me.chkquarta.TabIndex = 15
        Me.chkquarta.UseVisualStyleBackColor = False
        '
        'chkterca
        '
        Me.chkterca.AutoSize = True
        Me.chkterca.BackColor = System.Drawing.Color.Transparent
        Me.chkterca.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkterca.ForeColor = System.Drawing.Color.Purple
        Me.chkterca.Location = New System.Drawing.Point(161, 224)
        Me.chkterca.Name = "chkterca"
        Me.chkterca.Size = New System.Drawing.Size(15, 14)
        Me.chkterca.TabIndex = 10
        Me.chkterca.UseVisualStyleBackColor = False
        '
        'chksegunda
        '
        Me.chksegunda.AutoSize = True
        Me.chksegunda.BackColor = System.Drawing.Color.Transparent
        Me.chksegunda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksegunda.ForeColor = System.Drawing.Color.Purple
        Me.chksegunda.Location = New System.Drawing.Point(43, 224)
        Me.chksegunda.Name = "chksegunda"
        Me.chksegunda.Size = New System.Drawing.Size(15, 14)
        Me.chksegunda.TabIndex = 5
        Me.chksegunda.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = My.Resources.Resources.cadprotab5_fw
        Me.TabPage5.Controls.Add(Me.tempoimagem)
        Me.TabPage5.Controls.Add(Me.titulofoto2)
        Me.TabPage5.Controls.Add(Me.titulofoto)
        Me.TabPage5.Controls.Add(Me.lstDispositivos)
        Me.TabPage5.Controls.Add(Me.lblDevice)
        Me.TabPage5.Controls.Add(Me.cam)
        Me.TabPage5.Controls.Add(Me.driver)
        Me.TabPage5.Controls.Add(Me.cboprofissional)
        Me.TabPage5.Controls.Add(Me.titulo)
        Me.TabPage5.Controls.Add(Me.btnvoltar)
        Me.TabPage5.Controls.Add(Me.btnSalvar)
        Me.TabPage5.Controls.Add(Me.btnsalvar2)
        Me.TabPage5.Controls.Add(Me.capcap)
        Me.TabPage5.Controls.Add(Me.btnIniciar)
        Me.TabPage5.Controls.Add(Me.btnParar)
        Me.TabPage5.Controls.Add(Me.picCaptura)
        Me.TabPage5.Controls.Add(Me.vaso)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(851, 466)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Manipulação de Imagens"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'tempoimagem
        '
        Me.tempoimagem.Image = My.Resources.Resources.tempo1
        Me.tempoimagem.Location = New System.Drawing.Point(347, 105)
        Me.tempoimagem.Name = "tempoimagem"
        Me.tempoimagem.Size = New System.Drawing.Size(148, 167)
        Me.tempoimagem.TabIndex = 5073
        Me.tempoimagem.TabStop = False
        '
        'titulofoto2
        '
        Me.titulofoto2.AutoSize = True
        Me.titulofoto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulofoto2.ForeColor = System.Drawing.Color.Black
        Me.titulofoto2.Location = New System.Drawing.Point(11, 40)
        Me.titulofoto2.Name = "titulofoto2"
        Me.titulofoto2.Size = New System.Drawing.Size(135, 16)
        Me.titulofoto2.TabIndex = 5072
        Me.titulofoto2.Text = "Foto Selecionada:"
        '
        'titulofoto
        '
        Me.titulofoto.AutoSize = True
        Me.titulofoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulofoto.ForeColor = System.Drawing.Color.Black
        Me.titulofoto.Location = New System.Drawing.Point(11, 38)
        Me.titulofoto.Name = "titulofoto"
        Me.titulofoto.Size = New System.Drawing.Size(135, 16)
        Me.titulofoto.TabIndex = 5071
        Me.titulofoto.Text = "Foto Selecionada:"
        '
        'lstDispositivos
        '
        Me.lstDispositivos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lstDispositivos.BackColor = System.Drawing.Color.GhostWhite
        Me.lstDispositivos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstDispositivos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDispositivos.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lstDispositivos.ItemHeight = 15
        Me.lstDispositivos.Location = New System.Drawing.Point(123, 18)
        Me.lstDispositivos.Name = "lstDispositivos"
        Me.lstDispositivos.Size = New System.Drawing.Size(352, 15)
        Me.lstDispositivos.TabIndex = 5069
        '
        'lblDevice
        '
        Me.lblDevice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lblDevice.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDevice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevice.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDevice.ItemHeight = 15
        Me.lblDevice.Location = New System.Drawing.Point(526, 23)
        Me.lblDevice.Name = "lblDevice"
        Me.lblDevice.Size = New System.Drawing.Size(273, 15)
        Me.lblDevice.TabIndex = 5068
        '
        'cam
        '
        Me.cam.Image = My.Resources.Resources.cam3
        Me.cam.Location = New System.Drawing.Point(488, 15)
        Me.cam.Name = "cam"
        Me.cam.Size = New System.Drawing.Size(28, 29)
        Me.cam.TabIndex = 5067
        Me.cam.TabStop = False
        '
        'driver
        '
        Me.driver.Image = My.Resources.Resources.driver
        Me.driver.Location = New System.Drawing.Point(71, 17)
        Me.driver.Name = "driver"
        Me.driver.Size = New System.Drawing.Size(34, 18)
        Me.driver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.driver.TabIndex = 5066
        Me.driver.TabStop = False
        '
        'cboprofissional
        '
        Me.cboprofissional.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprofissional.ForeColor = System.Drawing.Color.Black
        Me.cboprofissional.Image = My.Resources.Resources.btnfolder
        Me.cboprofissional.Location = New System.Drawing.Point(507, 75)
        Me.cboprofissional.Name = "cboprofissional"
        Me.cboprofissional.Size = New System.Drawing.Size(261, 132)
        Me.cboprofissional.TabIndex = 5057
        Me.cboprofissional.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'titulo
        '
        Me.titulo.Image = My.Resources.Resources.oque1
        Me.titulo.Location = New System.Drawing.Point(149, 5)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(468, 58)
        Me.titulo.TabIndex = 5064
        Me.titulo.TabStop = False
        '
        'btnvoltar
        '
        Me.btnvoltar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnvoltar.ForeColor = System.Drawing.Color.Black
        Me.btnvoltar.Image = My.Resources.Resources.volta1
        Me.btnvoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnvoltar.Location = New System.Drawing.Point(638, 387)
        Me.btnvoltar.Name = "btnvoltar"
        Me.btnvoltar.Size = New System.Drawing.Size(178, 61)
        Me.btnvoltar.TabIndex = 5063
        Me.btnvoltar.Text = "Voltar para opções"
        Me.btnvoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSalvar
        '
        Me.btnSalvar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.btnSalvar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.ForeColor = System.Drawing.Color.Black
        Me.btnSalvar.Image = My.Resources.Resources.save
        Me.btnSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalvar.Location = New System.Drawing.Point(225, 385)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(194, 63)
        Me.btnSalvar.TabIndex = 5061
        Me.btnSalvar.Text = "Salvar Imagem"
        Me.btnSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnsalvar2
        '
        Me.btnsalvar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.btnsalvar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsalvar2.ForeColor = System.Drawing.Color.Black
        Me.btnsalvar2.Image = My.Resources.Resources.save
        Me.btnsalvar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsalvar2.Location = New System.Drawing.Point(435, 386)
        Me.btnsalvar2.Name = "btnsalvar2"
        Me.btnsalvar2.Size = New System.Drawing.Size(194, 63)
        Me.btnsalvar2.TabIndex = 5062
        Me.btnsalvar2.Text = "Procurar Imagem"
        Me.btnsalvar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'capcap
        '
        Me.capcap.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capcap.ForeColor = System.Drawing.Color.Black
        Me.capcap.Image = My.Resources.Resources.camera1
        Me.capcap.Location = New System.Drawing.Point(507, 222)
        Me.capcap.Name = "capcap"
        Me.capcap.Size = New System.Drawing.Size(261, 132)
        Me.capcap.TabIndex = 5058
        Me.capcap.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnIniciar
        '
        Me.btnIniciar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIniciar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIniciar.ForeColor = System.Drawing.Color.ForestGreen
        Me.btnIniciar.Image = My.Resources.Resources.camon
        Me.btnIniciar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIniciar.Location = New System.Drawing.Point(21, 386)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.Size = New System.Drawing.Size(194, 64)
        Me.btnIniciar.TabIndex = 5060
        Me.btnIniciar.Text = "iniciar Webcam"
        Me.btnIniciar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnParar
        '
        Me.btnParar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParar.ForeColor = System.Drawing.Color.Black
        Me.btnParar.Image = My.Resources.Resources.camoff
        Me.btnParar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnParar.Location = New System.Drawing.Point(441, 388)
        Me.btnParar.Name = "btnParar"
        Me.btnParar.Size = New System.Drawing.Size(194, 64)
        Me.btnParar.TabIndex = 5065
        Me.btnParar.Text = "Parar Visualização"
        Me.btnParar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'picCaptura
        '
        Me.picCaptura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCaptura.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picCaptura.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCaptura.InitialImage = Nothing
        Me.picCaptura.Location = New System.Drawing.Point(40, 63)
        Me.picCaptura.Name = "picCaptura"
        Me.picCaptura.Size = New System.Drawing.Size(310, 299)
        Me.picCaptura.TabIndex = 5059
        Me.picCaptura.TabStop = False
        '
        'vaso
        '
        Me.vaso.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vaso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.vaso.Location = New System.Drawing.Point(28, 63)
        Me.vaso.Name = "vaso"
        Me.vaso.Size = New System.Drawing.Size(310, 299)
        Me.vaso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.vaso.TabIndex = 5070
        Me.vaso.TabStop = False
        '
        'cboperadoraoutros
        '
        Me.cboperadoraoutros.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboperadoraoutros.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboperadoraoutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboperadoraoutros.FormattingEnabled = True
        Me.cboperadoraoutros.Location = New System.Drawing.Point(210, 12)
        Me.cboperadoraoutros.Name = "cboperadoraoutros"
        Me.cboperadoraoutros.Size = New System.Drawing.Size(137, 24)
        Me.cboperadoraoutros.TabIndex = 293
        Me.cboperadoraoutros.Text = "Selecione"
        Me.cboperadoraoutros.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(363, 1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(122, 22)
        Me.TextBox1.TabIndex = 160
        Me.TextBox1.Visible = False
        '
        'txttelefone2
        '
        Me.txttelefone2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txttelefone2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelefone2.ForeColor = System.Drawing.Color.Black
        Me.txttelefone2.Location = New System.Drawing.Point(504, 1)
        Me.txttelefone2.Mask = "(99) 0000-0000"
        Me.txttelefone2.Name = "txttelefone2"
        Me.txttelefone2.Size = New System.Drawing.Size(100, 22)
        Me.txttelefone2.TabIndex = 10
        Me.txttelefone2.Visible = False
        '
        'txttelreffamilia
        '
        Me.txttelreffamilia.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txttelreffamilia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelreffamilia.ForeColor = System.Drawing.Color.Black
        Me.txttelreffamilia.Location = New System.Drawing.Point(610, 3)
        Me.txttelreffamilia.Mask = "(99) 0000-0000"
        Me.txttelreffamilia.Name = "txttelreffamilia"
        Me.txttelreffamilia.Size = New System.Drawing.Size(100, 22)
        Me.txttelreffamilia.TabIndex = 75
        Me.txttelreffamilia.Visible = False
        '
        'txtid
        '
        Me.txtid.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.ForeColor = System.Drawing.Color.Black
        Me.txtid.Location = New System.Drawing.Point(712, 3)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(122, 22)
        Me.txtid.TabIndex = 106
        '
        'selecionar
        '
        Me.selecionar.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'cadastrofuncionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundocadastrofuncionario
        Me.ClientSize = New System.Drawing.Size(855, 578)
        Me.Controls.Add(Me.cboperadoraoutros)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txttelreffamilia)
        Me.Controls.Add(Me.txttelefone2)
        Me.Controls.Add(Me.TextBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(874, 617)
        Me.MinimumSize = New System.Drawing.Size(858, 617)
        Me.Name = "cadastrofuncionario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Funcionários"
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.picok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.boneco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridbonecos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.numnumero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.tempoimagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.driver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.titulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
