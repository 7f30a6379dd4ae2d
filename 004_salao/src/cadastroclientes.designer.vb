Partial Class cadastrocliente
    Inherits System.Windows.Forms.Form

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadastrocliente))
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtcnpj = New System.Windows.Forms.MaskedTextBox()
        Me.ckaciona = New System.Windows.Forms.CheckBox()
        Me.txtcomple = New System.Windows.Forms.TextBox()
        Me.txtcidade = New System.Windows.Forms.ComboBox()
        Me.txtestado = New System.Windows.Forms.ComboBox()
        Me.labelprofissional = New System.Windows.Forms.Label()
        Me.labelservico = New System.Windows.Forms.Label()
        Me.labelfalta = New System.Windows.Forms.Label()
        Me.labeldata = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.estrelacapa = New Softclean.RatingControl()
        Me.autorizado = New System.Windows.Forms.ComboBox()
        Me.txtloggin = New System.Windows.Forms.TextBox()
        Me.txtsenha = New System.Windows.Forms.TextBox()
        Me.link2 = New System.Windows.Forms.LinkLabel()
        Me.vaso2 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.calendario = New System.Windows.Forms.DateTimePicker()
        Me.txtcelular = New System.Windows.Forms.MaskedTextBox()
        Me.txttelefonecom = New System.Windows.Forms.MaskedTextBox()
        Me.txttelefone = New System.Windows.Forms.MaskedTextBox()
        Me.txtcep = New System.Windows.Forms.MaskedTextBox()
        Me.txtrg = New System.Windows.Forms.MaskedTextBox()
        Me.txtcpf = New System.Windows.Forms.MaskedTextBox()
        Me.txtobservacoes = New System.Windows.Forms.TextBox()
        Me.txtendereco = New System.Windows.Forms.TextBox()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cboprofissional = New System.Windows.Forms.Button()
        Me.titulo = New System.Windows.Forms.PictureBox()
        Me.lstDispositivos = New System.Windows.Forms.ListBox()
        Me.lblDevice = New System.Windows.Forms.ListBox()
        Me.titulofoto2 = New System.Windows.Forms.Label()
        Me.btnvoltar = New System.Windows.Forms.Button()
        Me.cam = New System.Windows.Forms.PictureBox()
        Me.driver = New System.Windows.Forms.PictureBox()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.picaviso = New System.Windows.Forms.PictureBox()
        Me.picaviso2 = New System.Windows.Forms.PictureBox()
        Me.xeque2 = New System.Windows.Forms.CheckBox()
        Me.titulofoto = New System.Windows.Forms.Label()
        Me.picCaptura = New System.Windows.Forms.PictureBox()
        Me.tempoimagem = New System.Windows.Forms.PictureBox()
        Me.vaso = New System.Windows.Forms.PictureBox()
        Me.xeque1 = New System.Windows.Forms.CheckBox()
        Me.comboprofissional = New System.Windows.Forms.ComboBox()
        Me.capcap = New System.Windows.Forms.Button()
        Me.picfuncionario = New System.Windows.Forms.PictureBox()
        Me.piccheck = New System.Windows.Forms.PictureBox()
        Me.btnIniciar = New System.Windows.Forms.Button()
        Me.btnsalvar2 = New System.Windows.Forms.Button()
        Me.btnParar = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lista = New System.Windows.Forms.ListView()
        Me.mostrafoto = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.gridquimica = New System.Windows.Forms.DataGridView()
        Me.Observações = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtobs2 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.txtfinal = New System.Windows.Forms.Label()
        Me.txtnomefidelis = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.data = New System.Windows.Forms.Label()
        Me.txtpontos = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.coloca = New System.Windows.Forms.TextBox()
        Me.txtresgata = New System.Windows.Forms.TextBox()
        Me.taltavel = New Softclean.RatingControl()
        Me.vaso3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.selecionar = New System.Windows.Forms.OpenFileDialog()
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Cachedrelproduto1 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto2 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto3 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto4 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto5 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto6 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto7 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto8 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto9 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto10 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto11 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto12 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto13 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto14 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto15 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto16 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto17 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto18 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto19 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto20 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto21 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto22 = New salao.Cachedrelproduto()
        Me.Cachedrelproduto23 = New salao.Cachedrelproduto()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.vaso2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.titulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.driver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picaviso2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tempoimagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picfuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mostrafoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.gridquimica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Observações.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.vaso3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtid
        '
        Me.txtid.BackColor = System.Drawing.Color.Ivory
        Me.txtid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.txtid.Location = New System.Drawing.Point(4, 6)
        Me.txtid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(21, 15)
        Me.txtid.TabIndex = 87
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.Observações)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(911, 670)
        Me.TabControl1.TabIndex = 171
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.cadastroclientenovo_fw
        Me.TabPage1.Controls.Add(Me.txtcnpj)
        Me.TabPage1.Controls.Add(Me.ckaciona)
        Me.TabPage1.Controls.Add(Me.txtcomple)
        Me.TabPage1.Controls.Add(Me.txtcidade)
        Me.TabPage1.Controls.Add(Me.txtestado)
        Me.TabPage1.Controls.Add(Me.labelprofissional)
        Me.TabPage1.Controls.Add(Me.labelservico)
        Me.TabPage1.Controls.Add(Me.labelfalta)
        Me.TabPage1.Controls.Add(Me.labeldata)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Controls.Add(Me.estrelacapa)
        Me.TabPage1.Controls.Add(Me.autorizado)
        Me.TabPage1.Controls.Add(Me.txtloggin)
        Me.TabPage1.Controls.Add(Me.txtsenha)
        Me.TabPage1.Controls.Add(Me.link2)
        Me.TabPage1.Controls.Add(Me.vaso2)
        Me.TabPage1.Controls.Add(Me.StatusStrip1)
        Me.TabPage1.Controls.Add(Me.calendario)
        Me.TabPage1.Controls.Add(Me.txtcelular)
        Me.TabPage1.Controls.Add(Me.txttelefonecom)
        Me.TabPage1.Controls.Add(Me.txttelefone)
        Me.TabPage1.Controls.Add(Me.txtcep)
        Me.TabPage1.Controls.Add(Me.txtrg)
        Me.TabPage1.Controls.Add(Me.txtcpf)
        Me.TabPage1.Controls.Add(Me.txtobservacoes)
        Me.TabPage1.Controls.Add(Me.txtendereco)
        Me.TabPage1.Controls.Add(Me.txtemail)
        Me.TabPage1.Controls.Add(Me.txtnome)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(903, 641)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Pessoais"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtcnpj
        '
        Me.txtcnpj.BackColor = System.Drawing.Color.Ivory
        Me.txtcnpj.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcnpj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcnpj.ForeColor = System.Drawing.Color.Black
        Me.txtcnpj.Location = New System.Drawing.Point(36, 203)
        Me.txtcnpj.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcnpj.Mask = "00.000.000/0000-00"
        Me.txtcnpj.Name = "txtcnpj"
        Me.txtcnpj.Size = New System.Drawing.Size(136, 19)
        Me.txtcnpj.TabIndex = 252
        '
        'ckaciona
        '
        Me.ckaciona.AutoSize = True
        Me.ckaciona.Location = New System.Drawing.Point(345, 414)
        Me.ckaciona.Name = "ckaciona"
        Me.ckaciona.Size = New System.Drawing.Size(124, 21)
        Me.ckaciona.TabIndex = 251
        Me.ckaciona.Text = "Mostrar no App"
        Me.ckaciona.UseVisualStyleBackColor = True
        '
        'txtcomple
        '
        Me.txtcomple.BackColor = System.Drawing.Color.Ivory
        Me.txtcomple.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcomple.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcomple.ForeColor = System.Drawing.Color.Black
        Me.txtcomple.Location = New System.Drawing.Point(39, 462)
        Me.txtcomple.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcomple.Multiline = True
        Me.txtcomple.Name = "txtcomple"
        Me.txtcomple.Size = New System.Drawing.Size(247, 20)
        Me.txtcomple.TabIndex = 177
        '
        'txtcidade
        '
        Me.txtcidade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcidade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtcidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcidade.FormattingEnabled = True
        Me.txtcidade.Location = New System.Drawing.Point(37, 576)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(249, 24)
        Me.txtcidade.TabIndex = 185
        '
        'txtestado
        '
        Me.txtestado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtestado.FormattingEnabled = True
        Me.txtestado.Location = New System.Drawing.Point(184, 519)
        Me.txtestado.Name = "txtestado"
        Me.txtestado.Size = New System.Drawing.Size(101, 24)
        Me.txtestado.TabIndex = 180
        '
        'labelprofissional
        '
        Me.labelprofissional.AutoSize = True
        Me.labelprofissional.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelprofissional.ForeColor = System.Drawing.Color.Black
        Me.labelprofissional.Location = New System.Drawing.Point(698, 442)
        Me.labelprofissional.Name = "labelprofissional"
        Me.labelprofissional.Size = New System.Drawing.Size(0, 15)
        Me.labelprofissional.TabIndex = 243
        '
        'labelservico
        '
        Me.labelservico.AutoSize = True
        Me.labelservico.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelservico.ForeColor = System.Drawing.Color.Black
        Me.labelservico.Location = New System.Drawing.Point(699, 425)
        Me.labelservico.Name = "labelservico"
        Me.labelservico.Size = New System.Drawing.Size(0, 15)
        Me.labelservico.TabIndex = 242
        '
        'labelfalta
        '
        Me.labelfalta.AutoSize = True
        Me.labelfalta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelfalta.ForeColor = System.Drawing.Color.Black
        Me.labelfalta.Location = New System.Drawing.Point(775, 409)
        Me.labelfalta.Name = "labelfalta"
        Me.labelfalta.Size = New System.Drawing.Size(0, 16)
        Me.labelfalta.TabIndex = 241
        '
        'labeldata
        '
        Me.labeldata.AutoSize = True
        Me.labeldata.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeldata.ForeColor = System.Drawing.Color.Black
        Me.labeldata.Location = New System.Drawing.Point(698, 409)
        Me.labeldata.Name = "labeldata"
        Me.labeldata.Size = New System.Drawing.Size(0, 15)
        Me.labeldata.TabIndex = 240
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(393, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 15)
        Me.Label3.TabIndex = 239
        Me.Label3.Text = "min. 4 máx. 8 caracteres"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(393, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 15)
        Me.Label2.TabIndex = 238
        Me.Label2.Text = "min. 4 máx. 8 caracteres"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(620, 174)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(263, 230)
        Me.WebBrowser1.TabIndex = 237
        '
        'estrelacapa
        '
        Me.estrelacapa.Enabled = False
        Me.estrelacapa.Location = New System.Drawing.Point(761, 146)
        Me.estrelacapa.Margin = New System.Windows.Forms.Padding(5)
        Me.estrelacapa.Name = "estrelacapa"
        Me.estrelacapa.Size = New System.Drawing.Size(120, 25)
        Me.estrelacapa.TabIndex = 236
        '
        'autorizado
        '
        Me.autorizado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.autorizado.FormattingEnabled = True
        Me.autorizado.Items.AddRange(New Object() {"N", "S"})
        Me.autorizado.Location = New System.Drawing.Point(343, 254)
        Me.autorizado.Name = "autorizado"
        Me.autorizado.Size = New System.Drawing.Size(118, 25)
        Me.autorizado.TabIndex = 210
        '
        'txtloggin
        '
        Me.txtloggin.BackColor = System.Drawing.Color.Ivory
        Me.txtloggin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtloggin.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtloggin.ForeColor = System.Drawing.Color.Black
        Me.txtloggin.Location = New System.Drawing.Point(343, 150)
        Me.txtloggin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtloggin.MaxLength = 8
        Me.txtloggin.Multiline = True
        Me.txtloggin.Name = "txtloggin"
        Me.txtloggin.Size = New System.Drawing.Size(188, 22)
        Me.txtloggin.TabIndex = 190
        '
        'txtsenha
        '
        Me.txtsenha.BackColor = System.Drawing.Color.Ivory
        Me.txtsenha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsenha.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsenha.ForeColor = System.Drawing.Color.Black
        Me.txtsenha.Location = New System.Drawing.Point(343, 203)
        Me.txtsenha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtsenha.MaxLength = 8
        Me.txtsenha.Multiline = True
        Me.txtsenha.Name = "txtsenha"
        Me.txtsenha.Size = New System.Drawing.Size(186, 20)
        Me.txtsenha.TabIndex = 200
        '
        'link2
        '
        Me.link2.AutoSize = True
        Me.link2.LinkArea = New System.Windows.Forms.LinkArea(0, 14)
        Me.link2.LinkColor = System.Drawing.Color.Turquoise
        Me.link2.Location = New System.Drawing.Point(266, 360)
        Me.link2.Name = "link2"
        Me.link2.Size = New System.Drawing.Size(36, 23)
        Me.link2.TabIndex = 235
        Me.link2.TabStop = True
        Me.link2.Text = "       "
        Me.link2.UseCompatibleTextRendering = True
        '
        'vaso2
        '
        Me.vaso2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vaso2.InitialImage = Nothing
        Me.vaso2.Location = New System.Drawing.Point(620, 173)
        Me.vaso2.Name = "vaso2"
        Me.vaso2.Size = New System.Drawing.Size(263, 230)
        Me.vaso2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.vaso2.TabIndex = 234
        Me.vaso2.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator4, Me.ToolStripButton2, Me.ToolStripSeparator5, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripSeparator7, Me.ToolStripButton5})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 605)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(897, 33)
        Me.StatusStrip1.TabIndex = 201
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Image = My.Resources.Resources.volta
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(87, 31)
        Me.ToolStripButton1.Text = "&Cancela"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Image = My.Resources.Resources.busca
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Purple
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(92, 31)
        Me.ToolStripButton2.Text = "&Pesquisar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Image = My.Resources.Resources.gravar
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(69, 31)
        Me.ToolStripButton3.Text = "&Salvar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Image = My.Resources.Resources.remove1
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(72, 31)
        Me.ToolStripButton4.Text = "&Excluir"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Image = My.Resources.Resources.novo2
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(63, 31)
        Me.ToolStripButton5.Text = "&Novo"
        '
        'calendario
        '
        Me.calendario.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.CalendarForeColor = System.Drawing.Color.Indigo
        Me.calendario.CalendarMonthBackground = System.Drawing.Color.White
        Me.calendario.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.calendario.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.calendario.CustomFormat = "dd/MM/yyyy"
        Me.calendario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.calendario.Location = New System.Drawing.Point(343, 305)
        Me.calendario.Name = "calendario"
        Me.calendario.Size = New System.Drawing.Size(118, 22)
        Me.calendario.TabIndex = 220
        '
        'txtcelular
        '
        Me.txtcelular.BackColor = System.Drawing.Color.Ivory
        Me.txtcelular.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcelular.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcelular.ForeColor = System.Drawing.Color.Black
        Me.txtcelular.Location = New System.Drawing.Point(39, 309)
        Me.txtcelular.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcelular.Mask = "00-00000-0000"
        Me.txtcelular.Name = "txtcelular"
        Me.txtcelular.Size = New System.Drawing.Size(123, 19)
        Me.txtcelular.TabIndex = 174
        '
        'txttelefonecom
        '
        Me.txttelefonecom.BackColor = System.Drawing.Color.Ivory
        Me.txttelefonecom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txttelefonecom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelefonecom.ForeColor = System.Drawing.Color.Black
        Me.txttelefonecom.Location = New System.Drawing.Point(176, 308)
        Me.txttelefonecom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txttelefonecom.Mask = "00-0000-0000"
        Me.txttelefonecom.Name = "txttelefonecom"
        Me.txttelefonecom.Size = New System.Drawing.Size(123, 19)
        Me.txttelefonecom.TabIndex = 173
        '
        'txttelefone
        '
        Me.txttelefone.BackColor = System.Drawing.Color.Ivory
        Me.txttelefone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txttelefone.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelefone.ForeColor = System.Drawing.Color.Black
        Me.txttelefone.Location = New System.Drawing.Point(37, 255)
        Me.txttelefone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txttelefone.Mask = "00-0000-0000"
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Size = New System.Drawing.Size(135, 19)
        Me.txttelefone.TabIndex = 172
        '
        'txtcep
        '
        Me.txtcep.BackColor = System.Drawing.Color.Ivory
        Me.txtcep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcep.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcep.ForeColor = System.Drawing.Color.Black
        Me.txtcep.Location = New System.Drawing.Point(38, 517)
        Me.txtcep.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcep.Mask = "00000-000"
        Me.txtcep.Name = "txtcep"
        Me.txtcep.Size = New System.Drawing.Size(76, 18)
        Me.txtcep.TabIndex = 178
        '
        'txtrg
        '
        Me.txtrg.BackColor = System.Drawing.Color.Ivory
        Me.txtrg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtrg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrg.ForeColor = System.Drawing.Color.Black
        Me.txtrg.Location = New System.Drawing.Point(343, 361)
        Me.txtrg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtrg.Mask = "000.000.000-0"
        Me.txtrg.Name = "txtrg"
        Me.txtrg.Size = New System.Drawing.Size(108, 19)
        Me.txtrg.TabIndex = 230
        '
        'txtcpf
        '
        Me.txtcpf.BackColor = System.Drawing.Color.Ivory
        Me.txtcpf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcpf.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcpf.ForeColor = System.Drawing.Color.Black
        Me.txtcpf.Location = New System.Drawing.Point(467, 362)
        Me.txtcpf.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcpf.Mask = "000-000-000-00"
        Me.txtcpf.Name = "txtcpf"
        Me.txtcpf.Size = New System.Drawing.Size(108, 19)
        Me.txtcpf.TabIndex = 240
        '
        'txtobservacoes
        '
        Me.txtobservacoes.BackColor = System.Drawing.Color.Ivory
        Me.txtobservacoes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtobservacoes.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtobservacoes.ForeColor = System.Drawing.Color.Black
        Me.txtobservacoes.Location = New System.Drawing.Point(343, 473)
        Me.txtobservacoes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtobservacoes.Multiline = True
        Me.txtobservacoes.Name = "txtobservacoes"
        Me.txtobservacoes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtobservacoes.Size = New System.Drawing.Size(538, 116)
        Me.txtobservacoes.TabIndex = 250
        '
        'txtendereco
        '
        Me.txtendereco.BackColor = System.Drawing.Color.Ivory
        Me.txtendereco.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtendereco.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtendereco.ForeColor = System.Drawing.Color.Black
        Me.txtendereco.Location = New System.Drawing.Point(39, 413)
        Me.txtendereco.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtendereco.Multiline = True
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(247, 20)
        Me.txtendereco.TabIndex = 176
        '
        'txtemail
        '
        Me.txtemail.BackColor = System.Drawing.Color.Ivory
        Me.txtemail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtemail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.ForeColor = System.Drawing.Color.Black
        Me.txtemail.Location = New System.Drawing.Point(39, 361)
        Me.txtemail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtemail.Multiline = True
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(225, 20)
        Me.txtemail.TabIndex = 175
        '
        'txtnome
        '
        Me.txtnome.BackColor = System.Drawing.Color.OldLace
        Me.txtnome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtnome.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.ForeColor = System.Drawing.Color.Black
        Me.txtnome.Location = New System.Drawing.Point(37, 151)
        Me.txtnome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtnome.Multiline = True
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(255, 20)
        Me.txtnome.TabIndex = 171
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.fundomaipulacaonovo
        Me.TabPage2.Controls.Add(Me.cboprofissional)
        Me.TabPage2.Controls.Add(Me.titulo)
        Me.TabPage2.Controls.Add(Me.lstDispositivos)
        Me.TabPage2.Controls.Add(Me.lblDevice)
        Me.TabPage2.Controls.Add(Me.titulofoto2)
        Me.TabPage2.Controls.Add(Me.btnvoltar)
        Me.TabPage2.Controls.Add(Me.cam)
        Me.TabPage2.Controls.Add(Me.driver)
        Me.TabPage2.Controls.Add(Me.btnSalvar)
        Me.TabPage2.Controls.Add(Me.picaviso)
        Me.TabPage2.Controls.Add(Me.picaviso2)
        Me.TabPage2.Controls.Add(Me.xeque2)
        Me.TabPage2.Controls.Add(Me.titulofoto)
        Me.TabPage2.Controls.Add(Me.picCaptura)
        Me.TabPage2.Controls.Add(Me.tempoimagem)
        Me.TabPage2.Controls.Add(Me.vaso)
        Me.TabPage2.Controls.Add(Me.xeque1)
        Me.TabPage2.Controls.Add(Me.comboprofissional)
        Me.TabPage2.Controls.Add(Me.capcap)
        Me.TabPage2.Controls.Add(Me.picfuncionario)
        Me.TabPage2.Controls.Add(Me.piccheck)
        Me.TabPage2.Controls.Add(Me.btnIniciar)
        Me.TabPage2.Controls.Add(Me.btnsalvar2)
        Me.TabPage2.Controls.Add(Me.btnParar)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(903, 641)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Manipulação de Imagens"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cboprofissional
        '
        Me.cboprofissional.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprofissional.ForeColor = System.Drawing.Color.Black
        Me.cboprofissional.Image = My.Resources.Resources.btnfolder
        Me.cboprofissional.Location = New System.Drawing.Point(116, 291)
        Me.cboprofissional.Name = "cboprofissional"
        Me.cboprofissional.Size = New System.Drawing.Size(274, 150)
        Me.cboprofissional.TabIndex = 5024
        Me.cboprofissional.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'titulo
        '
        Me.titulo.Image = My.Resources.Resources.oque1
        Me.titulo.Location = New System.Drawing.Point(212, 180)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(468, 58)
        Me.titulo.TabIndex = 5056
        Me.titulo.TabStop = False
        '
        'lstDispositivos
        '
        Me.lstDispositivos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstDispositivos.BackColor = System.Drawing.Color.GhostWhite
        Me.lstDispositivos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstDispositivos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDispositivos.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lstDispositivos.ItemHeight = 15
        Me.lstDispositivos.Location = New System.Drawing.Point(58, 8)
        Me.lstDispositivos.Name = "lstDispositivos"
        Me.lstDispositivos.Size = New System.Drawing.Size(348, 15)
        Me.lstDispositivos.TabIndex = 5054
        '
        'lblDevice
        '
        Me.lblDevice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevice.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDevice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevice.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDevice.ItemHeight = 15
        Me.lblDevice.Location = New System.Drawing.Point(461, 13)
        Me.lblDevice.Name = "lblDevice"
        Me.lblDevice.Size = New System.Drawing.Size(269, 15)
        Me.lblDevice.TabIndex = 5053
        '
        'titulofoto2
        '
        Me.titulofoto2.AutoSize = True
        Me.titulofoto2.Font = New System.Drawing.Font("AvantGarde Bk BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulofoto2.ForeColor = System.Drawing.Color.Black
        Me.titulofoto2.Location = New System.Drawing.Point(28, 148)
        Me.titulofoto2.Name = "titulofoto2"
        Me.titulofoto2.Size = New System.Drawing.Size(117, 15)
        Me.titulofoto2.TabIndex = 5051
        Me.titulofoto2.Text = "Foto Selecionada:"
        '
        'btnvoltar
        '
        Me.btnvoltar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnvoltar.ForeColor = System.Drawing.Color.Black
        Me.btnvoltar.Image = My.Resources.Resources.volta1
        Me.btnvoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnvoltar.Location = New System.Drawing.Point(691, 549)
        Me.btnvoltar.Name = "btnvoltar"
        Me.btnvoltar.Size = New System.Drawing.Size(178, 61)
        Me.btnvoltar.TabIndex = 5044
        Me.btnvoltar.Text = "Voltar para opções"
        Me.btnvoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cam
        '
        Me.cam.Image = My.Resources.Resources.cam3
        Me.cam.Location = New System.Drawing.Point(423, 5)
        Me.cam.Name = "cam"
        Me.cam.Size = New System.Drawing.Size(28, 29)
        Me.cam.TabIndex = 5043
        Me.cam.TabStop = False
        '
        'driver
        '
        Me.driver.Image = My.Resources.Resources.driver
        Me.driver.Location = New System.Drawing.Point(6, 7)
        Me.driver.Name = "driver"
        Me.driver.Size = New System.Drawing.Size(34, 18)
        Me.driver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.driver.TabIndex = 5042
        Me.driver.TabStop = False
        '
        'btnSalvar
        '
        Me.btnSalvar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.ForeColor = System.Drawing.Color.Black
        Me.btnSalvar.Image = My.Resources.Resources.save
        Me.btnSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalvar.Location = New System.Drawing.Point(247, 546)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(190, 64)
        Me.btnSalvar.TabIndex = 5033
        Me.btnSalvar.Text = "Salvar Imagem"
        Me.btnSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'picaviso
        '
        Me.picaviso.Image = My.Resources.Resources.imagemindeica
        Me.picaviso.Location = New System.Drawing.Point(117, 191)
        Me.picaviso.Name = "picaviso"
        Me.picaviso.Size = New System.Drawing.Size(306, 89)
        Me.picaviso.TabIndex = 5049
        Me.picaviso.TabStop = False
        '
        'picaviso2
        '
        Me.picaviso2.Image = My.Resources.Resources.imagemindeica2
        Me.picaviso2.Location = New System.Drawing.Point(123, 351)
        Me.picaviso2.Name = "picaviso2"
        Me.picaviso2.Size = New System.Drawing.Size(306, 49)
        Me.picaviso2.TabIndex = 5050
        Me.picaviso2.TabStop = False
        '
        'xeque2
        '
        Me.xeque2.AutoSize = True
        Me.xeque2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.xeque2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xeque2.ForeColor = System.Drawing.Color.DarkRed
        Me.xeque2.Location = New System.Drawing.Point(450, 255)
        Me.xeque2.Name = "xeque2"
        Me.xeque2.Size = New System.Drawing.Size(15, 14)
        Me.xeque2.TabIndex = 5038
        Me.xeque2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.xeque2.UseVisualStyleBackColor = True
        '
        'titulofoto
        '
        Me.titulofoto.AutoSize = True
        Me.titulofoto.Font = New System.Drawing.Font("AvantGarde Bk BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulofoto.ForeColor = System.Drawing.Color.Black
        Me.titulofoto.Location = New System.Drawing.Point(28, 178)
        Me.titulofoto.Name = "titulofoto"
        Me.titulofoto.Size = New System.Drawing.Size(117, 15)
        Me.titulofoto.TabIndex = 5046
        Me.titulofoto.Text = "Foto Selecionada:"
        '
        'picCaptura
        '
        Me.picCaptura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCaptura.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picCaptura.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCaptura.InitialImage = Nothing
        Me.picCaptura.Location = New System.Drawing.Point(42, 176)
        Me.picCaptura.Name = "picCaptura"
        Me.picCaptura.Size = New System.Drawing.Size(310, 299)
        Me.picCaptura.TabIndex = 5029
        Me.picCaptura.TabStop = False
        '
        'tempoimagem
        '
        Me.tempoimagem.Image = My.Resources.Resources.tempo
        Me.tempoimagem.Location = New System.Drawing.Point(107, 246)
        Me.tempoimagem.Name = "tempoimagem"
        Me.tempoimagem.Size = New System.Drawing.Size(148, 167)
        Me.tempoimagem.TabIndex = 5047
        Me.tempoimagem.TabStop = False
        '
        'vaso
        '
        Me.vaso.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vaso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.vaso.Location = New System.Drawing.Point(30, 203)
        Me.vaso.Name = "vaso"
        Me.vaso.Size = New System.Drawing.Size(310, 299)
        Me.vaso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.vaso.TabIndex = 5011
        Me.vaso.TabStop = False
        '
        'xeque1
        '
        Me.xeque1.AutoSize = True
        Me.xeque1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xeque1.ForeColor = System.Drawing.Color.Navy
        Me.xeque1.Location = New System.Drawing.Point(450, 255)
        Me.xeque1.Name = "xeque1"
        Me.xeque1.Size = New System.Drawing.Size(15, 14)
        Me.xeque1.TabIndex = 5036
        Me.xeque1.UseVisualStyleBackColor = True
        '
        'comboprofissional
        '
        Me.comboprofissional.BackColor = System.Drawing.Color.WhiteSmoke
        Me.comboprofissional.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboprofissional.ForeColor = System.Drawing.Color.Black
        Me.comboprofissional.FormattingEnabled = True
        Me.comboprofissional.Location = New System.Drawing.Point(448, 365)
        Me.comboprofissional.Name = "comboprofissional"
        Me.comboprofissional.Size = New System.Drawing.Size(205, 27)
        Me.comboprofissional.TabIndex = 5037
        '
        'capcap
        '
        Me.capcap.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capcap.ForeColor = System.Drawing.Color.Black
        Me.capcap.Image = My.Resources.Resources.camera1
        Me.capcap.Location = New System.Drawing.Point(522, 294)
        Me.capcap.Name = "capcap"
        Me.capcap.Size = New System.Drawing.Size(274, 150)
        Me.capcap.TabIndex = 5028
        Me.capcap.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picfuncionario
        '
        Me.picfuncionario.Image = My.Resources.Resources.fundocheck2
        Me.picfuncionario.Location = New System.Drawing.Point(443, 306)
        Me.picfuncionario.Name = "picfuncionario"
        Me.picfuncionario.Size = New System.Drawing.Size(395, 89)
        Me.picfuncionario.TabIndex = 5055
        Me.picfuncionario.TabStop = False
        '
        'piccheck
        '
        Me.piccheck.Image = My.Resources.Resources.fundocheck1
        Me.piccheck.Location = New System.Drawing.Point(443, 189)
        Me.piccheck.Name = "piccheck"
        Me.piccheck.Size = New System.Drawing.Size(395, 89)
        Me.piccheck.TabIndex = 5048
        Me.piccheck.TabStop = False
        '
        'btnIniciar
        '
        Me.btnIniciar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIniciar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIniciar.ForeColor = System.Drawing.Color.ForestGreen
        Me.btnIniciar.Image = My.Resources.Resources.camon
        Me.btnIniciar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIniciar.Location = New System.Drawing.Point(31, 546)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.Size = New System.Drawing.Size(190, 64)
        Me.btnIniciar.TabIndex = 5032
        Me.btnIniciar.Text = "iniciar Webcam"
        Me.btnIniciar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnsalvar2
        '
        Me.btnsalvar2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsalvar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsalvar2.ForeColor = System.Drawing.Color.Black
        Me.btnsalvar2.Image = My.Resources.Resources.save
        Me.btnsalvar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsalvar2.Location = New System.Drawing.Point(451, 546)
        Me.btnsalvar2.Name = "btnsalvar2"
        Me.btnsalvar2.Size = New System.Drawing.Size(190, 64)
        Me.btnsalvar2.TabIndex = 5039
        Me.btnsalvar2.Text = "Procurar Imagem"
        Me.btnsalvar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnParar
        '
        Me.btnParar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParar.ForeColor = System.Drawing.Color.Black
        Me.btnParar.Image = My.Resources.Resources.camoff
        Me.btnParar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnParar.Location = New System.Drawing.Point(462, 548)
        Me.btnParar.Name = "btnParar"
        Me.btnParar.Size = New System.Drawing.Size(190, 64)
        Me.btnParar.TabIndex = 5034
        Me.btnParar.Text = "Parar Visualização"
        Me.btnParar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.fundogaleria2
        Me.TabPage3.Controls.Add(Me.WebBrowser3)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Controls.Add(Me.lista)
        Me.TabPage3.Controls.Add(Me.mostrafoto)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(903, 641)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Galeria de Fotos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Location = New System.Drawing.Point(483, 257)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.ScrollBarsEnabled = False
        Me.WebBrowser3.Size = New System.Drawing.Size(356, 288)
        Me.WebBrowser3.TabIndex = 239
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(82, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(338, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 30)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Remover clique na foto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "desejada nesta coluna"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(85, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 30)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Para visualizar clique " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "em cima no nome da foto"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.iconfoto
        Me.PictureBox1.Location = New System.Drawing.Point(31, 162)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(59, 44)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.icondeleta
        Me.PictureBox2.Location = New System.Drawing.Point(285, 159)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(54, 43)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'lista
        '
        Me.lista.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lista.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lista.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lista.ForeColor = System.Drawing.Color.Black
        Me.lista.Location = New System.Drawing.Point(31, 256)
        Me.lista.Name = "lista"
        Me.lista.Size = New System.Drawing.Size(429, 299)
        Me.lista.TabIndex = 6
        Me.lista.UseCompatibleStateImageBehavior = False
        Me.lista.View = System.Windows.Forms.View.Details
        '
        'mostrafoto
        '
        Me.mostrafoto.BackColor = System.Drawing.Color.Thistle
        Me.mostrafoto.Location = New System.Drawing.Point(532, 257)
        Me.mostrafoto.Name = "mostrafoto"
        Me.mostrafoto.Size = New System.Drawing.Size(282, 256)
        Me.mostrafoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mostrafoto.TabIndex = 0
        Me.mostrafoto.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.seta3
        Me.PictureBox3.Location = New System.Drawing.Point(70, 232)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(23, 25)
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.seta3
        Me.PictureBox4.Location = New System.Drawing.Point(382, 231)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(23, 25)
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackgroundImage = My.Resources.Resources.fundohidtorico
        Me.TabPage4.Controls.Add(Me.gridquimica)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(903, 641)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Procedimentos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gridquimica
        '
        Me.gridquimica.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridquimica.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.gridquimica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridquimica.GridColor = System.Drawing.Color.Thistle
        Me.gridquimica.Location = New System.Drawing.Point(9, 111)
        Me.gridquimica.Name = "gridquimica"
        Me.gridquimica.Size = New System.Drawing.Size(893, 521)
        Me.gridquimica.TabIndex = 0
        '
        'Observações
        '
        Me.Observações.BackgroundImage = My.Resources.Resources.fundoobersrvacoesjpg
        Me.Observações.Controls.Add(Me.Button3)
        Me.Observações.Controls.Add(Me.Button2)
        Me.Observações.Controls.Add(Me.txtobs2)
        Me.Observações.Location = New System.Drawing.Point(4, 25)
        Me.Observações.Name = "Observações"
        Me.Observações.Padding = New System.Windows.Forms.Padding(3)
        Me.Observações.Size = New System.Drawing.Size(903, 641)
        Me.Observações.TabIndex = 4
        Me.Observações.Text = "Observações"
        Me.Observações.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Image = My.Resources.Resources.aPAGAR
        Me.Button3.Location = New System.Drawing.Point(599, 128)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(142, 69)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Limpar"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("AvantGarde Md BT", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = My.Resources.Resources.salvar21
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(757, 129)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(142, 68)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Gravar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtobs2
        '
        Me.txtobs2.Location = New System.Drawing.Point(12, 205)
        Me.txtobs2.Multiline = True
        Me.txtobs2.Name = "txtobs2"
        Me.txtobs2.Size = New System.Drawing.Size(886, 423)
        Me.txtobs2.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = My.Resources.Resources.fundofidelis1
        Me.TabPage5.Controls.Add(Me.WebBrowser2)
        Me.TabPage5.Controls.Add(Me.txtfinal)
        Me.TabPage5.Controls.Add(Me.txtnomefidelis)
        Me.TabPage5.Controls.Add(Me.Button4)
        Me.TabPage5.Controls.Add(Me.data)
        Me.TabPage5.Controls.Add(Me.txtpontos)
        Me.TabPage5.Controls.Add(Me.Button1)
        Me.TabPage5.Controls.Add(Me.coloca)
        Me.TabPage5.Controls.Add(Me.txtresgata)
        Me.TabPage5.Controls.Add(Me.taltavel)
        Me.TabPage5.Controls.Add(Me.vaso3)
        Me.TabPage5.Controls.Add(Me.Label1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(903, 641)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Clube Fidelidade"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(26, 187)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.Size = New System.Drawing.Size(263, 220)
        Me.WebBrowser2.TabIndex = 238
        '
        'txtfinal
        '
        Me.txtfinal.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfinal.ForeColor = System.Drawing.Color.Crimson
        Me.txtfinal.Location = New System.Drawing.Point(744, 273)
        Me.txtfinal.Name = "txtfinal"
        Me.txtfinal.Size = New System.Drawing.Size(102, 31)
        Me.txtfinal.TabIndex = 28
        '
        'txtnomefidelis
        '
        Me.txtnomefidelis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomefidelis.ForeColor = System.Drawing.Color.Black
        Me.txtnomefidelis.Location = New System.Drawing.Point(26, 159)
        Me.txtnomefidelis.Name = "txtnomefidelis"
        Me.txtnomefidelis.Size = New System.Drawing.Size(264, 20)
        Me.txtnomefidelis.TabIndex = 26
        Me.txtnomefidelis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button4.Location = New System.Drawing.Point(610, 401)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(232, 32)
        Me.Button4.TabIndex = 25
        Me.Button4.Text = "Resgatar Pontos"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'data
        '
        Me.data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data.ForeColor = System.Drawing.Color.Indigo
        Me.data.Location = New System.Drawing.Point(577, 512)
        Me.data.Name = "data"
        Me.data.Size = New System.Drawing.Size(254, 32)
        Me.data.TabIndex = 24
        Me.data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtpontos
        '
        Me.txtpontos.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpontos.ForeColor = System.Drawing.Color.Black
        Me.txtpontos.Location = New System.Drawing.Point(477, 274)
        Me.txtpontos.Name = "txtpontos"
        Me.txtpontos.Size = New System.Drawing.Size(98, 31)
        Me.txtpontos.TabIndex = 23
        Me.txtpontos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button1.Location = New System.Drawing.Point(220, 512)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(161, 32)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Inserir Pontos"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'coloca
        '
        Me.coloca.BackColor = System.Drawing.Color.LavenderBlush
        Me.coloca.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coloca.Location = New System.Drawing.Point(121, 512)
        Me.coloca.Name = "coloca"
        Me.coloca.Size = New System.Drawing.Size(90, 32)
        Me.coloca.TabIndex = 21
        '
        'txtresgata
        '
        Me.txtresgata.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtresgata.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtresgata.Location = New System.Drawing.Point(487, 401)
        Me.txtresgata.Name = "txtresgata"
        Me.txtresgata.Size = New System.Drawing.Size(103, 32)
        Me.txtresgata.TabIndex = 20
        '
        'taltavel
        '
        Me.taltavel.Enabled = False
        Me.taltavel.Location = New System.Drawing.Point(495, 163)
        Me.taltavel.Margin = New System.Windows.Forms.Padding(4)
        Me.taltavel.Name = "taltavel"
        Me.taltavel.Size = New System.Drawing.Size(110, 21)
        Me.taltavel.TabIndex = 19
        '
        'vaso3
        '
        Me.vaso3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vaso3.Location = New System.Drawing.Point(26, 182)
        Me.vaso3.Name = "vaso3"
        Me.vaso3.Size = New System.Drawing.Size(263, 230)
        Me.vaso3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.vaso3.TabIndex = 17
        Me.vaso3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(691, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 19)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "0 estrelas"
        '
        'selecionar
        '
        Me.selecionar.FileName = "OpenFileDialog1"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(9, 101)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(893, 531)
        Me.DataGridView1.TabIndex = 0
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cadastrocliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(911, 670)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtid)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Gray
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(927, 709)
        Me.MinimumSize = New System.Drawing.Size(927, 643)
        Me.Name = "cadastrocliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Clientes"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.vaso2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.titulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.driver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picaviso2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tempoimagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picfuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mostrafoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.gridquimica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Observações.ResumeLayout(False)
        Me.Observações.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.vaso3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
