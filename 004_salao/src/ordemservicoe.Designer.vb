Partial Class ordemservicoe
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ordemservicoe))
        Me.btngrava = New System.Windows.Forms.Button()
        Me.txtcli = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtnumos = New System.Windows.Forms.TextBox()
        Me.txtbairro = New System.Windows.Forms.TextBox()
        Me.txtendereco = New System.Windows.Forms.TextBox()
        Me.txtdp = New System.Windows.Forms.TextBox()
        Me.txtavaria = New System.Windows.Forms.TextBox()
        Me.txtdex = New System.Windows.Forms.TextBox()
        Me.txtpec = New System.Windows.Forms.TextBox()
        Me.dataos = New System.Windows.Forms.DateTimePicker()
        Me.txtproduto = New System.Windows.Forms.TextBox()
        Me.idagenda = New System.Windows.Forms.TextBox()
        Me.txtnomepro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtidcliente = New System.Windows.Forms.TextBox()
        Me.txtidfuncionario = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.bckfunc = New System.Windows.Forms.TextBox()
        Me.idordemservico = New System.Windows.Forms.TextBox()
        Me.txthorachegada = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnrecebido = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtuf = New System.Windows.Forms.ComboBox()
        Me.txtcidade = New System.Windows.Forms.ComboBox()
        Me.botaofoto = New System.Windows.Forms.PictureBox()
        Me.txteb = New System.Windows.Forms.Label()
        Me.barra = New System.Windows.Forms.TextBox()
        Me.idretgarantia = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.de = New System.Windows.Forms.TextBox()
        Me.txtsenha = New System.Windows.Forms.TextBox()
        Me.txtenderecoclone = New System.Windows.Forms.TextBox()
        Me.txtbairroclone = New System.Windows.Forms.TextBox()
        Me.txtcidadeclone = New System.Windows.Forms.TextBox()
        Me.txtufclone = New System.Windows.Forms.TextBox()
        Me.txthorasaidaclone = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txthorachegadaclone = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ckalarme = New System.Windows.Forms.CheckBox()
        Me.textoalarme = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.minuto = New System.Windows.Forms.ComboBox()
        Me.obsalarme = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.hora = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.calendalarme = New System.Windows.Forms.DateTimePicker()
        Me.btnalarme = New System.Windows.Forms.Button()
        Me.btncancelar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txturl = New System.Windows.Forms.TextBox()
        Me.txtcompleclone = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.todo = New System.Windows.Forms.TextBox()
        Me.txtequipamento = New System.Windows.Forms.TextBox()
        Me.txtmarcamodelo = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.campotexto = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.obsgeral = New System.Windows.Forms.TextBox()
        Me.dthistorico = New System.Windows.Forms.DataGridView()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.corpersonalizada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idhistorico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.removeos = New System.Windows.Forms.Button()
        Me.txtcomple = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.labelretorno = New System.Windows.Forms.Label()
        Me.ckabreretorno = New System.Windows.Forms.CheckBox()
        Me.txtnomeusuario = New System.Windows.Forms.TextBox()
        Me.cbmg = New System.Windows.Forms.CheckBox()
        Me.cbpe = New System.Windows.Forms.CheckBox()
        Me.cbce = New System.Windows.Forms.CheckBox()
        Me.cbvtr = New System.Windows.Forms.CheckBox()
        Me.cbrevele = New System.Windows.Forms.CheckBox()
        Me.cbrevhid = New System.Windows.Forms.CheckBox()
        Me.cblubfec = New System.Windows.Forms.CheckBox()
        Me.cbolho = New System.Windows.Forms.CheckBox()
        Me.cblimca = New System.Windows.Forms.CheckBox()
        Me.cbtroclamp = New System.Windows.Forms.CheckBox()
        Me.cbcac = New System.Windows.Forms.CheckBox()
        Me.cbtrvd = New System.Windows.Forms.CheckBox()
        Me.cblimpgo = New System.Windows.Forms.CheckBox()
        Me.cbfix = New System.Windows.Forms.CheckBox()
        Me.cbmoveis = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtoutros = New System.Windows.Forms.TextBox()
        Me.txtoperadora = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.labelatu = New System.Windows.Forms.Label()
        Me.kilometragem = New System.Windows.Forms.TextBox()
        Me.txtnumosclone = New System.Windows.Forms.TextBox()
        Me.barraclone = New System.Windows.Forms.TextBox()
        Me.ckprecificar = New System.Windows.Forms.CheckBox()
        Me.lbprecificar = New System.Windows.Forms.Label()
        Me.pictotal = New System.Windows.Forms.Label()
        Me.txtdataentrada = New System.Windows.Forms.Label()
        Me.txtinicioatedimento = New System.Windows.Forms.Label()
        Me.txtchegadaaolocal = New System.Windows.Forms.Label()
        Me.txtencerramento = New System.Windows.Forms.Label()
        Me.tempoentrada = New System.Windows.Forms.Label()
        Me.descolamento = New System.Windows.Forms.Label()
        Me.tpexecucao = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txtinfopro = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.lstArquivos = New System.Windows.Forms.ListBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.assno = New System.Windows.Forms.PictureBox()
        Me.assok = New System.Windows.Forms.PictureBox()
        Me.txthorasaida = New System.Windows.Forms.MaskedTextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.quiz = New System.Windows.Forms.PictureBox()
        Me.quizno = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lp4 = New System.Windows.Forms.Label()
        Me.lp3 = New System.Windows.Forms.Label()
        Me.lp1 = New System.Windows.Forms.Label()
        Me.lp2 = New System.Windows.Forms.Label()
        Me.btpesquisa = New System.Windows.Forms.Button()
        Me.picprevia = New System.Windows.Forms.PictureBox()
        Me.picprevianao = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.boneco = New System.Windows.Forms.PictureBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.gravaavatar = New System.Windows.Forms.Button()
        Me.gridbonecos = New System.Windows.Forms.DataGridView()
        Me.ckimg = New System.Windows.Forms.CheckBox()
        Me.txtlaudo = New System.Windows.Forms.TextBox()
        Me.txtorcamento = New System.Windows.Forms.TextBox()
        CType(Me.botaofoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dthistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.assno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.assok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quiz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quizno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.picprevia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picprevianao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.boneco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridbonecos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btngrava
        '
        Me.btngrava.BackColor = System.Drawing.Color.Snow
        Me.btngrava.Location = New System.Drawing.Point(703, 545)
        Me.btngrava.Name = "btngrava"
        Me.btngrava.Size = New System.Drawing.Size(47, 34)
        Me.btngrava.TabIndex = 150
        Me.btngrava.Text = "Gravar"
        Me.btngrava.UseVisualStyleBackColor = False
        '
        'txtcli
        '
        Me.txtcli.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcli.Location = New System.Drawing.Point(86, 89)
        Me.txtcli.Multiline = True
        Me.txtcli.Name = "txtcli"
        Me.txtcli.ReadOnly = True
        Me.txtcli.Size = New System.Drawing.Size(502, 28)
        Me.txtcli.TabIndex = 2
        Me.txtcli.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(383, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Nº Assistência:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(575, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Data"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(385, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Dados Segurado"
        '
        'txtnumos
        '
        Me.txtnumos.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumos.Location = New System.Drawing.Point(476, 4)
        Me.txtnumos.Multiline = True
        Me.txtnumos.Name = "txtnumos"
        Me.txtnumos.Size = New System.Drawing.Size(165, 24)
        Me.txtnumos.TabIndex = 9
        Me.txtnumos.TabStop = False
        Me.txtnumos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbairro
        '
        Me.txtbairro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbairro.ForeColor = System.Drawing.Color.Black
        Me.txtbairro.Location = New System.Drawing.Point(320, 164)
        Me.txtbairro.Multiline = True
        Me.txtbairro.Name = "txtbairro"
        Me.txtbairro.Size = New System.Drawing.Size(188, 29)
        Me.txtbairro.TabIndex = 30
        '
        'txtendereco
        '
        Me.txtendereco.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtendereco.Location = New System.Drawing.Point(86, 126)
        Me.txtendereco.Multiline = True
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(502, 29)
        Me.txtendereco.TabIndex = 20
        '
        'txtdp
        '
        Me.txtdp.AcceptsReturn = True
        Me.txtdp.AcceptsTab = True
        Me.txtdp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdp.Location = New System.Drawing.Point(20, 250)
        Me.txtdp.Multiline = True
        Me.txtdp.Name = "txtdp"
        Me.txtdp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdp.Size = New System.Drawing.Size(866, 60)
        Me.txtdp.TabIndex = 80
        '
        'txtavaria
        '
        Me.txtavaria.AcceptsReturn = True
        Me.txtavaria.AcceptsTab = True
        Me.txtavaria.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtavaria.Location = New System.Drawing.Point(19, 335)
        Me.txtavaria.Multiline = True
        Me.txtavaria.Name = "txtavaria"
        Me.txtavaria.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtavaria.Size = New System.Drawing.Size(277, 45)
        Me.txtavaria.TabIndex = 90
        '
        'txtdex
        '
        Me.txtdex.AcceptsReturn = True
        Me.txtdex.AcceptsTab = True
        Me.txtdex.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdex.Location = New System.Drawing.Point(18, 465)
        Me.txtdex.Multiline = True
        Me.txtdex.Name = "txtdex"
        Me.txtdex.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdex.Size = New System.Drawing.Size(627, 51)
        Me.txtdex.TabIndex = 120
        '
        'txtpec
        '
        Me.txtpec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpec.Location = New System.Drawing.Point(295, 542)
        Me.txtpec.Multiline = True
        Me.txtpec.Name = "txtpec"
        Me.txtpec.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpec.Size = New System.Drawing.Size(392, 70)
        Me.txtpec.TabIndex = 140
        '
        'dataos
        '
        Me.dataos.Enabled = False
        Me.dataos.Location = New System.Drawing.Point(618, 36)
        Me.dataos.Name = "dataos"
        Me.dataos.Size = New System.Drawing.Size(270, 20)
        Me.dataos.TabIndex = 1
        Me.dataos.TabStop = False
        '
        'txtproduto
        '
        Me.txtproduto.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtproduto.Location = New System.Drawing.Point(637, 88)
        Me.txtproduto.Multiline = True
        Me.txtproduto.Name = "txtproduto"
        Me.txtproduto.ReadOnly = True
        Me.txtproduto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtproduto.Size = New System.Drawing.Size(253, 29)
        Me.txtproduto.TabIndex = 39
        Me.txtproduto.TabStop = False
        Me.txtproduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'idagenda
        '
        Me.idagenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idagenda.ForeColor = System.Drawing.Color.DodgerBlue
        Me.idagenda.Location = New System.Drawing.Point(83, 1)
        Me.idagenda.Multiline = True
        Me.idagenda.Name = "idagenda"
        Me.idagenda.Size = New System.Drawing.Size(92, 29)
        Me.idagenda.TabIndex = 45
        Me.idagenda.Visible = False
        '
        'txtnomepro
        '
        Me.txtnomepro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomepro.Location = New System.Drawing.Point(665, 395)
        Me.txtnomepro.Multiline = True
        Me.txtnomepro.Name = "txtnomepro"
        Me.txtnomepro.Size = New System.Drawing.Size(192, 29)
        Me.txtnomepro.TabIndex = 110
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(608, 390)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 36)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Nome " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Profissional:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(354, 393)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 36)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Nome Usuário:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtidcliente
        '
        Me.txtidcliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidcliente.Location = New System.Drawing.Point(1, 1)
        Me.txtidcliente.Multiline = True
        Me.txtidcliente.Name = "txtidcliente"
        Me.txtidcliente.Size = New System.Drawing.Size(77, 29)
        Me.txtidcliente.TabIndex = 52
        Me.txtidcliente.Visible = False
        '
        'txtidfuncionario
        '
        Me.txtidfuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidfuncionario.Location = New System.Drawing.Point(178, 2)
        Me.txtidfuncionario.Multiline = True
        Me.txtidfuncionario.Name = "txtidfuncionario"
        Me.txtidfuncionario.Size = New System.Drawing.Size(93, 29)
        Me.txtidfuncionario.TabIndex = 451
        Me.txtidfuncionario.Visible = False
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button2.Location = New System.Drawing.Point(862, 396)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 27)
        Me.Button2.TabIndex = 452
        Me.Button2.UseVisualStyleBackColor = True
        '
        'bckfunc
        '
        Me.bckfunc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bckfunc.Location = New System.Drawing.Point(83, 25)
        Me.bckfunc.Multiline = True
        Me.bckfunc.Name = "bckfunc"
        Me.bckfunc.Size = New System.Drawing.Size(79, 29)
        Me.bckfunc.TabIndex = 453
        Me.bckfunc.Visible = False
        '
        'idordemservico
        '
        Me.idordemservico.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idordemservico.ForeColor = System.Drawing.Color.Red
        Me.idordemservico.Location = New System.Drawing.Point(178, 24)
        Me.idordemservico.Multiline = True
        Me.idordemservico.Name = "idordemservico"
        Me.idordemservico.Size = New System.Drawing.Size(91, 29)
        Me.idordemservico.TabIndex = 454
        Me.idordemservico.Visible = False
        '
        'txthorachegada
        '
        Me.txthorachegada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthorachegada.Location = New System.Drawing.Point(718, 59)
        Me.txthorachegada.Mask = "90:00"
        Me.txthorachegada.Name = "txthorachegada"
        Me.txthorachegada.Size = New System.Drawing.Size(40, 22)
        Me.txthorachegada.TabIndex = 5
        Me.txthorachegada.ValidatingType = GetType(Date)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(644, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 457
        Me.Label4.Text = "Hora cheg."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(772, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 16)
        Me.Label7.TabIndex = 458
        Me.Label7.Text = "Hora saída:"
        '
        'btnrecebido
        '
        Me.btnrecebido.BackColor = System.Drawing.Color.Snow
        Me.btnrecebido.Location = New System.Drawing.Point(255, -11)
        Me.btnrecebido.Name = "btnrecebido"
        Me.btnrecebido.Size = New System.Drawing.Size(113, 65)
        Me.btnrecebido.TabIndex = 459
        Me.btnrecebido.Text = "Encerrar OS " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Recebido/fechado) "
        Me.btnrecebido.UseVisualStyleBackColor = False
        Me.btnrecebido.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(334, 42)
        Me.Label8.TabIndex = 460
        Me.Label8.Text = "Ordem de Serviço"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Snow
        Me.Button1.Location = New System.Drawing.Point(774, 586)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 22)
        Me.Button1.TabIndex = 170
        Me.Button1.Text = "Imp. O.S"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtuf
        '
        Me.txtuf.DropDownHeight = 110
        Me.txtuf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuf.FormattingEnabled = True
        Me.txtuf.IntegralHeight = False
        Me.txtuf.Location = New System.Drawing.Point(534, 167)
        Me.txtuf.Name = "txtuf"
        Me.txtuf.Size = New System.Drawing.Size(54, 24)
        Me.txtuf.TabIndex = 40
        '
        'txtcidade
        '
        Me.txtcidade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcidade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtcidade.DropDownHeight = 110
        Me.txtcidade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcidade.FormattingEnabled = True
        Me.txtcidade.IntegralHeight = False
        Me.txtcidade.Location = New System.Drawing.Point(637, 166)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(254, 23)
        Me.txtcidade.TabIndex = 50
        '
        'botaofoto
        '
        Me.botaofoto.BackColor = System.Drawing.Color.Transparent
        Me.botaofoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaofoto.Image = My.Resources.Resources.botaofoto2
        Me.botaofoto.Location = New System.Drawing.Point(856, 200)
        Me.botaofoto.Name = "botaofoto"
        Me.botaofoto.Size = New System.Drawing.Size(30, 23)
        Me.botaofoto.TabIndex = 464
        Me.botaofoto.TabStop = False
        Me.botaofoto.Tag = "Visualizar Foto"
        '
        'txteb
        '
        Me.txteb.AutoSize = True
        Me.txteb.BackColor = System.Drawing.Color.Transparent
        Me.txteb.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txteb.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.txteb.Location = New System.Drawing.Point(642, 10)
        Me.txteb.Name = "txteb"
        Me.txteb.Size = New System.Drawing.Size(12, 18)
        Me.txteb.TabIndex = 465
        Me.txteb.Text = "/"
        '
        'barra
        '
        Me.barra.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barra.Location = New System.Drawing.Point(651, 4)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(90, 25)
        Me.barra.TabIndex = 466
        '
        'idretgarantia
        '
        Me.idretgarantia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idretgarantia.ForeColor = System.Drawing.Color.DodgerBlue
        Me.idretgarantia.Location = New System.Drawing.Point(-2, 25)
        Me.idretgarantia.Multiline = True
        Me.idretgarantia.Name = "idretgarantia"
        Me.idretgarantia.Size = New System.Drawing.Size(79, 29)
        Me.idretgarantia.TabIndex = 467
        Me.idretgarantia.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.setaesquerda
        Me.PictureBox1.Location = New System.Drawing.Point(745, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(29, 27)
        Me.PictureBox1.TabIndex = 468
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Visualizar Foto"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.setadireita
        Me.PictureBox2.Location = New System.Drawing.Point(811, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(29, 27)
        Me.PictureBox2.TabIndex = 469
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Visualizar Foto"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(840, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 16)
        Me.Label10.TabIndex = 470
        Me.Label10.Text = "de"
        '
        'de
        '
        Me.de.Enabled = False
        Me.de.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.de.Location = New System.Drawing.Point(860, 3)
        Me.de.Multiline = True
        Me.de.Name = "de"
        Me.de.ReadOnly = True
        Me.de.Size = New System.Drawing.Size(31, 27)
        Me.de.TabIndex = 471
        Me.de.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtsenha
        '
        Me.txtsenha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsenha.Location = New System.Drawing.Point(713, 451)
        Me.txtsenha.Name = "txtsenha"
        Me.txtsenha.Size = New System.Drawing.Size(164, 22)
        Me.txtsenha.TabIndex = 70
        '
        'txtenderecoclone
        '
        Me.txtenderecoclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtenderecoclone.Location = New System.Drawing.Point(20, 49)
        Me.txtenderecoclone.Multiline = True
        Me.txtenderecoclone.Name = "txtenderecoclone"
        Me.txtenderecoclone.Size = New System.Drawing.Size(193, 29)
        Me.txtenderecoclone.TabIndex = 473
        Me.txtenderecoclone.Visible = False
        '
        'txtbairroclone
        '
        Me.txtbairroclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbairroclone.Location = New System.Drawing.Point(683, 49)
        Me.txtbairroclone.Multiline = True
        Me.txtbairroclone.Name = "txtbairroclone"
        Me.txtbairroclone.Size = New System.Drawing.Size(114, 29)
        Me.txtbairroclone.TabIndex = 474
        Me.txtbairroclone.Visible = False
        '
        'txtcidadeclone
        '
        Me.txtcidadeclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcidadeclone.Location = New System.Drawing.Point(20, 9)
        Me.txtcidadeclone.Multiline = True
        Me.txtcidadeclone.Name = "txtcidadeclone"
        Me.txtcidadeclone.Size = New System.Drawing.Size(193, 29)
        Me.txtcidadeclone.TabIndex = 476
        Me.txtcidadeclone.Visible = False
        '
        'txtufclone
        '
        Me.txtufclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtufclone.Location = New System.Drawing.Point(707, 13)
        Me.txtufclone.Multiline = True
        Me.txtufclone.Name = "txtufclone"
        Me.txtufclone.Size = New System.Drawing.Size(85, 29)
        Me.txtufclone.TabIndex = 475
        Me.txtufclone.Visible = False
        '
        'txthorasaidaclone
        '
        Me.txthorasaidaclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthorasaidaclone.Location = New System.Drawing.Point(761, 57)
        Me.txthorasaidaclone.Multiline = True
        Me.txthorasaidaclone.Name = "txthorasaidaclone"
        Me.txthorasaidaclone.Size = New System.Drawing.Size(16, 29)
        Me.txthorasaidaclone.TabIndex = 477
        Me.txthorasaidaclone.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Snow
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button3.Location = New System.Drawing.Point(179, 197)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 25)
        Me.Button3.TabIndex = 690
        Me.Button3.Text = "Avançado"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'txthorachegadaclone
        '
        Me.txthorachegadaclone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthorachegadaclone.Location = New System.Drawing.Point(598, 61)
        Me.txthorachegadaclone.Mask = "90:00"
        Me.txthorachegadaclone.Name = "txthorachegadaclone"
        Me.txthorachegadaclone.Size = New System.Drawing.Size(40, 22)
        Me.txthorachegadaclone.TabIndex = 480
        Me.txthorachegadaclone.ValidatingType = GetType(Date)
        Me.txthorachegadaclone.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(777, 3)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(31, 27)
        Me.TextBox1.TabIndex = 694
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(776, 524)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 695
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(684, 524)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 32)
        Me.Label9.TabIndex = 696
        Me.Label9.Text = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entrada"
        '
        'ckalarme
        '
        Me.ckalarme.AutoSize = True
        Me.ckalarme.BackColor = System.Drawing.Color.Transparent
        Me.ckalarme.Location = New System.Drawing.Point(214, 392)
        Me.ckalarme.Name = "ckalarme"
        Me.ckalarme.Size = New System.Drawing.Size(15, 14)
        Me.ckalarme.TabIndex = 697
        Me.ckalarme.UseVisualStyleBackColor = False
        '
        'textoalarme
        '
        Me.textoalarme.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.textoalarme.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoalarme.Location = New System.Drawing.Point(20, 416)
        Me.textoalarme.Multiline = True
        Me.textoalarme.Name = "textoalarme"
        Me.textoalarme.Size = New System.Drawing.Size(209, 19)
        Me.textoalarme.TabIndex = 698
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.fundoalarme33_fw
        Me.Panel1.Controls.Add(Me.minuto)
        Me.Panel1.Controls.Add(Me.obsalarme)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.hora)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.calendalarme)
        Me.Panel1.Location = New System.Drawing.Point(320, 254)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(341, 243)
        Me.Panel1.TabIndex = 699
        '
        'minuto
        '
        Me.minuto.BackColor = System.Drawing.Color.LavenderBlush
        Me.minuto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minuto.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.minuto.Location = New System.Drawing.Point(190, 84)
        Me.minuto.MaxLength = 2
        Me.minuto.Name = "minuto"
        Me.minuto.Size = New System.Drawing.Size(45, 24)
        Me.minuto.TabIndex = 705
        '
        'obsalarme
        '
        Me.obsalarme.AcceptsReturn = True
        Me.obsalarme.AcceptsTab = True
        Me.obsalarme.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obsalarme.Location = New System.Drawing.Point(8, 137)
        Me.obsalarme.Multiline = True
        Me.obsalarme.Name = "obsalarme"
        Me.obsalarme.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.obsalarme.Size = New System.Drawing.Size(326, 60)
        Me.obsalarme.TabIndex = 701
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Snow
        Me.Button5.Location = New System.Drawing.Point(77, 206)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(191, 27)
        Me.Button5.TabIndex = 701
        Me.Button5.Text = "Gravar Lembrete"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Snow
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(305, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 28)
        Me.Button4.TabIndex = 701
        Me.Button4.Text = "x"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'hora
        '
        Me.hora.BackColor = System.Drawing.Color.LavenderBlush
        Me.hora.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hora.Items.AddRange(New Object() {"06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.hora.Location = New System.Drawing.Point(108, 85)
        Me.hora.MaxLength = 2
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(45, 24)
        Me.hora.TabIndex = 702
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(167, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 22)
        Me.Label12.TabIndex = 704
        Me.Label12.Text = ":"
        '
        'calendalarme
        '
        Me.calendalarme.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendalarme.Location = New System.Drawing.Point(54, 29)
        Me.calendalarme.Name = "calendalarme"
        Me.calendalarme.Size = New System.Drawing.Size(232, 22)
        Me.calendalarme.TabIndex = 701
        Me.calendalarme.TabStop = False
        '
        'btnalarme
        '
        Me.btnalarme.BackColor = System.Drawing.Color.Snow
        Me.btnalarme.Location = New System.Drawing.Point(19, 411)
        Me.btnalarme.Name = "btnalarme"
        Me.btnalarme.Size = New System.Drawing.Size(210, 26)
        Me.btnalarme.TabIndex = 700
        Me.btnalarme.UseVisualStyleBackColor = False
        '
        'btncancelar
        '
        Me.btncancelar.BackColor = System.Drawing.Color.Snow
        Me.btncancelar.Location = New System.Drawing.Point(829, 545)
        Me.btncancelar.Name = "btncancelar"
        Me.btncancelar.Size = New System.Drawing.Size(57, 34)
        Me.btncancelar.TabIndex = 160
        Me.btncancelar.Text = "Cancelar"
        Me.btncancelar.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.txturl)
        Me.Panel2.Controls.Add(Me.txtcompleclone)
        Me.Panel2.Controls.Add(Me.txtcidadeclone)
        Me.Panel2.Controls.Add(Me.txtbairroclone)
        Me.Panel2.Controls.Add(Me.txtufclone)
        Me.Panel2.Controls.Add(Me.txtenderecoclone)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.todo)
        Me.Panel2.Location = New System.Drawing.Point(7, 614)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(890, 96)
        Me.Panel2.TabIndex = 701
        '
        'txturl
        '
        Me.txturl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txturl.Location = New System.Drawing.Point(232, 49)
        Me.txturl.Multiline = True
        Me.txturl.Name = "txturl"
        Me.txturl.Size = New System.Drawing.Size(193, 29)
        Me.txturl.TabIndex = 704
        Me.txturl.Visible = False
        '
        'txtcompleclone
        '
        Me.txtcompleclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcompleclone.Location = New System.Drawing.Point(232, 13)
        Me.txtcompleclone.Multiline = True
        Me.txtcompleclone.Name = "txtcompleclone"
        Me.txtcompleclone.Size = New System.Drawing.Size(193, 29)
        Me.txtcompleclone.TabIndex = 703
        Me.txtcompleclone.Visible = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Snow
        Me.Button6.Location = New System.Drawing.Point(824, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(62, 88)
        Me.Button6.TabIndex = 702
        Me.Button6.Text = "Fechar"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'todo
        '
        Me.todo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todo.Location = New System.Drawing.Point(4, 4)
        Me.todo.Multiline = True
        Me.todo.Name = "todo"
        Me.todo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.todo.Size = New System.Drawing.Size(817, 88)
        Me.todo.TabIndex = 702
        '
        'txtequipamento
        '
        Me.txtequipamento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtequipamento.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtequipamento.Location = New System.Drawing.Point(17, 543)
        Me.txtequipamento.Multiline = True
        Me.txtequipamento.Name = "txtequipamento"
        Me.txtequipamento.Size = New System.Drawing.Size(262, 25)
        Me.txtequipamento.TabIndex = 702
        '
        'txtmarcamodelo
        '
        Me.txtmarcamodelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmarcamodelo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmarcamodelo.Location = New System.Drawing.Point(16, 587)
        Me.txtmarcamodelo.Multiline = True
        Me.txtmarcamodelo.Name = "txtmarcamodelo"
        Me.txtmarcamodelo.Size = New System.Drawing.Size(264, 25)
        Me.txtmarcamodelo.TabIndex = 703
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Snow
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button7.Location = New System.Drawing.Point(85, 197)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(90, 25)
        Me.Button7.TabIndex = 704
        Me.Button7.Text = "Simples"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.fundoordemobssimples_fw
        Me.Panel3.Controls.Add(Me.campotexto)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.Button15)
        Me.Panel3.Controls.Add(Me.Button14)
        Me.Panel3.Controls.Add(Me.Button9)
        Me.Panel3.Controls.Add(Me.Button8)
        Me.Panel3.Controls.Add(Me.obsgeral)
        Me.Panel3.Controls.Add(Me.dthistorico)
        Me.Panel3.Location = New System.Drawing.Point(2, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(899, 709)
        Me.Panel3.TabIndex = 705
        '
        'campotexto
        '
        Me.campotexto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.campotexto.Location = New System.Drawing.Point(9, 9)
        Me.campotexto.Multiline = True
        Me.campotexto.Name = "campotexto"
        Me.campotexto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.campotexto.Size = New System.Drawing.Size(890, 691)
        Me.campotexto.TabIndex = 9
        Me.campotexto.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(11, 591)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(873, 46)
        Me.TextBox2.TabIndex = 154
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Snow
        Me.Button15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(201, 651)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(149, 46)
        Me.Button15.TabIndex = 8
        Me.Button15.Text = "Fechar"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Snow
        Me.Button14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(556, 651)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(149, 46)
        Me.Button14.TabIndex = 7
        Me.Button14.Text = "Inserir Informação"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Snow
        Me.Button9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(525, 629)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(203, 61)
        Me.Button9.TabIndex = 4
        Me.Button9.Text = "SALVAR"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Snow
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(178, 631)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(200, 57)
        Me.Button8.TabIndex = 3
        Me.Button8.Text = "FECHAR"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'obsgeral
        '
        Me.obsgeral.AcceptsReturn = True
        Me.obsgeral.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.obsgeral.Location = New System.Drawing.Point(804, 475)
        Me.obsgeral.Multiline = True
        Me.obsgeral.Name = "obsgeral"
        Me.obsgeral.Size = New System.Drawing.Size(872, 698)
        Me.obsgeral.TabIndex = 1
        '
        'dthistorico
        '
        Me.dthistorico.AllowUserToAddRows = False
        Me.dthistorico.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dthistorico.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dthistorico.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dthistorico.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dthistorico.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dthistorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dthistorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data, Me.observacao, Me.usuario, Me.corpersonalizada, Me.idhistorico})
        Me.dthistorico.Location = New System.Drawing.Point(13, 20)
        Me.dthistorico.Name = "dthistorico"
        Me.dthistorico.ReadOnly = True
        Me.dthistorico.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dthistorico.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dthistorico.Size = New System.Drawing.Size(869, 559)
        Me.dthistorico.TabIndex = 5
        '
        'data
        '
        Me.data.FillWeight = 38.3339!
        Me.data.HeaderText = "Data/Hora"
        Me.data.Name = "data"
        Me.data.ReadOnly = True
        '
        'observacao
        '
        Me.observacao.FillWeight = 241.3616!
        Me.observacao.HeaderText = "Observação"
        Me.observacao.Name = "observacao"
        Me.observacao.ReadOnly = True
        '
        'usuario
        '
        Me.usuario.HeaderText = "Usuário"
        Me.usuario.Name = "usuario"
        Me.usuario.ReadOnly = True
        '
        'corpersonalizada
        '
        Me.corpersonalizada.HeaderText = "corpersonalizada"
        Me.corpersonalizada.Name = "corpersonalizada"
        Me.corpersonalizada.ReadOnly = True
        Me.corpersonalizada.Visible = False
        '
        'idhistorico
        '
        Me.idhistorico.HeaderText = "idhistorico"
        Me.idhistorico.Name = "idhistorico"
        Me.idhistorico.ReadOnly = True
        Me.idhistorico.Visible = False
        '
        'removeos
        '
        Me.removeos.BackColor = System.Drawing.Color.Snow
        Me.removeos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeos.ForeColor = System.Drawing.Color.MidnightBlue
        Me.removeos.Location = New System.Drawing.Point(19, 55)
        Me.removeos.Name = "removeos"
        Me.removeos.Size = New System.Drawing.Size(205, 25)
        Me.removeos.TabIndex = 706
        Me.removeos.Text = "REMOVE OS PERMANENTE"
        Me.removeos.UseVisualStyleBackColor = False
        '
        'txtcomple
        '
        Me.txtcomple.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcomple.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcomple.ForeColor = System.Drawing.Color.Black
        Me.txtcomple.Location = New System.Drawing.Point(86, 163)
        Me.txtcomple.Multiline = True
        Me.txtcomple.Name = "txtcomple"
        Me.txtcomple.Size = New System.Drawing.Size(188, 29)
        Me.txtcomple.TabIndex = 23
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Snow
        Me.Button10.Location = New System.Drawing.Point(703, 586)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(69, 22)
        Me.Button10.TabIndex = 707
        Me.Button10.Text = "Fechar O.S"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'labelretorno
        '
        Me.labelretorno.BackColor = System.Drawing.Color.Transparent
        Me.labelretorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelretorno.Location = New System.Drawing.Point(771, 545)
        Me.labelretorno.Name = "labelretorno"
        Me.labelretorno.Size = New System.Drawing.Size(52, 14)
        Me.labelretorno.TabIndex = 709
        Me.labelretorno.Text = "RETORNO"
        '
        'ckabreretorno
        '
        Me.ckabreretorno.AutoSize = True
        Me.ckabreretorno.BackColor = System.Drawing.Color.Transparent
        Me.ckabreretorno.Location = New System.Drawing.Point(756, 545)
        Me.ckabreretorno.Name = "ckabreretorno"
        Me.ckabreretorno.Size = New System.Drawing.Size(15, 14)
        Me.ckabreretorno.TabIndex = 708
        Me.ckabreretorno.UseVisualStyleBackColor = False
        '
        'txtnomeusuario
        '
        Me.txtnomeusuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomeusuario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomeusuario.Location = New System.Drawing.Point(404, 397)
        Me.txtnomeusuario.Multiline = True
        Me.txtnomeusuario.Name = "txtnomeusuario"
        Me.txtnomeusuario.Size = New System.Drawing.Size(198, 29)
        Me.txtnomeusuario.TabIndex = 710
        '
        'cbmg
        '
        Me.cbmg.AutoSize = True
        Me.cbmg.BackColor = System.Drawing.Color.Transparent
        Me.cbmg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbmg.Location = New System.Drawing.Point(686, 633)
        Me.cbmg.Name = "cbmg"
        Me.cbmg.Size = New System.Drawing.Size(101, 18)
        Me.cbmg.TabIndex = 150
        Me.cbmg.Text = "Tom. Interruptor"
        Me.cbmg.UseVisualStyleBackColor = False
        '
        'cbpe
        '
        Me.cbpe.AutoSize = True
        Me.cbpe.BackColor = System.Drawing.Color.Transparent
        Me.cbpe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpe.Location = New System.Drawing.Point(791, 632)
        Me.cbpe.Name = "cbpe"
        Me.cbpe.Size = New System.Drawing.Size(94, 18)
        Me.cbpe.TabIndex = 140
        Me.cbpe.Text = "Soc Mecânico"
        Me.cbpe.UseVisualStyleBackColor = False
        '
        'cbce
        '
        Me.cbce.AutoSize = True
        Me.cbce.BackColor = System.Drawing.Color.Transparent
        Me.cbce.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbce.Location = New System.Drawing.Point(478, 650)
        Me.cbce.Name = "cbce"
        Me.cbce.Size = New System.Drawing.Size(72, 19)
        Me.cbce.TabIndex = 160
        Me.cbce.Text = "Guincho"
        Me.cbce.UseVisualStyleBackColor = False
        '
        'cbvtr
        '
        Me.cbvtr.AutoSize = True
        Me.cbvtr.BackColor = System.Drawing.Color.Transparent
        Me.cbvtr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbvtr.Location = New System.Drawing.Point(478, 665)
        Me.cbvtr.Name = "cbvtr"
        Me.cbvtr.Size = New System.Drawing.Size(88, 18)
        Me.cbvtr.TabIndex = 170
        Me.cbvtr.Text = "Pane elétrica"
        Me.cbvtr.UseVisualStyleBackColor = False
        '
        'cbrevele
        '
        Me.cbrevele.AutoSize = True
        Me.cbrevele.BackColor = System.Drawing.Color.Transparent
        Me.cbrevele.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbrevele.Location = New System.Drawing.Point(478, 618)
        Me.cbrevele.Name = "cbrevele"
        Me.cbrevele.Size = New System.Drawing.Size(85, 18)
        Me.cbrevele.TabIndex = 180
        Me.cbrevele.Text = "Rev. Elétrica"
        Me.cbrevele.UseVisualStyleBackColor = False
        '
        'cbrevhid
        '
        Me.cbrevhid.AutoSize = True
        Me.cbrevhid.BackColor = System.Drawing.Color.Transparent
        Me.cbrevhid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbrevhid.Location = New System.Drawing.Point(572, 633)
        Me.cbrevhid.Name = "cbrevhid"
        Me.cbrevhid.Size = New System.Drawing.Size(100, 18)
        Me.cbrevhid.TabIndex = 190
        Me.cbrevhid.Text = "Rev. Hidráulica "
        Me.cbrevhid.UseVisualStyleBackColor = False
        '
        'cblubfec
        '
        Me.cblubfec.AutoSize = True
        Me.cblubfec.BackColor = System.Drawing.Color.Transparent
        Me.cblubfec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cblubfec.Location = New System.Drawing.Point(686, 665)
        Me.cblubfec.Name = "cblubfec"
        Me.cblubfec.Size = New System.Drawing.Size(99, 18)
        Me.cblubfec.TabIndex = 250
        Me.cblubfec.Text = "Lub Fechadura"
        Me.cblubfec.UseVisualStyleBackColor = False
        '
        'cbolho
        '
        Me.cbolho.AutoSize = True
        Me.cbolho.BackColor = System.Drawing.Color.Transparent
        Me.cbolho.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbolho.Location = New System.Drawing.Point(572, 617)
        Me.cbolho.Name = "cbolho"
        Me.cbolho.Size = New System.Drawing.Size(105, 18)
        Me.cbolho.TabIndex = 220
        Me.cbolho.Text = "Inst Olho Mágico"
        Me.cbolho.UseVisualStyleBackColor = False
        '
        'cblimca
        '
        Me.cblimca.AutoSize = True
        Me.cblimca.BackColor = System.Drawing.Color.Transparent
        Me.cblimca.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cblimca.Location = New System.Drawing.Point(478, 634)
        Me.cblimca.Name = "cblimca"
        Me.cblimca.Size = New System.Drawing.Size(81, 18)
        Me.cblimca.TabIndex = 230
        Me.cblimca.Text = "Limp. Calha"
        Me.cblimca.UseVisualStyleBackColor = False
        '
        'cbtroclamp
        '
        Me.cbtroclamp.AutoSize = True
        Me.cbtroclamp.BackColor = System.Drawing.Color.Transparent
        Me.cbtroclamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtroclamp.Location = New System.Drawing.Point(686, 617)
        Me.cbtroclamp.Name = "cbtroclamp"
        Me.cbtroclamp.Size = New System.Drawing.Size(98, 18)
        Me.cbtroclamp.TabIndex = 210
        Me.cbtroclamp.Text = "Troc. Lampada"
        Me.cbtroclamp.UseVisualStyleBackColor = False
        '
        'cbcac
        '
        Me.cbcac.AutoSize = True
        Me.cbcac.BackColor = System.Drawing.Color.Transparent
        Me.cbcac.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcac.Location = New System.Drawing.Point(791, 616)
        Me.cbcac.Name = "cbcac"
        Me.cbcac.Size = New System.Drawing.Size(71, 18)
        Me.cbcac.TabIndex = 260
        Me.cbcac.Text = "Caçamba"
        Me.cbcac.UseVisualStyleBackColor = False
        '
        'cbtrvd
        '
        Me.cbtrvd.AutoSize = True
        Me.cbtrvd.BackColor = System.Drawing.Color.Transparent
        Me.cbtrvd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtrvd.Location = New System.Drawing.Point(572, 664)
        Me.cbtrvd.Name = "cbtrvd"
        Me.cbtrvd.Size = New System.Drawing.Size(89, 18)
        Me.cbtrvd.TabIndex = 270
        Me.cbtrvd.Text = "Troca Vidros"
        Me.cbtrvd.UseVisualStyleBackColor = False
        '
        'cblimpgo
        '
        Me.cblimpgo.AutoSize = True
        Me.cblimpgo.BackColor = System.Drawing.Color.Transparent
        Me.cblimpgo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cblimpgo.Location = New System.Drawing.Point(686, 649)
        Me.cblimpgo.Name = "cblimpgo"
        Me.cblimpgo.Size = New System.Drawing.Size(96, 18)
        Me.cblimpgo.TabIndex = 200
        Me.cblimpgo.Text = "Limp. de Caixa"
        Me.cblimpgo.UseVisualStyleBackColor = False
        '
        'cbfix
        '
        Me.cbfix.AutoSize = True
        Me.cbfix.BackColor = System.Drawing.Color.Transparent
        Me.cbfix.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbfix.Location = New System.Drawing.Point(572, 648)
        Me.cbfix.Name = "cbfix"
        Me.cbfix.Size = New System.Drawing.Size(77, 18)
        Me.cbfix.TabIndex = 240
        Me.cbfix.Text = "Fix. Objeto"
        Me.cbfix.UseVisualStyleBackColor = False
        '
        'cbmoveis
        '
        Me.cbmoveis.AutoSize = True
        Me.cbmoveis.BackColor = System.Drawing.Color.Transparent
        Me.cbmoveis.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbmoveis.Location = New System.Drawing.Point(791, 649)
        Me.cbmoveis.Name = "cbmoveis"
        Me.cbmoveis.Size = New System.Drawing.Size(104, 18)
        Me.cbmoveis.TabIndex = 280
        Me.cbmoveis.Text = "Remj. de móveis"
        Me.cbmoveis.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 683)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 33)
        Me.Label11.TabIndex = 692
        Me.Label11.Text = "Outro(s):"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtoutros
        '
        Me.txtoutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtoutros.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtoutros.Location = New System.Drawing.Point(83, 688)
        Me.txtoutros.Multiline = True
        Me.txtoutros.Name = "txtoutros"
        Me.txtoutros.Size = New System.Drawing.Size(631, 16)
        Me.txtoutros.TabIndex = 693
        '
        'txtoperadora
        '
        Me.txtoperadora.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtoperadora.Location = New System.Drawing.Point(637, 128)
        Me.txtoperadora.Multiline = True
        Me.txtoperadora.Name = "txtoperadora"
        Me.txtoperadora.ReadOnly = True
        Me.txtoperadora.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtoperadora.Size = New System.Drawing.Size(253, 29)
        Me.txtoperadora.TabIndex = 711
        Me.txtoperadora.TabStop = False
        Me.txtoperadora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'labelatu
        '
        Me.labelatu.AutoSize = True
        Me.labelatu.BackColor = System.Drawing.Color.Transparent
        Me.labelatu.Font = New System.Drawing.Font("Microsoft Sans Serif", 33.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelatu.ForeColor = System.Drawing.Color.DarkGray
        Me.labelatu.Location = New System.Drawing.Point(278, 254)
        Me.labelatu.Name = "labelatu"
        Me.labelatu.Size = New System.Drawing.Size(368, 52)
        Me.labelatu.TabIndex = 5
        Me.labelatu.Text = "OS ATUALIZADA"
        '
        'kilometragem
        '
        Me.kilometragem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kilometragem.Location = New System.Drawing.Point(714, 489)
        Me.kilometragem.Name = "kilometragem"
        Me.kilometragem.Size = New System.Drawing.Size(163, 22)
        Me.kilometragem.TabIndex = 712
        '
        'txtnumosclone
        '
        Me.txtnumosclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumosclone.Location = New System.Drawing.Point(254, 38)
        Me.txtnumosclone.Multiline = True
        Me.txtnumosclone.Name = "txtnumosclone"
        Me.txtnumosclone.ReadOnly = True
        Me.txtnumosclone.Size = New System.Drawing.Size(165, 24)
        Me.txtnumosclone.TabIndex = 713
        Me.txtnumosclone.TabStop = False
        Me.txtnumosclone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtnumosclone.Visible = False
        '
        'barraclone
        '
        Me.barraclone.Enabled = False
        Me.barraclone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barraclone.Location = New System.Drawing.Point(425, 38)
        Me.barraclone.Name = "barraclone"
        Me.barraclone.ReadOnly = True
        Me.barraclone.Size = New System.Drawing.Size(90, 25)
        Me.barraclone.TabIndex = 714
        Me.barraclone.Visible = False
        '
        'ckprecificar
        '
        Me.ckprecificar.AutoSize = True
        Me.ckprecificar.BackColor = System.Drawing.Color.Transparent
        Me.ckprecificar.Location = New System.Drawing.Point(759, 524)
        Me.ckprecificar.Name = "ckprecificar"
        Me.ckprecificar.Size = New System.Drawing.Size(15, 14)
        Me.ckprecificar.TabIndex = 715
        Me.ckprecificar.UseVisualStyleBackColor = False
        '
        'lbprecificar
        '
        Me.lbprecificar.BackColor = System.Drawing.Color.Transparent
        Me.lbprecificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbprecificar.Location = New System.Drawing.Point(772, 565)
        Me.lbprecificar.Name = "lbprecificar"
        Me.lbprecificar.Size = New System.Drawing.Size(58, 15)
        Me.lbprecificar.TabIndex = 716
        Me.lbprecificar.Text = "PDF IMG"
        '
        'pictotal
        '
        Me.pictotal.AutoSize = True
        Me.pictotal.BackColor = System.Drawing.Color.Transparent
        Me.pictotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pictotal.Location = New System.Drawing.Point(796, 201)
        Me.pictotal.Name = "pictotal"
        Me.pictotal.Size = New System.Drawing.Size(19, 20)
        Me.pictotal.TabIndex = 717
        Me.pictotal.Text = "0"
        '
        'txtdataentrada
        '
        Me.txtdataentrada.AutoSize = True
        Me.txtdataentrada.BackColor = System.Drawing.Color.Transparent
        Me.txtdataentrada.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdataentrada.Location = New System.Drawing.Point(132, 619)
        Me.txtdataentrada.Name = "txtdataentrada"
        Me.txtdataentrada.Size = New System.Drawing.Size(79, 12)
        Me.txtdataentrada.TabIndex = 718
        Me.txtdataentrada.Text = "txtdataentrada"
        '
        'txtinicioatedimento
        '
        Me.txtinicioatedimento.AutoSize = True
        Me.txtinicioatedimento.BackColor = System.Drawing.Color.Transparent
        Me.txtinicioatedimento.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinicioatedimento.Location = New System.Drawing.Point(132, 635)
        Me.txtinicioatedimento.Name = "txtinicioatedimento"
        Me.txtinicioatedimento.Size = New System.Drawing.Size(102, 12)
        Me.txtinicioatedimento.TabIndex = 719
        Me.txtinicioatedimento.Text = "txtinicioatedimento"
        '
        'txtchegadaaolocal
        '
        Me.txtchegadaaolocal.AutoSize = True
        Me.txtchegadaaolocal.BackColor = System.Drawing.Color.Transparent
        Me.txtchegadaaolocal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchegadaaolocal.Location = New System.Drawing.Point(132, 650)
        Me.txtchegadaaolocal.Name = "txtchegadaaolocal"
        Me.txtchegadaaolocal.Size = New System.Drawing.Size(97, 12)
        Me.txtchegadaaolocal.TabIndex = 720
        Me.txtchegadaaolocal.Text = "txtchegadaaolocal"
        '
        'txtencerramento
        '
        Me.txtencerramento.AutoSize = True
        Me.txtencerramento.BackColor = System.Drawing.Color.Transparent
        Me.txtencerramento.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtencerramento.Location = New System.Drawing.Point(132, 665)
        Me.txtencerramento.Name = "txtencerramento"
        Me.txtencerramento.Size = New System.Drawing.Size(88, 12)
        Me.txtencerramento.TabIndex = 721
        Me.txtencerramento.Text = "txtencerramento"
        '
        'tempoentrada
        '
        Me.tempoentrada.AutoSize = True
        Me.tempoentrada.BackColor = System.Drawing.Color.Transparent
        Me.tempoentrada.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tempoentrada.Location = New System.Drawing.Point(404, 620)
        Me.tempoentrada.Name = "tempoentrada"
        Me.tempoentrada.Size = New System.Drawing.Size(74, 12)
        Me.tempoentrada.TabIndex = 722
        Me.tempoentrada.Text = "tempoentrada"
        '
        'descolamento
        '
        Me.descolamento.AutoSize = True
        Me.descolamento.BackColor = System.Drawing.Color.Transparent
        Me.descolamento.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descolamento.Location = New System.Drawing.Point(404, 635)
        Me.descolamento.Name = "descolamento"
        Me.descolamento.Size = New System.Drawing.Size(75, 12)
        Me.descolamento.TabIndex = 723
        Me.descolamento.Text = "descolamento"
        '
        'tpexecucao
        '
        Me.tpexecucao.AutoSize = True
        Me.tpexecucao.BackColor = System.Drawing.Color.Transparent
        Me.tpexecucao.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpexecucao.Location = New System.Drawing.Point(404, 650)
        Me.tpexecucao.Name = "tpexecucao"
        Me.tpexecucao.Size = New System.Drawing.Size(63, 12)
        Me.tpexecucao.TabIndex = 724
        Me.tpexecucao.Text = "tpexecucao"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Snow
        Me.Button11.Location = New System.Drawing.Point(836, 586)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(49, 22)
        Me.Button11.TabIndex = 725
        Me.Button11.Text = "PDF"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'txtinfopro
        '
        Me.txtinfopro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinfopro.Location = New System.Drawing.Point(288, 619)
        Me.txtinfopro.Multiline = True
        Me.txtinfopro.Name = "txtinfopro"
        Me.txtinfopro.Size = New System.Drawing.Size(476, 41)
        Me.txtinfopro.TabIndex = 704
        Me.txtinfopro.Visible = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button12.Location = New System.Drawing.Point(239, 389)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(57, 46)
        Me.Button12.TabIndex = 726
        Me.Button12.Text = "Anexar arquivo"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'lstArquivos
        '
        Me.lstArquivos.AllowDrop = True
        Me.lstArquivos.FormattingEnabled = True
        Me.lstArquivos.Location = New System.Drawing.Point(6, 25)
        Me.lstArquivos.Name = "lstArquivos"
        Me.lstArquivos.Size = New System.Drawing.Size(237, 95)
        Me.lstArquivos.TabIndex = 727
        Me.lstArquivos.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.lstArquivos)
        Me.Panel4.Location = New System.Drawing.Point(341, 335)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(247, 102)
        Me.Panel4.TabIndex = 728
        Me.Panel4.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(204, 13)
        Me.Label13.TabIndex = 728
        Me.Label13.Text = "Arraste o Arquivo de imagem ou PDF aqui"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button13.Location = New System.Drawing.Point(299, 389)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(57, 46)
        Me.Button13.TabIndex = 729
        Me.Button13.Text = "Excluir Arquivo"
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Visible = False
        '
        'assno
        '
        Me.assno.BackColor = System.Drawing.Color.Transparent
        Me.assno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.assno.Image = My.Resources.Resources.assno_fw
        Me.assno.Location = New System.Drawing.Point(725, 198)
        Me.assno.Name = "assno"
        Me.assno.Size = New System.Drawing.Size(25, 25)
        Me.assno.TabIndex = 730
        Me.assno.TabStop = False
        Me.assno.Tag = "Visualizar Foto"
        Me.assno.Visible = False
        '
        'assok
        '
        Me.assok.BackColor = System.Drawing.Color.Transparent
        Me.assok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.assok.Image = My.Resources.Resources.assok_fw
        Me.assok.Location = New System.Drawing.Point(724, 198)
        Me.assok.Name = "assok"
        Me.assok.Size = New System.Drawing.Size(25, 26)
        Me.assok.TabIndex = 731
        Me.assok.TabStop = False
        Me.assok.Tag = "Visualizar Foto"
        Me.assok.Visible = False
        '
        'txthorasaida
        '
        Me.txthorasaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthorasaida.Location = New System.Drawing.Point(847, 60)
        Me.txthorasaida.Mask = "90:00"
        Me.txthorasaida.Name = "txthorasaida"
        Me.txthorasaida.Size = New System.Drawing.Size(40, 22)
        Me.txthorasaida.TabIndex = 732
        Me.txthorasaida.ValidatingType = GetType(Date)
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Snow
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.Red
        Me.Button16.Location = New System.Drawing.Point(367, -9)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(110, 25)
        Me.Button16.TabIndex = 733
        Me.Button16.Text = "Recibo"
        Me.Button16.UseVisualStyleBackColor = False
        Me.Button16.Visible = False
        '
        'quiz
        '
        Me.quiz.BackColor = System.Drawing.Color.Transparent
        Me.quiz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.quiz.Image = My.Resources.Resources.quiz_fw
        Me.quiz.Location = New System.Drawing.Point(595, 198)
        Me.quiz.Name = "quiz"
        Me.quiz.Size = New System.Drawing.Size(25, 25)
        Me.quiz.TabIndex = 734
        Me.quiz.TabStop = False
        Me.quiz.Tag = "Visualizar Foto"
        Me.quiz.Visible = False
        '
        'quizno
        '
        Me.quizno.BackColor = System.Drawing.Color.Transparent
        Me.quizno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.quizno.Image = My.Resources.Resources.quiz_fwno_fw
        Me.quizno.Location = New System.Drawing.Point(595, 198)
        Me.quizno.Name = "quizno"
        Me.quizno.Size = New System.Drawing.Size(25, 25)
        Me.quizno.TabIndex = 735
        Me.quizno.TabStop = False
        Me.quizno.Tag = "Visualizar Foto"
        Me.quizno.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.pesquisa_fw
        Me.Panel5.Controls.Add(Me.lp4)
        Me.Panel5.Controls.Add(Me.lp3)
        Me.Panel5.Controls.Add(Me.lp1)
        Me.Panel5.Controls.Add(Me.lp2)
        Me.Panel5.Controls.Add(Me.btpesquisa)
        Me.Panel5.Location = New System.Drawing.Point(891, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(435, 344)
        Me.Panel5.TabIndex = 736
        Me.Panel5.Visible = False
        '
        'lp4
        '
        Me.lp4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lp4.Font = New System.Drawing.Font("Helvetica World", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lp4.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lp4.Location = New System.Drawing.Point(227, 227)
        Me.lp4.Name = "lp4"
        Me.lp4.Size = New System.Drawing.Size(100, 30)
        Me.lp4.TabIndex = 713
        Me.lp4.Text = "0"
        Me.lp4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lp3
        '
        Me.lp3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lp3.Font = New System.Drawing.Font("Helvetica World", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lp3.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lp3.Location = New System.Drawing.Point(227, 176)
        Me.lp3.Name = "lp3"
        Me.lp3.Size = New System.Drawing.Size(100, 30)
        Me.lp3.TabIndex = 712
        Me.lp3.Text = "0"
        Me.lp3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lp1
        '
        Me.lp1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lp1.Font = New System.Drawing.Font("Helvetica World", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lp1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lp1.Location = New System.Drawing.Point(227, 71)
        Me.lp1.Name = "lp1"
        Me.lp1.Size = New System.Drawing.Size(100, 30)
        Me.lp1.TabIndex = 711
        Me.lp1.Text = "0"
        Me.lp1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lp2
        '
        Me.lp2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lp2.Font = New System.Drawing.Font("Helvetica World", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lp2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lp2.Location = New System.Drawing.Point(227, 124)
        Me.lp2.Name = "lp2"
        Me.lp2.Size = New System.Drawing.Size(100, 30)
        Me.lp2.TabIndex = 710
        Me.lp2.Text = "0"
        Me.lp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btpesquisa
        '
        Me.btpesquisa.BackColor = System.Drawing.Color.Snow
        Me.btpesquisa.Location = New System.Drawing.Point(161, 285)
        Me.btpesquisa.Name = "btpesquisa"
        Me.btpesquisa.Size = New System.Drawing.Size(110, 33)
        Me.btpesquisa.TabIndex = 708
        Me.btpesquisa.Text = "FECHAR"
        Me.btpesquisa.UseVisualStyleBackColor = False
        '
        'picprevia
        '
        Me.picprevia.BackColor = System.Drawing.Color.Transparent
        Me.picprevia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picprevia.Image = My.Resources.Resources.iconprevia3
        Me.picprevia.Location = New System.Drawing.Point(454, 193)
        Me.picprevia.Name = "picprevia"
        Me.picprevia.Size = New System.Drawing.Size(25, 31)
        Me.picprevia.TabIndex = 737
        Me.picprevia.TabStop = False
        Me.picprevia.Tag = "Visualizar Foto"
        Me.picprevia.Visible = False
        '
        'picprevianao
        '
        Me.picprevianao.BackColor = System.Drawing.Color.Transparent
        Me.picprevianao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picprevianao.Image = My.Resources.Resources.quiz_fwno_fw
        Me.picprevianao.Location = New System.Drawing.Point(455, 198)
        Me.picprevianao.Name = "picprevianao"
        Me.picprevianao.Size = New System.Drawing.Size(25, 25)
        Me.picprevianao.TabIndex = 738
        Me.picprevianao.TabStop = False
        Me.picprevianao.Tag = "Visualizar Foto"
        Me.picprevianao.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Controls.Add(Me.boneco)
        Me.Panel6.Controls.Add(Me.Button17)
        Me.Panel6.Controls.Add(Me.gravaavatar)
        Me.Panel6.Controls.Add(Me.gridbonecos)
        Me.Panel6.Location = New System.Drawing.Point(126, 139)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(667, 403)
        Me.Panel6.TabIndex = 714
        Me.Panel6.Visible = False
        '
        'boneco
        '
        Me.boneco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.boneco.Location = New System.Drawing.Point(184, 17)
        Me.boneco.Name = "boneco"
        Me.boneco.Size = New System.Drawing.Size(321, 312)
        Me.boneco.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.boneco.TabIndex = 113
        Me.boneco.TabStop = False
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(365, 357)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(164, 32)
        Me.Button17.TabIndex = 112
        Me.Button17.Text = "CRIAR HTML"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'gravaavatar
        '
        Me.gravaavatar.Location = New System.Drawing.Point(130, 357)
        Me.gravaavatar.Name = "gravaavatar"
        Me.gravaavatar.Size = New System.Drawing.Size(164, 32)
        Me.gravaavatar.TabIndex = 111
        Me.gravaavatar.Text = "CANCELAR"
        Me.gravaavatar.UseVisualStyleBackColor = True
        '
        'gridbonecos
        '
        Me.gridbonecos.AllowUserToAddRows = False
        Me.gridbonecos.AllowUserToDeleteRows = False
        Me.gridbonecos.AllowUserToResizeColumns = False
        Me.gridbonecos.AllowUserToResizeRows = False
        Me.gridbonecos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gridbonecos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridbonecos.BackgroundColor = System.Drawing.Color.DimGray
        Me.gridbonecos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridbonecos.Location = New System.Drawing.Point(8, 9)
        Me.gridbonecos.MultiSelect = False
        Me.gridbonecos.Name = "gridbonecos"
        Me.gridbonecos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.gridbonecos.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridbonecos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gridbonecos.Size = New System.Drawing.Size(651, 329)
        Me.gridbonecos.TabIndex = 110
        '
        'ckimg
        '
        Me.ckimg.AutoSize = True
        Me.ckimg.BackColor = System.Drawing.Color.Transparent
        Me.ckimg.Location = New System.Drawing.Point(756, 565)
        Me.ckimg.Name = "ckimg"
        Me.ckimg.Size = New System.Drawing.Size(15, 14)
        Me.ckimg.TabIndex = 739
        Me.ckimg.UseVisualStyleBackColor = False
        '
        'txtlaudo
        '
        Me.txtlaudo.AcceptsReturn = True
        Me.txtlaudo.AcceptsTab = True
        Me.txtlaudo.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlaudo.Location = New System.Drawing.Point(315, 335)
        Me.txtlaudo.Multiline = True
        Me.txtlaudo.Name = "txtlaudo"
        Me.txtlaudo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtlaudo.Size = New System.Drawing.Size(290, 45)
        Me.txtlaudo.TabIndex = 742
        '
        'txtorcamento
        '
        Me.txtorcamento.AcceptsReturn = True
        Me.txtorcamento.AcceptsTab = True
        Me.txtorcamento.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtorcamento.Location = New System.Drawing.Point(612, 335)
        Me.txtorcamento.Multiline = True
        Me.txtorcamento.Name = "txtorcamento"
        Me.txtorcamento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtorcamento.Size = New System.Drawing.Size(290, 45)
        Me.txtorcamento.TabIndex = 743
        '
        'ordemservicoe
        '
        Me.AcceptButton = Me.btngrava
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundoordemservioco_fw
        Me.ClientSize = New System.Drawing.Size(907, 713)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.txtorcamento)
        Me.Controls.Add(Me.ckimg)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.picprevia)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.tpexecucao)
        Me.Controls.Add(Me.descolamento)
        Me.Controls.Add(Me.tempoentrada)
        Me.Controls.Add(Me.txtencerramento)
        Me.Controls.Add(Me.txtchegadaaolocal)
        Me.Controls.Add(Me.txtinicioatedimento)
        Me.Controls.Add(Me.txtdataentrada)
        Me.Controls.Add(Me.btncancelar)
        Me.Controls.Add(Me.labelretorno)
        Me.Controls.Add(Me.lbprecificar)
        Me.Controls.Add(Me.ckprecificar)
        Me.Controls.Add(Me.barraclone)
        Me.Controls.Add(Me.txtnumosclone)
        Me.Controls.Add(Me.labelatu)
        Me.Controls.Add(Me.txtoperadora)
        Me.Controls.Add(Me.removeos)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.txtidcliente)
        Me.Controls.Add(Me.idagenda)
        Me.Controls.Add(Me.txtmarcamodelo)
        Me.Controls.Add(Me.txtequipamento)
        Me.Controls.Add(Me.btnalarme)
        Me.Controls.Add(Me.textoalarme)
        Me.Controls.Add(Me.ckalarme)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.txtoutros)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txthorachegadaclone)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txthorasaidaclone)
        Me.Controls.Add(Me.txtsenha)
        Me.Controls.Add(Me.de)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.idretgarantia)
        Me.Controls.Add(Me.barra)
        Me.Controls.Add(Me.txteb)
        Me.Controls.Add(Me.botaofoto)
        Me.Controls.Add(Me.txtcidade)
        Me.Controls.Add(Me.txtuf)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnrecebido)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txthorachegada)
        Me.Controls.Add(Me.idordemservico)
        Me.Controls.Add(Me.bckfunc)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnomepro)
        Me.Controls.Add(Me.cbmoveis)
        Me.Controls.Add(Me.cbfix)
        Me.Controls.Add(Me.txtproduto)
        Me.Controls.Add(Me.dataos)
        Me.Controls.Add(Me.txtpec)
        Me.Controls.Add(Me.cblimpgo)
        Me.Controls.Add(Me.cbtrvd)
        Me.Controls.Add(Me.cbcac)
        Me.Controls.Add(Me.cbtroclamp)
        Me.Controls.Add(Me.cblimca)
        Me.Controls.Add(Me.cbolho)
        Me.Controls.Add(Me.cblubfec)
        Me.Controls.Add(Me.cbrevhid)
        Me.Controls.Add(Me.cbrevele)
        Me.Controls.Add(Me.txtdex)
        Me.Controls.Add(Me.txtavaria)
        Me.Controls.Add(Me.txtdp)
        Me.Controls.Add(Me.cbvtr)
        Me.Controls.Add(Me.cbce)
        Me.Controls.Add(Me.cbpe)
        Me.Controls.Add(Me.txtendereco)
        Me.Controls.Add(Me.txtbairro)
        Me.Controls.Add(Me.txtnumos)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtcli)
        Me.Controls.Add(Me.btngrava)
        Me.Controls.Add(Me.cbmg)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtidfuncionario)
        Me.Controls.Add(Me.txtcomple)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.txtnomeusuario)
        Me.Controls.Add(Me.kilometragem)
        Me.Controls.Add(Me.ckabreretorno)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.pictotal)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.txtinfopro)
        Me.Controls.Add(Me.assok)
        Me.Controls.Add(Me.assno)
        Me.Controls.Add(Me.txthorasaida)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.quiz)
        Me.Controls.Add(Me.quizno)
        Me.Controls.Add(Me.picprevianao)
        Me.Controls.Add(Me.txtlaudo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(923, 752)
        Me.MinimumSize = New System.Drawing.Size(923, 726)
        Me.Name = "ordemservicoe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " ORDEM DE SERVIÇO"
        CType(Me.botaofoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dthistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.assno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.assok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quiz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quizno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.picprevia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picprevianao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.boneco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridbonecos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
