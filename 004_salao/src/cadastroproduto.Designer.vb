Partial Class cadastroproduto
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadastroproduto))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtinfopro = New System.Windows.Forms.TextBox()
        Me.txtaditivos = New System.Windows.Forms.Label()
        Me.rdbpacote = New System.Windows.Forms.RadioButton()
        Me.rdbgift = New System.Windows.Forms.RadioButton()
        Me.rdbsessao = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.datavinculo = New System.Windows.Forms.DataGridView()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.lbselecione3 = New System.Windows.Forms.Label()
        Me.lbselecione2 = New System.Windows.Forms.Label()
        Me.lbsessao = New System.Windows.Forms.Label()
        Me.lbpacote = New System.Windows.Forms.Label()
        Me.numeric = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.aditivos = New System.Windows.Forms.RadioButton()
        Me.rdbcomum = New System.Windows.Forms.RadioButton()
        Me.lbcomum = New System.Windows.Forms.Label()
        Me.lbSELECIONE = New System.Windows.Forms.Label()
        Me.picSELECIONE = New System.Windows.Forms.PictureBox()
        Me.site = New System.Windows.Forms.CheckBox()
        Me.minuto = New System.Windows.Forms.ComboBox()
        Me.hora = New System.Windows.Forms.ComboBox()
        Me.txtcategoria = New System.Windows.Forms.TextBox()
        Me.txtdescricao = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnduvida = New System.Windows.Forms.Button()
        Me.cbvinculo = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.lbvinculo = New System.Windows.Forms.Label()
        Me.lbidsessao = New System.Windows.Forms.Label()
        Me.btnpro = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cbpacote = New System.Windows.Forms.ComboBox()
        Me.txtservcomum = New System.Windows.Forms.Label()
        Me.lblgift = New System.Windows.Forms.Label()
        Me.lblnumservice = New System.Windows.Forms.Label()
        Me.lbtitsessao = New System.Windows.Forms.Label()
        Me.lbtitpacote = New System.Windows.Forms.Label()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.nomemostra = New System.Windows.Forms.Label()
        Me.txtpreco = New System.Windows.Forms.TextBox()
        Me.lbtxtpreco = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CADASTROSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CADASTRODEPRODUTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALTERAÇÃODEGRUPOSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALTERAÇÃODEPRODUTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtvalor = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbtitulogeral = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtidproduto = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.xc = New System.Windows.Forms.GroupBox()
        Me.ckativo = New System.Windows.Forms.CheckBox()
        Me.txtobs = New System.Windows.Forms.TextBox()
        Me.txtncm = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbtipo = New System.Windows.Forms.ComboBox()
        Me.txtfabricante = New System.Windows.Forms.TextBox()
        Me.txtcodigoprod = New System.Windows.Forms.TextBox()
        Me.txtlocal = New System.Windows.Forms.TextBox()
        Me.txtestinicial = New System.Windows.Forms.TextBox()
        Me.lblestoque = New System.Windows.Forms.Label()
        Me.txtestideal = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtvalorvenda = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtvalorcusto = New System.Windows.Forms.TextBox()
        Me.txtporcentagem = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtestmin = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbgrupo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtnomprod = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtnomegrupo = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.btngravacentrodecusto = New System.Windows.Forms.Button()
        Me.txtcentrodecusto = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gridgrupo = New System.Windows.Forms.DataGridView()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.titulodatagrid = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cloneporcentagem = New System.Windows.Forms.TextBox()
        Me.cloneqtd = New System.Windows.Forms.TextBox()
        Me.clonevlcusto = New System.Windows.Forms.TextBox()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESTOQUEATUALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PRODUTOSEMFALTAToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.labelnumprodu = New System.Windows.Forms.Label()
        Me.txtnumprodu = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.tituloapaga = New System.Windows.Forms.Label()
        Me.textocod = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cbopag = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbcentrodecusto = New System.Windows.Forms.ComboBox()
        Me.cbfornecedor = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtmarginlucro = New System.Windows.Forms.TextBox()
        Me.txtvlenda = New System.Windows.Forms.TextBox()
        Me.txtqtdcomprada = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.txtvalorunitario = New System.Windows.Forms.TextBox()
        Me.txtvalortotal = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtlote = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.datavalidade = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.textapresentacao = New System.Windows.Forms.TextBox()
        Me.txtloc = New System.Windows.Forms.TextBox()
        Me.txtnumproduto = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.detcompras = New System.Windows.Forms.DataGridView()
        Me.dgdestoqueentrada = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtlinha = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtcoluna = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtqtd = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtinifin = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.txtitini = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.gridcontas = New System.Windows.Forms.DataGridView()
        Me.idproduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomeproduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.centrodecusto = New System.Windows.Forms.ComboBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.grademovimento = New System.Windows.Forms.DataGridView()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.PRODUTOSEMFALTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cachedrelproduto4 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto1 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto3 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto2 = New salao.Cachedrelproduto()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.datavinculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picSELECIONE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.xc.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.gridgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.txtqtdcomprada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.detcompras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdestoqueentrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.gridcontas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1008, 555)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.fundorpodutoeservico_fw
        Me.TabPage1.Controls.Add(Me.txtinfopro)
        Me.TabPage1.Controls.Add(Me.txtaditivos)
        Me.TabPage1.Controls.Add(Me.rdbpacote)
        Me.TabPage1.Controls.Add(Me.rdbgift)
        Me.TabPage1.Controls.Add(Me.rdbsessao)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.ck3)
        Me.TabPage1.Controls.Add(Me.lbselecione3)
        Me.TabPage1.Controls.Add(Me.lbselecione2)
        Me.TabPage1.Controls.Add(Me.lbsessao)
        Me.TabPage1.Controls.Add(Me.lbpacote)
        Me.TabPage1.Controls.Add(Me.numeric)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.site)
        Me.TabPage1.Controls.Add(Me.minuto)
        Me.TabPage1.Controls.Add(Me.hora)
        Me.TabPage1.Controls.Add(Me.txtcategoria)
        Me.TabPage1.Controls.Add(Me.txtdescricao)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.StatusStrip1)
        Me.TabPage1.Controls.Add(Me.txtid)
        Me.TabPage1.Controls.Add(Me.panel2)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.cbpacote)
        Me.TabPage1.Controls.Add(Me.txtservcomum)
        Me.TabPage1.Controls.Add(Me.lblgift)
        Me.TabPage1.Controls.Add(Me.lblnumservice)
        Me.TabPage1.Controls.Add(Me.lbtitsessao)
        Me.TabPage1.Controls.Add(Me.lbtitpacote)
        Me.TabPage1.Controls.Add(Me.txtnome)
        Me.TabPage1.Controls.Add(Me.nomemostra)
        Me.TabPage1.Controls.Add(Me.txtpreco)
        Me.TabPage1.Controls.Add(Me.lbtxtpreco)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1000, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CADASTRO DE SERVIÇOS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtinfopro
        '
        Me.txtinfopro.BackColor = System.Drawing.Color.Ivory
        Me.txtinfopro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtinfopro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinfopro.ForeColor = System.Drawing.Color.Black
        Me.txtinfopro.Location = New System.Drawing.Point(717, 285)
        Me.txtinfopro.Multiline = True
        Me.txtinfopro.Name = "txtinfopro"
        Me.txtinfopro.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtinfopro.Size = New System.Drawing.Size(260, 122)
        Me.txtinfopro.TabIndex = 434
        '
        'txtaditivos
        '
        Me.txtaditivos.AutoSize = True
        Me.txtaditivos.BackColor = System.Drawing.Color.Transparent
        Me.txtaditivos.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaditivos.ForeColor = System.Drawing.Color.Black
        Me.txtaditivos.Location = New System.Drawing.Point(427, 141)
        Me.txtaditivos.Name = "txtaditivos"
        Me.txtaditivos.Size = New System.Drawing.Size(116, 25)
        Me.txtaditivos.TabIndex = 433
        Me.txtaditivos.Text = "ADITIVOS"
        '
        'rdbpacote
        '
        Me.rdbpacote.AutoSize = True
        Me.rdbpacote.Location = New System.Drawing.Point(39, 407)
        Me.rdbpacote.Name = "rdbpacote"
        Me.rdbpacote.Size = New System.Drawing.Size(14, 13)
        Me.rdbpacote.TabIndex = 40
        Me.rdbpacote.UseVisualStyleBackColor = True
        Me.rdbpacote.Visible = False
        '
        'rdbgift
        '
        Me.rdbgift.AutoSize = True
        Me.rdbgift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbgift.Location = New System.Drawing.Point(48, 333)
        Me.rdbgift.Name = "rdbgift"
        Me.rdbgift.Size = New System.Drawing.Size(72, 19)
        Me.rdbgift.TabIndex = 60
        Me.rdbgift.Text = "Gift Card"
        Me.rdbgift.UseVisualStyleBackColor = True
        Me.rdbgift.Visible = False
        '
        'rdbsessao
        '
        Me.rdbsessao.AutoSize = True
        Me.rdbsessao.Location = New System.Drawing.Point(102, 406)
        Me.rdbsessao.Name = "rdbsessao"
        Me.rdbsessao.Size = New System.Drawing.Size(14, 13)
        Me.rdbsessao.TabIndex = 50
        Me.rdbsessao.UseVisualStyleBackColor = True
        Me.rdbsessao.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.datavinculo)
        Me.Panel3.Location = New System.Drawing.Point(983, 307)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(538, 213)
        Me.Panel3.TabIndex = 423
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(452, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 28)
        Me.Button1.TabIndex = 262
        Me.Button1.Text = "Cancela"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 18)
        Me.Label2.TabIndex = 261
        Me.Label2.Text = "SELECIONE uma Sessão"
        '
        'datavinculo
        '
        Me.datavinculo.AllowUserToAddRows = False
        Me.datavinculo.AllowUserToDeleteRows = False
        Me.datavinculo.AllowUserToResizeColumns = False
        Me.datavinculo.AllowUserToResizeRows = False
        Me.datavinculo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.datavinculo.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.datavinculo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.datavinculo.Location = New System.Drawing.Point(8, 49)
        Me.datavinculo.Name = "datavinculo"
        Me.datavinculo.Size = New System.Drawing.Size(521, 148)
        Me.datavinculo.TabIndex = 0
        '
        'ck3
        '
        Me.ck3.AutoSize = True
        Me.ck3.Location = New System.Drawing.Point(170, 145)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(125, 20)
        Me.ck3.TabIndex = 5
        Me.ck3.Text = "SERVIÇO ATIVO"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'lbselecione3
        '
        Me.lbselecione3.AutoSize = True
        Me.lbselecione3.BackColor = System.Drawing.Color.Transparent
        Me.lbselecione3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbselecione3.ForeColor = System.Drawing.Color.DimGray
        Me.lbselecione3.Location = New System.Drawing.Point(627, 143)
        Me.lbselecione3.Name = "lbselecione3"
        Me.lbselecione3.Size = New System.Drawing.Size(74, 22)
        Me.lbselecione3.TabIndex = 417
        Me.lbselecione3.Text = "Pacote"
        '
        'lbselecione2
        '
        Me.lbselecione2.AutoSize = True
        Me.lbselecione2.BackColor = System.Drawing.Color.Transparent
        Me.lbselecione2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbselecione2.ForeColor = System.Drawing.Color.Black
        Me.lbselecione2.Location = New System.Drawing.Point(625, 143)
        Me.lbselecione2.Name = "lbselecione2"
        Me.lbselecione2.Size = New System.Drawing.Size(194, 22)
        Me.lbselecione2.TabIndex = 416
        Me.lbselecione2.Text = "Número de sessões"
        '
        'lbsessao
        '
        Me.lbsessao.AutoSize = True
        Me.lbsessao.BackColor = System.Drawing.Color.Transparent
        Me.lbsessao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbsessao.ForeColor = System.Drawing.Color.Black
        Me.lbsessao.Location = New System.Drawing.Point(117, 406)
        Me.lbsessao.Name = "lbsessao"
        Me.lbsessao.Size = New System.Drawing.Size(50, 15)
        Me.lbsessao.TabIndex = 259
        Me.lbsessao.Text = "Sessão"
        Me.lbsessao.Visible = False
        '
        'lbpacote
        '
        Me.lbpacote.AutoSize = True
        Me.lbpacote.BackColor = System.Drawing.Color.Transparent
        Me.lbpacote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbpacote.ForeColor = System.Drawing.Color.Black
        Me.lbpacote.Location = New System.Drawing.Point(55, 406)
        Me.lbpacote.Name = "lbpacote"
        Me.lbpacote.Size = New System.Drawing.Size(45, 15)
        Me.lbpacote.TabIndex = 258
        Me.lbpacote.Text = "Pacote"
        Me.lbpacote.Visible = False
        '
        'numeric
        '
        Me.numeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numeric.Location = New System.Drawing.Point(837, 142)
        Me.numeric.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.numeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numeric.Name = "numeric"
        Me.numeric.Size = New System.Drawing.Size(139, 24)
        Me.numeric.TabIndex = 413
        Me.numeric.TabStop = False
        Me.numeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.aditivos)
        Me.Panel1.Controls.Add(Me.rdbcomum)
        Me.Panel1.Controls.Add(Me.lbcomum)
        Me.Panel1.Controls.Add(Me.lbSELECIONE)
        Me.Panel1.Controls.Add(Me.picSELECIONE)
        Me.Panel1.Location = New System.Drawing.Point(35, 273)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(369, 38)
        Me.Panel1.TabIndex = 418
        '
        'aditivos
        '
        Me.aditivos.AutoSize = True
        Me.aditivos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aditivos.Location = New System.Drawing.Point(259, 7)
        Me.aditivos.Name = "aditivos"
        Me.aditivos.Size = New System.Drawing.Size(66, 19)
        Me.aditivos.TabIndex = 433
        Me.aditivos.Text = "Aditivos"
        Me.aditivos.UseVisualStyleBackColor = True
        Me.aditivos.Visible = False
        '
        'rdbcomum
        '
        Me.rdbcomum.AutoSize = True
        Me.rdbcomum.Checked = True
        Me.rdbcomum.Location = New System.Drawing.Point(125, 11)
        Me.rdbcomum.Name = "rdbcomum"
        Me.rdbcomum.Size = New System.Drawing.Size(14, 13)
        Me.rdbcomum.TabIndex = 30
        Me.rdbcomum.TabStop = True
        Me.rdbcomum.UseVisualStyleBackColor = True
        '
        'lbcomum
        '
        Me.lbcomum.AutoSize = True
        Me.lbcomum.BackColor = System.Drawing.Color.Transparent
        Me.lbcomum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcomum.ForeColor = System.Drawing.Color.Black
        Me.lbcomum.Location = New System.Drawing.Point(140, 10)
        Me.lbcomum.Name = "lbcomum"
        Me.lbcomum.Size = New System.Drawing.Size(52, 15)
        Me.lbcomum.TabIndex = 262
        Me.lbcomum.Text = "Comum"
        '
        'lbSELECIONE
        '
        Me.lbSELECIONE.AutoSize = True
        Me.lbSELECIONE.BackColor = System.Drawing.Color.Transparent
        Me.lbSELECIONE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSELECIONE.ForeColor = System.Drawing.Color.Black
        Me.lbSELECIONE.Location = New System.Drawing.Point(7, 10)
        Me.lbSELECIONE.Name = "lbSELECIONE"
        Me.lbSELECIONE.Size = New System.Drawing.Size(76, 15)
        Me.lbSELECIONE.TabIndex = 260
        Me.lbSELECIONE.Text = "SELECIONE"
        '
        'picSELECIONE
        '
        Me.picSELECIONE.BackColor = System.Drawing.Color.Transparent
        Me.picSELECIONE.Image = CType(resources.GetObject("picSELECIONE.Image"), System.Drawing.Image)
        Me.picSELECIONE.Location = New System.Drawing.Point(0, 3)
        Me.picSELECIONE.Name = "picSELECIONE"
        Me.picSELECIONE.Size = New System.Drawing.Size(363, 29)
        Me.picSELECIONE.TabIndex = 261
        Me.picSELECIONE.TabStop = False
        '
        'site
        '
        Me.site.AutoSize = True
        Me.site.BackColor = System.Drawing.Color.Transparent
        Me.site.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.site.ForeColor = System.Drawing.Color.Black
        Me.site.Location = New System.Drawing.Point(792, 220)
        Me.site.Name = "site"
        Me.site.Size = New System.Drawing.Size(50, 20)
        Me.site.TabIndex = 25
        Me.site.Text = "SIM"
        Me.site.UseVisualStyleBackColor = False
        '
        'minuto
        '
        Me.minuto.BackColor = System.Drawing.Color.White
        Me.minuto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.minuto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.minuto.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minuto.ForeColor = System.Drawing.SystemColors.Desktop
        Me.minuto.FormattingEnabled = True
        Me.minuto.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minuto.Location = New System.Drawing.Point(488, 214)
        Me.minuto.MaxLength = 2
        Me.minuto.Name = "minuto"
        Me.minuto.Size = New System.Drawing.Size(46, 30)
        Me.minuto.TabIndex = 15
        '
        'hora
        '
        Me.hora.BackColor = System.Drawing.Color.White
        Me.hora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hora.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hora.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hora.ForeColor = System.Drawing.SystemColors.Desktop
        Me.hora.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.hora.Location = New System.Drawing.Point(419, 213)
        Me.hora.MaxLength = 2
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(48, 30)
        Me.hora.TabIndex = 12
        '
        'txtcategoria
        '
        Me.txtcategoria.BackColor = System.Drawing.Color.Ivory
        Me.txtcategoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcategoria.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcategoria.ForeColor = System.Drawing.Color.Black
        Me.txtcategoria.Location = New System.Drawing.Point(458, 424)
        Me.txtcategoria.Name = "txtcategoria"
        Me.txtcategoria.Size = New System.Drawing.Size(270, 22)
        Me.txtcategoria.TabIndex = 404
        Me.txtcategoria.Visible = False
        '
        'txtdescricao
        '
        Me.txtdescricao.BackColor = System.Drawing.Color.Ivory
        Me.txtdescricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdescricao.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescricao.ForeColor = System.Drawing.Color.Black
        Me.txtdescricao.Location = New System.Drawing.Point(427, 285)
        Me.txtdescricao.Multiline = True
        Me.txtdescricao.Name = "txtdescricao"
        Me.txtdescricao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdescricao.Size = New System.Drawing.Size(270, 122)
        Me.txtdescricao.TabIndex = 70
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.btnduvida)
        Me.Panel4.Controls.Add(Me.cbvinculo)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Location = New System.Drawing.Point(37, 270)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(81, 43)
        Me.Panel4.TabIndex = 422
        '
        'btnduvida
        '
        Me.btnduvida.BackgroundImage = CType(resources.GetObject("btnduvida.BackgroundImage"), System.Drawing.Image)
        Me.btnduvida.Location = New System.Drawing.Point(50, 8)
        Me.btnduvida.Name = "btnduvida"
        Me.btnduvida.Size = New System.Drawing.Size(24, 25)
        Me.btnduvida.TabIndex = 392
        Me.btnduvida.UseVisualStyleBackColor = True
        '
        'cbvinculo
        '
        Me.cbvinculo.AutoSize = True
        Me.cbvinculo.BackColor = System.Drawing.Color.Transparent
        Me.cbvinculo.Location = New System.Drawing.Point(6, 15)
        Me.cbvinculo.Name = "cbvinculo"
        Me.cbvinculo.Size = New System.Drawing.Size(15, 14)
        Me.cbvinculo.TabIndex = 264
        Me.cbvinculo.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(22, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 16)
        Me.Label1.TabIndex = 263
        Me.Label1.Text = "V.S"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(2, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(74, 29)
        Me.PictureBox2.TabIndex = 263
        Me.PictureBox2.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripButton4, Me.ToolStripSeparator4, Me.ToolStripButton5})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 489)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(994, 34)
        Me.StatusStrip1.TabIndex = 410
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(85, 32)
        Me.ToolStripButton1.Text = "&Cancela"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(98, 32)
        Me.ToolStripButton2.Text = "&Pesquisar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(70, 32)
        Me.ToolStripButton3.Text = "&Grava"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 34)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(74, 32)
        Me.ToolStripButton4.Text = "&Excluir"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 34)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(65, 32)
        Me.ToolStripButton5.Text = "&Novo"
        '
        'txtid
        '
        Me.txtid.BackColor = System.Drawing.Color.Ivory
        Me.txtid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.txtid.Location = New System.Drawing.Point(908, 102)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(79, 15)
        Me.txtid.TabIndex = 400
        Me.txtid.TabStop = False
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.Transparent
        Me.panel2.Controls.Add(Me.lbvinculo)
        Me.panel2.Controls.Add(Me.lbidsessao)
        Me.panel2.Controls.Add(Me.btnpro)
        Me.panel2.Controls.Add(Me.PictureBox1)
        Me.panel2.Location = New System.Drawing.Point(122, 270)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(284, 43)
        Me.panel2.TabIndex = 421
        '
        'lbvinculo
        '
        Me.lbvinculo.BackColor = System.Drawing.Color.Ivory
        Me.lbvinculo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbvinculo.ForeColor = System.Drawing.Color.Black
        Me.lbvinculo.Location = New System.Drawing.Point(8, 11)
        Me.lbvinculo.Name = "lbvinculo"
        Me.lbvinculo.Size = New System.Drawing.Size(247, 18)
        Me.lbvinculo.TabIndex = 267
        '
        'lbidsessao
        '
        Me.lbidsessao.BackColor = System.Drawing.Color.Transparent
        Me.lbidsessao.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbidsessao.ForeColor = System.Drawing.Color.Black
        Me.lbidsessao.Location = New System.Drawing.Point(10, 29)
        Me.lbidsessao.Name = "lbidsessao"
        Me.lbidsessao.Size = New System.Drawing.Size(24, 10)
        Me.lbidsessao.TabIndex = 393
        Me.lbidsessao.Visible = False
        '
        'btnpro
        '
        Me.btnpro.BackgroundImage = CType(resources.GetObject("btnpro.BackgroundImage"), System.Drawing.Image)
        Me.btnpro.Location = New System.Drawing.Point(255, 7)
        Me.btnpro.Name = "btnpro"
        Me.btnpro.Size = New System.Drawing.Size(25, 25)
        Me.btnpro.TabIndex = 391
        Me.btnpro.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(282, 29)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.fundocadprofissionalnew1
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Location = New System.Drawing.Point(993, 86)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(823, 333)
        Me.Panel5.TabIndex = 263
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(647, 242)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 32)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Fechar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cbpacote
        '
        Me.cbpacote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpacote.FormattingEnabled = True
        Me.cbpacote.Location = New System.Drawing.Point(706, 142)
        Me.cbpacote.Name = "cbpacote"
        Me.cbpacote.Size = New System.Drawing.Size(270, 24)
        Me.cbpacote.TabIndex = 414
        Me.cbpacote.TabStop = False
        '
        'txtservcomum
        '
        Me.txtservcomum.AutoSize = True
        Me.txtservcomum.BackColor = System.Drawing.Color.Transparent
        Me.txtservcomum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtservcomum.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.txtservcomum.Location = New System.Drawing.Point(375, 142)
        Me.txtservcomum.Name = "txtservcomum"
        Me.txtservcomum.Size = New System.Drawing.Size(206, 25)
        Me.txtservcomum.TabIndex = 431
        Me.txtservcomum.Text = "SERVIÇO COMUM"
        '
        'lblgift
        '
        Me.lblgift.AutoSize = True
        Me.lblgift.BackColor = System.Drawing.Color.Transparent
        Me.lblgift.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgift.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblgift.Location = New System.Drawing.Point(412, 144)
        Me.lblgift.Name = "lblgift"
        Me.lblgift.Size = New System.Drawing.Size(133, 25)
        Me.lblgift.TabIndex = 424
        Me.lblgift.Text = "GIFT CARD"
        '
        'lblnumservice
        '
        Me.lblnumservice.AutoSize = True
        Me.lblnumservice.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnumservice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblnumservice.Location = New System.Drawing.Point(42, 137)
        Me.lblnumservice.Name = "lblnumservice"
        Me.lblnumservice.Size = New System.Drawing.Size(0, 36)
        Me.lblnumservice.TabIndex = 426
        '
        'lbtitsessao
        '
        Me.lbtitsessao.AutoSize = True
        Me.lbtitsessao.BackColor = System.Drawing.Color.Transparent
        Me.lbtitsessao.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtitsessao.ForeColor = System.Drawing.Color.Green
        Me.lbtitsessao.Location = New System.Drawing.Point(373, 143)
        Me.lbtitsessao.Name = "lbtitsessao"
        Me.lbtitsessao.Size = New System.Drawing.Size(211, 25)
        Me.lbtitsessao.TabIndex = 419
        Me.lbtitsessao.Text = "SERVIÇO SESSÃO"
        '
        'lbtitpacote
        '
        Me.lbtitpacote.AutoSize = True
        Me.lbtitpacote.BackColor = System.Drawing.Color.Transparent
        Me.lbtitpacote.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtitpacote.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbtitpacote.Location = New System.Drawing.Point(373, 142)
        Me.lbtitpacote.Name = "lbtitpacote"
        Me.lbtitpacote.Size = New System.Drawing.Size(211, 25)
        Me.lbtitpacote.TabIndex = 420
        Me.lbtitpacote.Text = "SERVIÇO PACOTE"
        '
        'txtnome
        '
        Me.txtnome.BackColor = System.Drawing.Color.White
        Me.txtnome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnome.Font = New System.Drawing.Font("Arial", 29.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.ForeColor = System.Drawing.Color.Black
        Me.txtnome.Location = New System.Drawing.Point(40, 45)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(928, 52)
        Me.txtnome.TabIndex = 1
        Me.txtnome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nomemostra
        '
        Me.nomemostra.Font = New System.Drawing.Font("Arial", 29.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomemostra.Location = New System.Drawing.Point(39, 44)
        Me.nomemostra.Name = "nomemostra"
        Me.nomemostra.Size = New System.Drawing.Size(930, 52)
        Me.nomemostra.TabIndex = 432
        Me.nomemostra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtpreco
        '
        Me.txtpreco.BackColor = System.Drawing.Color.White
        Me.txtpreco.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpreco.ForeColor = System.Drawing.Color.Black
        Me.txtpreco.Location = New System.Drawing.Point(31, 214)
        Me.txtpreco.Name = "txtpreco"
        Me.txtpreco.Size = New System.Drawing.Size(158, 29)
        Me.txtpreco.TabIndex = 3
        '
        'lbtxtpreco
        '
        Me.lbtxtpreco.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtxtpreco.Location = New System.Drawing.Point(34, 214)
        Me.lbtxtpreco.Name = "lbtxtpreco"
        Me.lbtxtpreco.Size = New System.Drawing.Size(159, 29)
        Me.lbtxtpreco.TabIndex = 2
        Me.lbtxtpreco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.fundogeral
        Me.TabPage2.Controls.Add(Me.MenuStrip1)
        Me.TabPage2.Controls.Add(Me.txtvalor)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1000, 526)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "CADASTROS DE PRODUTOS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CADASTROSToolStripMenuItem, Me.CADASTRODEPRODUTOSToolStripMenuItem, Me.ALTERAÇÃODEGRUPOSToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(994, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CADASTROSToolStripMenuItem
        '
        Me.CADASTROSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TEToolStripMenuItem, Me.ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem})
        Me.CADASTROSToolStripMenuItem.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.CADASTROSToolStripMenuItem.Name = "CADASTROSToolStripMenuItem"
        Me.CADASTROSToolStripMenuItem.Size = New System.Drawing.Size(173, 20)
        Me.CADASTROSToolStripMenuItem.Text = "CADASTRO DE GRUPOS"
        '
        'TEToolStripMenuItem
        '
        Me.TEToolStripMenuItem.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.TEToolStripMenuItem.Name = "TEToolStripMenuItem"
        Me.TEToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.TEToolStripMenuItem.Text = "INCLUSÃO DE GRUPOS"
        '
        'ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem
        '
        Me.ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem.Name = "ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem"
        Me.ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem.Text = "ALTERAÇÃO DE GRUPOS / EXCLUSÃO DE GRUPOS"
        '
        'CADASTRODEPRODUTOSToolStripMenuItem
        '
        Me.CADASTRODEPRODUTOSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.INCLUSÃODEPRODUTOSToolStripMenuItem, Me.ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem})
        Me.CADASTRODEPRODUTOSToolStripMenuItem.ForeColor = System.Drawing.Color.DarkGreen
        Me.CADASTRODEPRODUTOSToolStripMenuItem.Name = "CADASTRODEPRODUTOSToolStripMenuItem"
        Me.CADASTRODEPRODUTOSToolStripMenuItem.Size = New System.Drawing.Size(240, 20)
        Me.CADASTRODEPRODUTOSToolStripMenuItem.Text = "CADASTRO DE CENTRO DE CUSTO"
        '
        'INCLUSÃODEPRODUTOSToolStripMenuItem
        '
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem.ForeColor = System.Drawing.Color.ForestGreen
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem.Name = "INCLUSÃODEPRODUTOSToolStripMenuItem"
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem.Size = New System.Drawing.Size(551, 22)
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem.Text = "INCLUSÃO DE CENTRO DE CUSTO"
        '
        'ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem
        '
        Me.ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem.ForeColor = System.Drawing.Color.ForestGreen
        Me.ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem.Name = "ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem"
        Me.ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem.Size = New System.Drawing.Size(551, 22)
        Me.ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem.Text = "ALTERAÇÃO DE CENTRO DE CUSTOS / EXCLUSÃO DE CENTRO DE CUSTOS"
        '
        'ALTERAÇÃODEGRUPOSToolStripMenuItem1
        '
        Me.ALTERAÇÃODEGRUPOSToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.INCLUSÃODEPRODUTOSToolStripMenuItem1, Me.ALTERAÇÃODEPRODUTOSToolStripMenuItem})
        Me.ALTERAÇÃODEGRUPOSToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ALTERAÇÃODEGRUPOSToolStripMenuItem1.Name = "ALTERAÇÃODEGRUPOSToolStripMenuItem1"
        Me.ALTERAÇÃODEGRUPOSToolStripMenuItem1.Size = New System.Drawing.Size(190, 20)
        Me.ALTERAÇÃODEGRUPOSToolStripMenuItem1.Text = "CADASTRO DE PRODUTOS"
        '
        'INCLUSÃODEPRODUTOSToolStripMenuItem1
        '
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem1.Name = "INCLUSÃODEPRODUTOSToolStripMenuItem1"
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem1.Size = New System.Drawing.Size(412, 22)
        Me.INCLUSÃODEPRODUTOSToolStripMenuItem1.Text = "INCLUSÃO DE PRODUTOS"
        '
        'ALTERAÇÃODEPRODUTOSToolStripMenuItem
        '
        Me.ALTERAÇÃODEPRODUTOSToolStripMenuItem.Name = "ALTERAÇÃODEPRODUTOSToolStripMenuItem"
        Me.ALTERAÇÃODEPRODUTOSToolStripMenuItem.Size = New System.Drawing.Size(412, 22)
        Me.ALTERAÇÃODEPRODUTOSToolStripMenuItem.Text = "ALTERAÇÃO DE PRODUTOS / EXCLUSÃO PRODUTOS"
        '
        'txtvalor
        '
        Me.txtvalor.Location = New System.Drawing.Point(846, 7)
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(105, 22)
        Me.txtvalor.TabIndex = 15
        Me.txtvalor.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(800, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Valor"
        Me.Label9.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox3.Controls.Add(Me.lbtitulogeral)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.txtidproduto)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.xc)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.cbgrupo)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtnomprod)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.LavenderBlush
        Me.GroupBox3.Location = New System.Drawing.Point(9, 44)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(980, 477)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "INCLUSÃO PRODUTOS"
        '
        'lbtitulogeral
        '
        Me.lbtitulogeral.AutoSize = True
        Me.lbtitulogeral.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtitulogeral.ForeColor = System.Drawing.Color.Black
        Me.lbtitulogeral.Location = New System.Drawing.Point(367, 16)
        Me.lbtitulogeral.Name = "lbtitulogeral"
        Me.lbtitulogeral.Size = New System.Drawing.Size(222, 22)
        Me.lbtitulogeral.TabIndex = 4
        Me.lbtitulogeral.Text = "INCLUSÃO PRODUTOS"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button4.Location = New System.Drawing.Point(495, 431)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 34)
        Me.Button4.TabIndex = 86
        Me.Button4.Text = "Cancela inclusão"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtidproduto
        '
        Me.txtidproduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidproduto.Location = New System.Drawing.Point(693, 84)
        Me.txtidproduto.Name = "txtidproduto"
        Me.txtidproduto.ReadOnly = True
        Me.txtidproduto.Size = New System.Drawing.Size(75, 26)
        Me.txtidproduto.TabIndex = 37
        Me.txtidproduto.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(692, 65)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 16)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Número"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button6.Location = New System.Drawing.Point(332, 431)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(148, 34)
        Me.Button6.TabIndex = 85
        Me.Button6.Text = "Grava"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'xc
        '
        Me.xc.Controls.Add(Me.ckativo)
        Me.xc.Controls.Add(Me.txtobs)
        Me.xc.Controls.Add(Me.txtncm)
        Me.xc.Controls.Add(Me.Label20)
        Me.xc.Controls.Add(Me.Label10)
        Me.xc.Location = New System.Drawing.Point(20, 315)
        Me.xc.Name = "xc"
        Me.xc.Size = New System.Drawing.Size(932, 100)
        Me.xc.TabIndex = 15
        Me.xc.TabStop = False
        '
        'ckativo
        '
        Me.ckativo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckativo.ForeColor = System.Drawing.Color.Black
        Me.ckativo.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ckativo.Location = New System.Drawing.Point(825, 49)
        Me.ckativo.Name = "ckativo"
        Me.ckativo.Size = New System.Drawing.Size(62, 20)
        Me.ckativo.TabIndex = 81
        Me.ckativo.Text = "Ativo"
        Me.ckativo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ckativo.UseVisualStyleBackColor = False
        '
        'txtobs
        '
        Me.txtobs.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtobs.Location = New System.Drawing.Point(160, 31)
        Me.txtobs.Multiline = True
        Me.txtobs.Name = "txtobs"
        Me.txtobs.Size = New System.Drawing.Size(613, 61)
        Me.txtobs.TabIndex = 80
        '
        'txtncm
        '
        Me.txtncm.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtncm.Location = New System.Drawing.Point(24, 47)
        Me.txtncm.Name = "txtncm"
        Me.txtncm.Size = New System.Drawing.Size(102, 26)
        Me.txtncm.TabIndex = 70
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(158, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 16)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Descrição"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(56, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "NCM"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button5.Location = New System.Drawing.Point(853, 37)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(99, 70)
        Me.Button5.TabIndex = 11
        Me.Button5.TabStop = False
        Me.Button5.Text = "Calculadora"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbtipo)
        Me.GroupBox4.Controls.Add(Me.txtfabricante)
        Me.GroupBox4.Controls.Add(Me.txtcodigoprod)
        Me.GroupBox4.Controls.Add(Me.txtlocal)
        Me.GroupBox4.Controls.Add(Me.txtestinicial)
        Me.GroupBox4.Controls.Add(Me.lblestoque)
        Me.GroupBox4.Controls.Add(Me.txtestideal)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtvalorvenda)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.txtvalorcusto)
        Me.GroupBox4.Controls.Add(Me.txtporcentagem)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtestmin)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(20, 127)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(932, 178)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        '
        'cbtipo
        '
        Me.cbtipo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtipo.FormattingEnabled = True
        Me.cbtipo.Items.AddRange(New Object() {"Cx - caixa", "Un - unidade", "Dz - dúzia", "kg - kilo", "g - grama", "Lt - lata", "L - litro", "Cm - centímetro", "M - metro", "Sc - saco", "Pct - pacote", "ml - mililitro"})
        Me.cbtipo.Location = New System.Drawing.Point(23, 32)
        Me.cbtipo.Name = "cbtipo"
        Me.cbtipo.Size = New System.Drawing.Size(241, 27)
        Me.cbtipo.TabIndex = 8
        Me.cbtipo.Text = "Selecione"
        '
        'txtfabricante
        '
        Me.txtfabricante.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfabricante.Location = New System.Drawing.Point(24, 136)
        Me.txtfabricante.Name = "txtfabricante"
        Me.txtfabricante.Size = New System.Drawing.Size(241, 26)
        Me.txtfabricante.TabIndex = 15
        '
        'txtcodigoprod
        '
        Me.txtcodigoprod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigoprod.Location = New System.Drawing.Point(160, 86)
        Me.txtcodigoprod.Name = "txtcodigoprod"
        Me.txtcodigoprod.Size = New System.Drawing.Size(105, 26)
        Me.txtcodigoprod.TabIndex = 12
        '
        'txtlocal
        '
        Me.txtlocal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlocal.Location = New System.Drawing.Point(24, 87)
        Me.txtlocal.Name = "txtlocal"
        Me.txtlocal.Size = New System.Drawing.Size(102, 26)
        Me.txtlocal.TabIndex = 10
        '
        'txtestinicial
        '
        Me.txtestinicial.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtestinicial.Location = New System.Drawing.Point(362, 136)
        Me.txtestinicial.Name = "txtestinicial"
        Me.txtestinicial.Size = New System.Drawing.Size(128, 26)
        Me.txtestinicial.TabIndex = 40
        Me.txtestinicial.Text = "0"
        '
        'lblestoque
        '
        Me.lblestoque.AutoSize = True
        Me.lblestoque.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblestoque.ForeColor = System.Drawing.Color.Black
        Me.lblestoque.Location = New System.Drawing.Point(359, 117)
        Me.lblestoque.Name = "lblestoque"
        Me.lblestoque.Size = New System.Drawing.Size(101, 16)
        Me.lblestoque.TabIndex = 31
        Me.lblestoque.Text = "Estoque Inicial"
        '
        'txtestideal
        '
        Me.txtestideal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtestideal.Location = New System.Drawing.Point(362, 83)
        Me.txtestideal.Name = "txtestideal"
        Me.txtestideal.Size = New System.Drawing.Size(128, 26)
        Me.txtestideal.TabIndex = 30
        Me.txtestideal.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(359, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 16)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Estoque Ideal"
        '
        'txtvalorvenda
        '
        Me.txtvalorvenda.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalorvenda.Location = New System.Drawing.Point(668, 136)
        Me.txtvalorvenda.Name = "txtvalorvenda"
        Me.txtvalorvenda.Size = New System.Drawing.Size(139, 26)
        Me.txtvalorvenda.TabIndex = 65
        Me.txtvalorvenda.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(668, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 16)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "Valor de Venda"
        '
        'txtvalorcusto
        '
        Me.txtvalorcusto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalorcusto.Location = New System.Drawing.Point(668, 34)
        Me.txtvalorcusto.Name = "txtvalorcusto"
        Me.txtvalorcusto.Size = New System.Drawing.Size(139, 26)
        Me.txtvalorcusto.TabIndex = 55
        Me.txtvalorcusto.Text = "0"
        '
        'txtporcentagem
        '
        Me.txtporcentagem.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtporcentagem.Location = New System.Drawing.Point(668, 83)
        Me.txtporcentagem.Name = "txtporcentagem"
        Me.txtporcentagem.Size = New System.Drawing.Size(139, 26)
        Me.txtporcentagem.TabIndex = 60
        Me.txtporcentagem.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(668, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Valor Custo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(668, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 16)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "% Lucro"
        '
        'txtestmin
        '
        Me.txtestmin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtestmin.Location = New System.Drawing.Point(362, 34)
        Me.txtestmin.Name = "txtestmin"
        Me.txtestmin.Size = New System.Drawing.Size(128, 26)
        Me.txtestmin.TabIndex = 20
        Me.txtestmin.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(359, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 16)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Estoque Mínimo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(21, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 16)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Fabricante"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(21, 67)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Local"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(157, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 16)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Cód. Barras"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(21, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Embalagem"
        '
        'cbgrupo
        '
        Me.cbgrupo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbgrupo.FormattingEnabled = True
        Me.cbgrupo.Location = New System.Drawing.Point(380, 86)
        Me.cbgrupo.Name = "cbgrupo"
        Me.cbgrupo.Size = New System.Drawing.Size(287, 27)
        Me.cbgrupo.TabIndex = 5
        Me.cbgrupo.Text = "Selecione"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(376, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Nome do Grupo"
        '
        'txtnomprod
        '
        Me.txtnomprod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomprod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomprod.Location = New System.Drawing.Point(21, 88)
        Me.txtnomprod.Name = "txtnomprod"
        Me.txtnomprod.Size = New System.Drawing.Size(332, 26)
        Me.txtnomprod.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(21, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Nome Produto"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.txtnomegrupo)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(33, 107)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(924, 281)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(287, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(360, 22)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "INCLUSÃO DE GRUPO DE PRODUTOS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(378, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(182, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Nome do Grupo de Produtos"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(405, 206)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 30)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "GRAVAR"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtnomegrupo
        '
        Me.txtnomegrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnomegrupo.BackColor = System.Drawing.Color.Ivory
        Me.txtnomegrupo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomegrupo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomegrupo.Location = New System.Drawing.Point(302, 152)
        Me.txtnomegrupo.Name = "txtnomegrupo"
        Me.txtnomegrupo.Size = New System.Drawing.Size(320, 26)
        Me.txtnomegrupo.TabIndex = 0
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox12.Controls.Add(Me.Label37)
        Me.GroupBox12.Controls.Add(Me.Label38)
        Me.GroupBox12.Controls.Add(Me.btngravacentrodecusto)
        Me.GroupBox12.Controls.Add(Me.txtcentrodecusto)
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox12.Location = New System.Drawing.Point(35, 113)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(924, 281)
        Me.GroupBox12.TabIndex = 16
        Me.GroupBox12.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(304, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(331, 22)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "INCLUSÃO DE CENTRO DE CUSTO"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(378, 118)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(171, 20)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Nome do Centro de Custos"
        '
        'btngravacentrodecusto
        '
        Me.btngravacentrodecusto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngravacentrodecusto.Location = New System.Drawing.Point(405, 206)
        Me.btngravacentrodecusto.Name = "btngravacentrodecusto"
        Me.btngravacentrodecusto.Size = New System.Drawing.Size(104, 30)
        Me.btngravacentrodecusto.TabIndex = 1
        Me.btngravacentrodecusto.Text = "GRAVAR"
        Me.btngravacentrodecusto.UseVisualStyleBackColor = True
        '
        'txtcentrodecusto
        '
        Me.txtcentrodecusto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcentrodecusto.BackColor = System.Drawing.Color.Ivory
        Me.txtcentrodecusto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcentrodecusto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcentrodecusto.Location = New System.Drawing.Point(302, 152)
        Me.txtcentrodecusto.Name = "txtcentrodecusto"
        Me.txtcentrodecusto.Size = New System.Drawing.Size(320, 26)
        Me.txtcentrodecusto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.gridgrupo)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 34)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(986, 485)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'gridgrupo
        '
        Me.gridgrupo.AllowUserToAddRows = False
        Me.gridgrupo.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.gridgrupo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.gridgrupo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridgrupo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridgrupo.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridgrupo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.gridgrupo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridgrupo.DefaultCellStyle = DataGridViewCellStyle9
        Me.gridgrupo.Location = New System.Drawing.Point(6, 80)
        Me.gridgrupo.Name = "gridgrupo"
        Me.gridgrupo.Size = New System.Drawing.Size(974, 405)
        Me.gridgrupo.TabIndex = 4
        Me.gridgrupo.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.titulodatagrid)
        Me.GroupBox6.Controls.Add(Me.TextBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(974, 53)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        '
        'titulodatagrid
        '
        Me.titulodatagrid.AutoSize = True
        Me.titulodatagrid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulodatagrid.Location = New System.Drawing.Point(7, 22)
        Me.titulodatagrid.Name = "titulodatagrid"
        Me.titulodatagrid.Size = New System.Drawing.Size(81, 16)
        Me.titulodatagrid.TabIndex = 3
        Me.titulodatagrid.Text = "Nome Grupo"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBox1.BackColor = System.Drawing.Color.Ivory
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(112, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(511, 26)
        Me.TextBox1.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.fundogeral
        Me.TabPage3.Controls.Add(Me.cloneporcentagem)
        Me.TabPage3.Controls.Add(Me.cloneqtd)
        Me.TabPage3.Controls.Add(Me.clonevlcusto)
        Me.TabPage3.Controls.Add(Me.MenuStrip2)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1000, 526)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "MOVIMENTAÇÃO DE ESTOQUE"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cloneporcentagem
        '
        Me.cloneporcentagem.AcceptsReturn = True
        Me.cloneporcentagem.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cloneporcentagem.Location = New System.Drawing.Point(706, 5)
        Me.cloneporcentagem.Name = "cloneporcentagem"
        Me.cloneporcentagem.Size = New System.Drawing.Size(53, 26)
        Me.cloneporcentagem.TabIndex = 30
        Me.cloneporcentagem.Visible = False
        '
        'cloneqtd
        '
        Me.cloneqtd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cloneqtd.Location = New System.Drawing.Point(783, 5)
        Me.cloneqtd.Name = "cloneqtd"
        Me.cloneqtd.Size = New System.Drawing.Size(53, 26)
        Me.cloneqtd.TabIndex = 29
        Me.cloneqtd.Visible = False
        '
        'clonevlcusto
        '
        Me.clonevlcusto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clonevlcusto.Location = New System.Drawing.Point(856, 5)
        Me.clonevlcusto.Name = "clonevlcusto"
        Me.clonevlcusto.Size = New System.Drawing.Size(131, 26)
        Me.clonevlcusto.TabIndex = 28
        Me.clonevlcusto.Visible = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.fundogeral
        Me.MenuStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.PToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip2.TabIndex = 2
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ESTOQUEATUALToolStripMenuItem})
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem1.Text = "ESTOQUE"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem2.Text = "ENTRADA DE PRODUTOS"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem3.Text = "CONSULTA ENTRADA PRODUTOS"
        '
        'ESTOQUEATUALToolStripMenuItem
        '
        Me.ESTOQUEATUALToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ESTOQUEATUALToolStripMenuItem.Name = "ESTOQUEATUALToolStripMenuItem"
        Me.ESTOQUEATUALToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ESTOQUEATUALToolStripMenuItem.Text = "ESTOQUE ATUAL"
        '
        'PToolStripMenuItem
        '
        Me.PToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PRODUTOSEMFALTAToolStripMenuItem1})
        Me.PToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PToolStripMenuItem.ForeColor = System.Drawing.Color.Crimson
        Me.PToolStripMenuItem.Name = "PToolStripMenuItem"
        Me.PToolStripMenuItem.Size = New System.Drawing.Size(185, 20)
        Me.PToolStripMenuItem.Text = "SITUAÇÃO DE PRODUTOS"
        '
        'PRODUTOSEMFALTAToolStripMenuItem1
        '
        Me.PRODUTOSEMFALTAToolStripMenuItem1.ForeColor = System.Drawing.Color.Crimson
        Me.PRODUTOSEMFALTAToolStripMenuItem1.Name = "PRODUTOSEMFALTAToolStripMenuItem1"
        Me.PRODUTOSEMFALTAToolStripMenuItem1.Size = New System.Drawing.Size(215, 22)
        Me.PRODUTOSEMFALTAToolStripMenuItem1.Text = "PRODUTOS EM FALTA"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox5.BackgroundImage = My.Resources.Resources.fundogeral
        Me.GroupBox5.Controls.Add(Me.Button8)
        Me.GroupBox5.Controls.Add(Me.labelnumprodu)
        Me.GroupBox5.Controls.Add(Me.txtnumprodu)
        Me.GroupBox5.Controls.Add(Me.TextBox11)
        Me.GroupBox5.Controls.Add(Me.tituloapaga)
        Me.GroupBox5.Controls.Add(Me.textocod)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Button9)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.GroupBox9)
        Me.GroupBox5.Controls.Add(Me.GroupBox8)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.textapresentacao)
        Me.GroupBox5.Controls.Add(Me.txtloc)
        Me.GroupBox5.Controls.Add(Me.txtnumproduto)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 45)
        Me.GroupBox5.MaximumSize = New System.Drawing.Size(984, 427)
        Me.GroupBox5.MinimumSize = New System.Drawing.Size(984, 427)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(984, 427)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ENTRADA DE PRODUTOS"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(505, 378)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(140, 37)
        Me.Button8.TabIndex = 18
        Me.Button8.Text = "Voltar"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'labelnumprodu
        '
        Me.labelnumprodu.AutoSize = True
        Me.labelnumprodu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelnumprodu.Location = New System.Drawing.Point(629, 78)
        Me.labelnumprodu.Name = "labelnumprodu"
        Me.labelnumprodu.Size = New System.Drawing.Size(95, 16)
        Me.labelnumprodu.TabIndex = 17
        Me.labelnumprodu.Text = "Num. Produto"
        '
        'txtnumprodu
        '
        Me.txtnumprodu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumprodu.Location = New System.Drawing.Point(632, 98)
        Me.txtnumprodu.Name = "txtnumprodu"
        Me.txtnumprodu.ReadOnly = True
        Me.txtnumprodu.Size = New System.Drawing.Size(337, 26)
        Me.txtnumprodu.TabIndex = 16
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(794, 372)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(150, 29)
        Me.TextBox11.TabIndex = 10
        Me.TextBox11.Visible = False
        '
        'tituloapaga
        '
        Me.tituloapaga.AutoSize = True
        Me.tituloapaga.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tituloapaga.Location = New System.Drawing.Point(628, 26)
        Me.tituloapaga.Name = "tituloapaga"
        Me.tituloapaga.Size = New System.Drawing.Size(82, 16)
        Me.tituloapaga.TabIndex = 15
        Me.tituloapaga.Text = "Cód. Barras"
        '
        'textocod
        '
        Me.textocod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textocod.Location = New System.Drawing.Point(631, 46)
        Me.textocod.Name = "textocod"
        Me.textocod.ReadOnly = True
        Me.textocod.Size = New System.Drawing.Size(337, 26)
        Me.textocod.TabIndex = 14
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(249, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 16)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Embalagem"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 76)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 16)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Local"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(246, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Nome Produto"
        '
        'Button9
        '
        Me.Button9.BackgroundImage = CType(resources.GetObject("Button9.BackgroundImage"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(204, 45)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(25, 27)
        Me.Button9.TabIndex = 10
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(319, 378)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(140, 37)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "Gravar"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cbopag)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Controls.Add(Me.Label30)
        Me.GroupBox9.Controls.Add(Me.cbcentrodecusto)
        Me.GroupBox9.Controls.Add(Me.cbfornecedor)
        Me.GroupBox9.Location = New System.Drawing.Point(617, 128)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(351, 225)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        '
        'cbopag
        '
        Me.cbopag.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopag.FormattingEnabled = True
        Me.cbopag.Items.AddRange(New Object() {"DINHEIRO", "CHEQUE", "BOLETO", "CARTÃO DE CRÉDITO", "CARTÃO DE DÉBITO", "DÉBITO AUTOMÁTICO", "DOC / TED", "TRANSFERÊNCIA ELETRÔNICA", "INTERNET (Ex. PayPal)", "PIX", "OUTROS"})
        Me.cbopag.Location = New System.Drawing.Point(11, 169)
        Me.cbopag.Name = "cbopag"
        Me.cbopag.Size = New System.Drawing.Size(332, 27)
        Me.cbopag.TabIndex = 23
        Me.cbopag.Text = "SELECIONE"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 146)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(133, 16)
        Me.Label32.TabIndex = 22
        Me.Label32.Text = "Tipo de Pagamento"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(12, 79)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(107, 16)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "Centro de custo"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(12, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(81, 16)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "Fornecedor"
        '
        'cbcentrodecusto
        '
        Me.cbcentrodecusto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcentrodecusto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcentrodecusto.FormattingEnabled = True
        Me.cbcentrodecusto.Location = New System.Drawing.Point(11, 102)
        Me.cbcentrodecusto.Name = "cbcentrodecusto"
        Me.cbcentrodecusto.Size = New System.Drawing.Size(332, 27)
        Me.cbcentrodecusto.TabIndex = 1
        '
        'cbfornecedor
        '
        Me.cbfornecedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbfornecedor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbfornecedor.FormattingEnabled = True
        Me.cbfornecedor.Location = New System.Drawing.Point(11, 37)
        Me.cbfornecedor.Name = "cbfornecedor"
        Me.cbfornecedor.Size = New System.Drawing.Size(332, 27)
        Me.cbfornecedor.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label46)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.txtmarginlucro)
        Me.GroupBox8.Controls.Add(Me.txtvlenda)
        Me.GroupBox8.Controls.Add(Me.txtqtdcomprada)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.TextBox9)
        Me.GroupBox8.Controls.Add(Me.txtvalorunitario)
        Me.GroupBox8.Controls.Add(Me.txtvalortotal)
        Me.GroupBox8.Location = New System.Drawing.Point(247, 127)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(353, 225)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(23, 153)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(74, 16)
        Me.Label46.TabIndex = 27
        Me.Label46.Text = "% de lucro"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(198, 152)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(84, 16)
        Me.Label39.TabIndex = 26
        Me.Label39.Text = "Valor venda"
        '
        'txtmarginlucro
        '
        Me.txtmarginlucro.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmarginlucro.Location = New System.Drawing.Point(23, 173)
        Me.txtmarginlucro.Name = "txtmarginlucro"
        Me.txtmarginlucro.Size = New System.Drawing.Size(131, 26)
        Me.txtmarginlucro.TabIndex = 25
        Me.txtmarginlucro.Text = "0"
        '
        'txtvlenda
        '
        Me.txtvlenda.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvlenda.Location = New System.Drawing.Point(198, 172)
        Me.txtvlenda.Name = "txtvlenda"
        Me.txtvlenda.Size = New System.Drawing.Size(131, 26)
        Me.txtvlenda.TabIndex = 24
        Me.txtvlenda.Text = "0"
        '
        'txtqtdcomprada
        '
        Me.txtqtdcomprada.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtdcomprada.Location = New System.Drawing.Point(23, 38)
        Me.txtqtdcomprada.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.txtqtdcomprada.Name = "txtqtdcomprada"
        Me.txtqtdcomprada.Size = New System.Drawing.Size(131, 26)
        Me.txtqtdcomprada.TabIndex = 14
        Me.txtqtdcomprada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtqtdcomprada.ThousandsSeparator = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(24, 83)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(95, 16)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Estoque Atual"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(199, 82)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 16)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "Total Compra"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(200, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "VL.  Custo"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(22, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 16)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "Qtd Comprada"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(26, 104)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(131, 26)
        Me.TextBox9.TabIndex = 14
        Me.TextBox9.Text = "0"
        '
        'txtvalorunitario
        '
        Me.txtvalorunitario.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalorunitario.Location = New System.Drawing.Point(198, 36)
        Me.txtvalorunitario.Name = "txtvalorunitario"
        Me.txtvalorunitario.Size = New System.Drawing.Size(131, 26)
        Me.txtvalorunitario.TabIndex = 12
        Me.txtvalorunitario.Text = "0"
        '
        'txtvalortotal
        '
        Me.txtvalortotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalortotal.Location = New System.Drawing.Point(198, 102)
        Me.txtvalortotal.Name = "txtvalortotal"
        Me.txtvalortotal.ReadOnly = True
        Me.txtvalortotal.Size = New System.Drawing.Size(131, 26)
        Me.txtvalortotal.TabIndex = 13
        Me.txtvalortotal.Text = "0"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.txtlote)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.datavalidade)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.TextBox6)
        Me.GroupBox7.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox7.Location = New System.Drawing.Point(14, 127)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(216, 225)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(85, 170)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 16)
        Me.Label34.TabIndex = 19
        Me.Label34.Text = "Lote"
        '
        'txtlote
        '
        Me.txtlote.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlote.Location = New System.Drawing.Point(21, 191)
        Me.txtlote.Name = "txtlote"
        Me.txtlote.Size = New System.Drawing.Size(168, 26)
        Me.txtlote.TabIndex = 18
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(47, 119)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(114, 16)
        Me.Label33.TabIndex = 17
        Me.Label33.Text = "Data Pagamento"
        '
        'datavalidade
        '
        Me.datavalidade.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datavalidade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datavalidade.Location = New System.Drawing.Point(23, 138)
        Me.datavalidade.Name = "datavalidade"
        Me.datavalidade.Size = New System.Drawing.Size(168, 26)
        Me.datavalidade.TabIndex = 16
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(51, 69)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(111, 16)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Nota de Compra"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(60, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 16)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "Data Compra"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(19, 89)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(168, 26)
        Me.TextBox6.TabIndex = 10
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(19, 36)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(168, 26)
        Me.DateTimePicker1.TabIndex = 0
        '
        'textapresentacao
        '
        Me.textapresentacao.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textapresentacao.Location = New System.Drawing.Point(248, 97)
        Me.textapresentacao.Name = "textapresentacao"
        Me.textapresentacao.ReadOnly = True
        Me.textapresentacao.Size = New System.Drawing.Size(352, 26)
        Me.textapresentacao.TabIndex = 4
        '
        'txtloc
        '
        Me.txtloc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtloc.Location = New System.Drawing.Point(16, 95)
        Me.txtloc.Name = "txtloc"
        Me.txtloc.ReadOnly = True
        Me.txtloc.Size = New System.Drawing.Size(213, 26)
        Me.txtloc.TabIndex = 3
        '
        'txtnumproduto
        '
        Me.txtnumproduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumproduto.Location = New System.Drawing.Point(247, 47)
        Me.txtnumproduto.Name = "txtnumproduto"
        Me.txtnumproduto.ReadOnly = True
        Me.txtnumproduto.Size = New System.Drawing.Size(353, 26)
        Me.txtnumproduto.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(173, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Cod.Barras / Num Produto"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(14, 47)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(185, 26)
        Me.TextBox2.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.BackgroundImage = My.Resources.Resources.fundogeral
        Me.GroupBox10.Controls.Add(Me.Button16)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Controls.Add(Me.detcompras)
        Me.GroupBox10.Controls.Add(Me.dgdestoqueentrada)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(3, 27)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(992, 491)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "CONSULTA PRODUTOS"
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Image = My.Resources.Resources.relatorio
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(827, 19)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(155, 53)
        Me.Button16.TabIndex = 551
        Me.Button16.Text = "Gerar Relatório"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button16.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.Button20)
        Me.GroupBox11.Controls.Add(Me.Label35)
        Me.GroupBox11.Controls.Add(Me.TextBox3)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(974, 51)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(820, 15)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(138, 31)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "VOLTAR"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label35.Location = New System.Drawing.Point(6, 20)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(131, 16)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "NOME PRODUTO"
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBox3.BackColor = System.Drawing.Color.Ivory
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(194, 15)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(511, 26)
        Me.TextBox3.TabIndex = 2
        '
        'detcompras
        '
        Me.detcompras.AllowUserToAddRows = False
        Me.detcompras.AllowUserToDeleteRows = False
        Me.detcompras.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.detcompras.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.detcompras.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.detcompras.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.detcompras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.detcompras.DefaultCellStyle = DataGridViewCellStyle2
        Me.detcompras.Location = New System.Drawing.Point(9, 79)
        Me.detcompras.Name = "detcompras"
        Me.detcompras.Size = New System.Drawing.Size(974, 408)
        Me.detcompras.TabIndex = 552
        Me.detcompras.TabStop = False
        Me.detcompras.Visible = False
        '
        'dgdestoqueentrada
        '
        Me.dgdestoqueentrada.AllowUserToAddRows = False
        Me.dgdestoqueentrada.AllowUserToDeleteRows = False
        Me.dgdestoqueentrada.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdestoqueentrada.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdestoqueentrada.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdestoqueentrada.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdestoqueentrada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdestoqueentrada.Location = New System.Drawing.Point(9, 78)
        Me.dgdestoqueentrada.Name = "dgdestoqueentrada"
        Me.dgdestoqueentrada.Size = New System.Drawing.Size(974, 408)
        Me.dgdestoqueentrada.TabIndex = 6
        Me.dgdestoqueentrada.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackgroundImage = My.Resources.Resources.fundogeral
        Me.TabPage4.Controls.Add(Me.GroupBox14)
        Me.TabPage4.Controls.Add(Me.GroupBox13)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1000, 526)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "CÓDIGO DE BARRAS"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.LinkLabel1)
        Me.GroupBox14.Controls.Add(Me.Label36)
        Me.GroupBox14.Controls.Add(Me.Button11)
        Me.GroupBox14.Controls.Add(Me.Button10)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 358)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(986, 158)
        Me.GroupBox14.TabIndex = 530
        Me.GroupBox14.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(716, 136)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(260, 16)
        Me.LinkLabel1.TabIndex = 539
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Se não possuir a fonte instalada clique aqui"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("CastleT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(20, 34)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(417, 103)
        Me.Label36.TabIndex = 538
        Me.Label36.Text = "Para impressão utilize etiqueta:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PIMACO 6287 | CARTA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "80 etiquetas por folha " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12,7 mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "44,45mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Image = My.Resources.Resources.print
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(676, 35)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(301, 53)
        Me.Button11.TabIndex = 529
        Me.Button11.Text = "&Gera etiqueta para cada item no estoque"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Image = My.Resources.Resources.print
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(481, 37)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(156, 53)
        Me.Button10.TabIndex = 527
        Me.Button10.Text = "&Imprimir"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Button15)
        Me.GroupBox13.Controls.Add(Me.GroupBox16)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Controls.Add(Me.Button14)
        Me.GroupBox13.Controls.Add(Me.Label42)
        Me.GroupBox13.Controls.Add(Me.txtqtd)
        Me.GroupBox13.Controls.Add(Me.Label41)
        Me.GroupBox13.Controls.Add(Me.Label40)
        Me.GroupBox13.Controls.Add(Me.txtinifin)
        Me.GroupBox13.Controls.Add(Me.Button13)
        Me.GroupBox13.Controls.Add(Me.txtitini)
        Me.GroupBox13.Controls.Add(Me.Button12)
        Me.GroupBox13.Controls.Add(Me.gridcontas)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(986, 346)
        Me.GroupBox13.TabIndex = 529
        Me.GroupBox13.TabStop = False
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(393, 39)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(69, 31)
        Me.Button15.TabIndex = 539
        Me.Button15.Text = "Limpar"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label44)
        Me.GroupBox16.Controls.Add(Me.txtlinha)
        Me.GroupBox16.Controls.Add(Me.Label45)
        Me.GroupBox16.Controls.Add(Me.txtcoluna)
        Me.GroupBox16.Location = New System.Drawing.Point(16, 204)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(448, 87)
        Me.GroupBox16.TabIndex = 538
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Parâmetros"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(239, 44)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(64, 19)
        Me.Label44.TabIndex = 542
        Me.Label44.Text = "Coluna"
        '
        'txtlinha
        '
        Me.txtlinha.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlinha.Location = New System.Drawing.Point(61, 40)
        Me.txtlinha.Multiline = True
        Me.txtlinha.Name = "txtlinha"
        Me.txtlinha.Size = New System.Drawing.Size(72, 27)
        Me.txtlinha.TabIndex = 539
        Me.txtlinha.Text = "1"
        Me.txtlinha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(12, 45)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(46, 19)
        Me.Label45.TabIndex = 540
        Me.Label45.Text = "linha"
        '
        'txtcoluna
        '
        Me.txtcoluna.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcoluna.Location = New System.Drawing.Point(307, 40)
        Me.txtcoluna.Multiline = True
        Me.txtcoluna.Name = "txtcoluna"
        Me.txtcoluna.Size = New System.Drawing.Size(84, 27)
        Me.txtcoluna.TabIndex = 541
        Me.txtcoluna.Text = "1"
        Me.txtcoluna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Controls.Add(Me.RadioButton2)
        Me.GroupBox15.Controls.Add(Me.RadioButton1)
        Me.GroupBox15.Controls.Add(Me.CheckBox2)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(446, 87)
        Me.GroupBox15.TabIndex = 536
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Parâmetros"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(221, 17)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(190, 16)
        Me.Label43.TabIndex = 537
        Me.Label43.Text = "Impressão de código de  barras"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(301, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(136, 20)
        Me.RadioButton2.TabIndex = 536
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Cód barras produto"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(196, 45)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(96, 20)
        Me.RadioButton1.TabIndex = 535
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Cód. interno"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(14, 45)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(168, 20)
        Me.CheckBox2.TabIndex = 534
        Me.CheckBox2.Text = "Imprimir valor do produto"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(316, 39)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(69, 31)
        Me.Button14.TabIndex = 535
        Me.Button14.Text = "Adicionar"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(269, 22)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 16)
        Me.Label42.TabIndex = 533
        Me.Label42.Text = "Qtd"
        '
        'txtqtd
        '
        Me.txtqtd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.Location = New System.Drawing.Point(265, 41)
        Me.txtqtd.Multiline = True
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Size = New System.Drawing.Size(35, 27)
        Me.txtqtd.TabIndex = 532
        Me.txtqtd.Text = "1"
        Me.txtqtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(139, 23)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(63, 16)
        Me.Label41.TabIndex = 531
        Me.Label41.Text = "Itens final"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(13, 25)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(70, 16)
        Me.Label40.TabIndex = 530
        Me.Label40.Text = "Itens inicio"
        '
        'txtinifin
        '
        Me.txtinifin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinifin.Location = New System.Drawing.Point(140, 41)
        Me.txtinifin.Multiline = True
        Me.txtinifin.Name = "txtinifin"
        Me.txtinifin.Size = New System.Drawing.Size(66, 27)
        Me.txtinifin.TabIndex = 530
        Me.txtinifin.Text = "1"
        Me.txtinifin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button13
        '
        Me.Button13.BackgroundImage = CType(resources.GetObject("Button13.BackgroundImage"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(211, 41)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(25, 27)
        Me.Button13.TabIndex = 529
        Me.Button13.UseVisualStyleBackColor = True
        '
        'txtitini
        '
        Me.txtitini.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitini.Location = New System.Drawing.Point(16, 43)
        Me.txtitini.Multiline = True
        Me.txtitini.Name = "txtitini"
        Me.txtitini.Size = New System.Drawing.Size(66, 27)
        Me.txtitini.TabIndex = 528
        Me.txtitini.Text = "1"
        Me.txtitini.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button12
        '
        Me.Button12.BackgroundImage = CType(resources.GetObject("Button12.BackgroundImage"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(88, 42)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(25, 27)
        Me.Button12.TabIndex = 527
        Me.Button12.UseVisualStyleBackColor = True
        '
        'gridcontas
        '
        Me.gridcontas.AllowUserToAddRows = False
        Me.gridcontas.AllowUserToDeleteRows = False
        Me.gridcontas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridcontas.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.gridcontas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridcontas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idproduto, Me.nomeproduto})
        Me.gridcontas.Location = New System.Drawing.Point(480, 19)
        Me.gridcontas.Name = "gridcontas"
        Me.gridcontas.ReadOnly = True
        Me.gridcontas.Size = New System.Drawing.Size(494, 321)
        Me.gridcontas.TabIndex = 526
        '
        'idproduto
        '
        Me.idproduto.FillWeight = 80.0!
        Me.idproduto.HeaderText = "Nº Produto"
        Me.idproduto.Name = "idproduto"
        Me.idproduto.ReadOnly = True
        '
        'nomeproduto
        '
        Me.nomeproduto.FillWeight = 300.0!
        Me.nomeproduto.HeaderText = "Nome Produto"
        Me.nomeproduto.Name = "nomeproduto"
        Me.nomeproduto.ReadOnly = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label50)
        Me.TabPage5.Controls.Add(Me.Label49)
        Me.TabPage5.Controls.Add(Me.Label48)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.centrodecusto)
        Me.TabPage5.Controls.Add(Me.Button17)
        Me.TabPage5.Controls.Add(Me.Button18)
        Me.TabPage5.Controls.Add(Me.datafinal)
        Me.TabPage5.Controls.Add(Me.datainicial)
        Me.TabPage5.Controls.Add(Me.Button19)
        Me.TabPage5.Controls.Add(Me.grademovimento)
        Me.TabPage5.Controls.Add(Me.cbopro)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1000, 526)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "RELATÓRIO ENTRADAS"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(536, 54)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(102, 16)
        Me.Label50.TabIndex = 582
        Me.Label50.Text = "Centro de Custo"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(347, 55)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(53, 16)
        Me.Label49.TabIndex = 581
        Me.Label49.Text = "Produto"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(155, 58)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 16)
        Me.Label48.TabIndex = 580
        Me.Label48.Text = "Data Final"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(38, 56)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(72, 16)
        Me.Label47.TabIndex = 579
        Me.Label47.Text = "Data Inicial"
        '
        'centrodecusto
        '
        Me.centrodecusto.BackColor = System.Drawing.Color.Ivory
        Me.centrodecusto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.centrodecusto.FormattingEnabled = True
        Me.centrodecusto.Location = New System.Drawing.Point(497, 82)
        Me.centrodecusto.Name = "centrodecusto"
        Me.centrodecusto.Size = New System.Drawing.Size(184, 23)
        Me.centrodecusto.TabIndex = 578
        '
        'Button17
        '
        Me.Button17.Image = My.Resources.Resources.print2
        Me.Button17.Location = New System.Drawing.Point(824, 58)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(81, 55)
        Me.Button17.TabIndex = 576
        Me.Button17.Text = "&Imprimir"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Image = My.Resources.Resources.chart1
        Me.Button18.Location = New System.Drawing.Point(911, 58)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(81, 55)
        Me.Button18.TabIndex = 573
        Me.Button18.Text = "&Gráfico"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button18.UseVisualStyleBackColor = True
        '
        'datafinal
        '
        Me.datafinal.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafinal.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafinal.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafinal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(138, 85)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(100, 21)
        Me.datafinal.TabIndex = 570
        '
        'datainicial
        '
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(22, 85)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(100, 21)
        Me.datainicial.TabIndex = 568
        '
        'Button19
        '
        Me.Button19.Image = My.Resources.Resources.lupa2
        Me.Button19.Location = New System.Drawing.Point(736, 57)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(81, 55)
        Me.Button19.TabIndex = 571
        Me.Button19.Text = "Pesquisar"
        Me.Button19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button19.UseVisualStyleBackColor = True
        '
        'grademovimento
        '
        Me.grademovimento.AllowUserToAddRows = False
        Me.grademovimento.AllowUserToDeleteRows = False
        Me.grademovimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grademovimento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grademovimento.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.grademovimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grademovimento.GridColor = System.Drawing.Color.Thistle
        Me.grademovimento.Location = New System.Drawing.Point(-2, 122)
        Me.grademovimento.MaximumSize = New System.Drawing.Size(1005, 446)
        Me.grademovimento.Name = "grademovimento"
        Me.grademovimento.ReadOnly = True
        Me.grademovimento.Size = New System.Drawing.Size(1005, 446)
        Me.grademovimento.TabIndex = 572
        '
        'cbopro
        '
        Me.cbopro.BackColor = System.Drawing.Color.Ivory
        Me.cbopro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(286, 82)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(184, 23)
        Me.cbopro.TabIndex = 577
        '
        'PRODUTOSEMFALTAToolStripMenuItem
        '
        Me.PRODUTOSEMFALTAToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRODUTOSEMFALTAToolStripMenuItem.Name = "PRODUTOSEMFALTAToolStripMenuItem"
        Me.PRODUTOSEMFALTAToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        Me.PRODUTOSEMFALTAToolStripMenuItem.Text = "PRODUTOS EM FALTA"
        '
        'cadastroproduto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = My.Resources.Resources.fundogeral
        Me.ClientSize = New System.Drawing.Size(1008, 555)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1024, 594)
        Me.Name = "cadastroproduto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CADASTRO DE PRODUTOS"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.datavinculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picSELECIONE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.xc.ResumeLayout(False)
        Me.xc.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.gridgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.txtqtdcomprada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.detcompras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdestoqueentrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.gridcontas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
