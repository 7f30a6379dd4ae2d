Partial Class marcacao
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(marcacao))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.lblpreco = New System.Windows.Forms.Label()
        Me.fundoplus = New System.Windows.Forms.PictureBox()
        Me.btnnovo = New System.Windows.Forms.Button()
        Me.lbdata = New System.Windows.Forms.Label()
        Me.identradaproduto = New System.Windows.Forms.Label()
        Me.cksms = New System.Windows.Forms.CheckBox()
        Me.txtcliente = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.btnreserva = New System.Windows.Forms.Button()
        Me.tipo = New System.Windows.Forms.ComboBox()
        Me.codprod = New System.Windows.Forms.Label()
        Me.durapro = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.lblest = New System.Windows.Forms.Label()
        Me.Total = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtdesc = New System.Windows.Forms.TextBox()
        Me.lblgeral = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnfinaliza = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtqtd = New System.Windows.Forms.TextBox()
        Me.lblsub = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbldesc = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblcliente = New System.Windows.Forms.Label()
        Me.txtfuncionario = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.hora = New System.Windows.Forms.ComboBox()
        Me.minuto = New System.Windows.Forms.ComboBox()
        Me.dataescolha = New System.Windows.Forms.DateTimePicker()
        Me.btngravares = New System.Windows.Forms.Button()
        Me.btnreservacancela = New System.Windows.Forms.Button()
        Me.lblfuncionario = New System.Windows.Forms.Label()
        Me.cbduracao = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cbempresa = New System.Windows.Forms.ComboBox()
        Me.txtnumos = New System.Windows.Forms.TextBox()
        Me.lbendereco = New System.Windows.Forms.Label()
        Me.lbcidade = New System.Windows.Forms.Label()
        Me.lbuf = New System.Windows.Forms.Label()
        Me.fundonew = New System.Windows.Forms.Panel()
        Me.complemento = New System.Windows.Forms.TextBox()
        Me.cboperadoraoutros = New System.Windows.Forms.ComboBox()
        Me.idservoutros = New System.Windows.Forms.TextBox()
        Me.marcamodelo = New System.Windows.Forms.TextBox()
        Me.equipamento = New System.Windows.Forms.TextBox()
        Me.subtotoutros = New System.Windows.Forms.TextBox()
        Me.precooutros = New System.Windows.Forms.TextBox()
        Me.cbempresaoutros = New System.Windows.Forms.ComboBox()
        Me.barraoutros = New System.Windows.Forms.TextBox()
        Me.numosoutros = New System.Windows.Forms.TextBox()
        Me.labelcelular = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.txtcidade = New System.Windows.Forms.ComboBox()
        Me.txtuf = New System.Windows.Forms.ComboBox()
        Me.minutofimoutros = New System.Windows.Forms.ComboBox()
        Me.horafimoutros = New System.Windows.Forms.ComboBox()
        Me.minutoinioutros = New System.Windows.Forms.ComboBox()
        Me.horainioutros = New System.Windows.Forms.ComboBox()
        Me.idprofioutros = New System.Windows.Forms.TextBox()
        Me.idclienteoutros = New System.Windows.Forms.TextBox()
        Me.labelresidencia = New System.Windows.Forms.Label()
        Me.idservicooutros = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txtdescricaooutros = New System.Windows.Forms.TextBox()
        Me.txtcontatooutros = New System.Windows.Forms.TextBox()
        Me.calendario = New System.Windows.Forms.DateTimePicker()
        Me.txtbairrooutros = New System.Windows.Forms.TextBox()
        Me.txtenderecooutros = New System.Windows.Forms.TextBox()
        Me.txtservicooutros = New System.Windows.Forms.TextBox()
        Me.profioutros = New System.Windows.Forms.TextBox()
        Me.btncancela = New System.Windows.Forms.Button()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.txtfone = New System.Windows.Forms.TextBox()
        Me.btngrava = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ckmaxpar = New System.Windows.Forms.CheckBox()
        Me.movida = New System.Windows.Forms.CheckBox()
        Me.notro = New System.Windows.Forms.CheckBox()
        Me.leroy = New System.Windows.Forms.CheckBox()
        Me.ckjuvonovo = New System.Windows.Forms.CheckBox()
        Me.dh = New System.Windows.Forms.CheckBox()
        Me.ckkaf = New System.Windows.Forms.CheckBox()
        Me.ckuzze = New System.Windows.Forms.CheckBox()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.picempresa = New System.Windows.Forms.PictureBox()
        Me.cbempresaimporta = New System.Windows.Forms.ComboBox()
        Me.cbprod = New System.Windows.Forms.ComboBox()
        Me.itatiaia = New System.Windows.Forms.CheckBox()
        Me.atlas = New System.Windows.Forms.CheckBox()
        Me.hydra = New System.Windows.Forms.CheckBox()
        Me.roca = New System.Windows.Forms.CheckBox()
        Me.telecontrol = New System.Windows.Forms.CheckBox()
        Me.cktaki = New System.Windows.Forms.CheckBox()
        Me.ckvelox = New System.Windows.Forms.CheckBox()
        Me.ckike = New System.Windows.Forms.CheckBox()
        Me.ckfacil = New System.Windows.Forms.CheckBox()
        Me.ckeuropeauto = New System.Windows.Forms.CheckBox()
        Me.brasil = New System.Windows.Forms.CheckBox()
        Me.ckmondial = New System.Windows.Forms.CheckBox()
        Me.ckjuvo = New System.Windows.Forms.CheckBox()
        Me.tokio = New System.Windows.Forms.CheckBox()
        Me.picaviso = New System.Windows.Forms.PictureBox()
        Me.aviso = New System.Windows.Forms.Label()
        Me.ckporto = New System.Windows.Forms.CheckBox()
        Me.idagendaret = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.ostextocima = New System.Windows.Forms.TextBox()
        Me.txtimport = New System.Windows.Forms.TextBox()
        Me.btnprocessa = New System.Windows.Forms.Button()
        Me.data1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hora1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idprofissional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Profissional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.preco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idagenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.identradaprodutoestoque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboperadoras = New System.Windows.Forms.ComboBox()
        Me.txtcomplemento = New System.Windows.Forms.Label()
        Me.equipo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.barra = New System.Windows.Forms.TextBox()
        Me.retgarantia = New System.Windows.Forms.CheckBox()
        Me.btnok = New System.Windows.Forms.Button()
        Me.picbarra = New System.Windows.Forms.PictureBox()
        Me.horaini = New System.Windows.Forms.Label()
        Me.lbbairro = New System.Windows.Forms.Label()
        Me.cbnumos = New System.Windows.Forms.ComboBox()
        Me.modelo = New System.Windows.Forms.Label()
        Me.todo = New System.Windows.Forms.Label()
        Me.lbcontato = New System.Windows.Forms.Label()
        Me.lbdescricaodp = New System.Windows.Forms.Label()
        Me.dgdgrade = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.referencia = New System.Windows.Forms.Label()
        Me.senha = New System.Windows.Forms.Label()
        Me.cbfcm = New System.Windows.Forms.ComboBox()
        Me.lblclienteike = New System.Windows.Forms.TextBox()
        Me.rbnauto = New System.Windows.Forms.RadioButton()
        Me.rbresidencial = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fundoplus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fundonew.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picempresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pic1
        '
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.Image = My.Resources.Resources.logoagendamento_fw
        Me.pic1.Location = New System.Drawing.Point(4, 6)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(390, 58)
        Me.pic1.TabIndex = 266
        Me.pic1.TabStop = False
        '
        'pic2
        '
        Me.pic2.BackColor = System.Drawing.Color.Transparent
        Me.pic2.Image = CType(resources.GetObject("pic2.Image"), System.Drawing.Image)
        Me.pic2.Location = New System.Drawing.Point(5, 6)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(389, 58)
        Me.pic2.TabIndex = 267
        Me.pic2.TabStop = False
        '
        'lblpreco
        '
        Me.lblpreco.AutoSize = True
        Me.lblpreco.BackColor = System.Drawing.Color.Transparent
        Me.lblpreco.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpreco.Location = New System.Drawing.Point(485, 180)
        Me.lblpreco.Name = "lblpreco"
        Me.lblpreco.Size = New System.Drawing.Size(0, 19)
        Me.lblpreco.TabIndex = 239
        '
        'fundoplus
        '
        Me.fundoplus.BackColor = System.Drawing.Color.White
        Me.fundoplus.BackgroundImage = My.Resources.Resources.agendamentofundooutro
        Me.fundoplus.Location = New System.Drawing.Point(4, 68)
        Me.fundoplus.Name = "fundoplus"
        Me.fundoplus.Size = New System.Drawing.Size(781, 139)
        Me.fundoplus.TabIndex = 251
        Me.fundoplus.TabStop = False
        '
        'btnnovo
        '
        Me.btnnovo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnovo.Location = New System.Drawing.Point(518, 19)
        Me.btnnovo.Name = "btnnovo"
        Me.btnnovo.Size = New System.Drawing.Size(150, 29)
        Me.btnnovo.TabIndex = 242
        Me.btnnovo.Text = "Novo Cliente"
        Me.btnnovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnnovo.UseVisualStyleBackColor = True
        '
        'lbdata
        '
        Me.lbdata.AutoSize = True
        Me.lbdata.BackColor = System.Drawing.Color.Transparent
        Me.lbdata.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata.ForeColor = System.Drawing.Color.Black
        Me.lbdata.Location = New System.Drawing.Point(340, 27)
        Me.lbdata.Name = "lbdata"
        Me.lbdata.Size = New System.Drawing.Size(0, 16)
        Me.lbdata.TabIndex = 268
        '
        'identradaproduto
        '
        Me.identradaproduto.BackColor = System.Drawing.Color.White
        Me.identradaproduto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.identradaproduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.identradaproduto.Location = New System.Drawing.Point(162, 415)
        Me.identradaproduto.Name = "identradaproduto"
        Me.identradaproduto.Size = New System.Drawing.Size(76, 31)
        Me.identradaproduto.TabIndex = 264
        Me.identradaproduto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.identradaproduto.Visible = False
        '
        'cksms
        '
        Me.cksms.AutoSize = True
        Me.cksms.BackColor = System.Drawing.Color.Transparent
        Me.cksms.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cksms.Location = New System.Drawing.Point(463, 72)
        Me.cksms.Name = "cksms"
        Me.cksms.Size = New System.Drawing.Size(15, 14)
        Me.cksms.TabIndex = 3
        Me.cksms.UseVisualStyleBackColor = False
        '
        'txtcliente
        '
        Me.txtcliente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtcliente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcliente.Location = New System.Drawing.Point(17, 91)
        Me.txtcliente.Name = "txtcliente"
        Me.txtcliente.Size = New System.Drawing.Size(47, 22)
        Me.txtcliente.TabIndex = 1
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(690, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(86, 29)
        Me.Button7.TabIndex = 275
        Me.Button7.Text = "&Importar"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = True
        '
        'btnreserva
        '
        Me.btnreserva.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnreserva.Location = New System.Drawing.Point(407, 19)
        Me.btnreserva.Name = "btnreserva"
        Me.btnreserva.Size = New System.Drawing.Size(87, 29)
        Me.btnreserva.TabIndex = 250
        Me.btnreserva.Text = "&Reserva"
        Me.btnreserva.UseVisualStyleBackColor = True
        Me.btnreserva.Visible = False
        '
        'tipo
        '
        Me.tipo.BackColor = System.Drawing.Color.LavenderBlush
        Me.tipo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo.ForeColor = System.Drawing.Color.Purple
        Me.tipo.FormattingEnabled = True
        Me.tipo.Items.AddRange(New Object() {"M", "F"})
        Me.tipo.Location = New System.Drawing.Point(223, 445)
        Me.tipo.Name = "tipo"
        Me.tipo.Size = New System.Drawing.Size(52, 23)
        Me.tipo.TabIndex = 7
        Me.tipo.Text = "M"
        Me.tipo.Visible = False
        '
        'codprod
        '
        Me.codprod.BackColor = System.Drawing.Color.White
        Me.codprod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.codprod.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.codprod.Location = New System.Drawing.Point(15, 414)
        Me.codprod.Name = "codprod"
        Me.codprod.Size = New System.Drawing.Size(56, 31)
        Me.codprod.TabIndex = 261
        Me.codprod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.codprod.Visible = False
        '
        'durapro
        '
        Me.durapro.BackColor = System.Drawing.Color.White
        Me.durapro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.durapro.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.durapro.Location = New System.Drawing.Point(80, 413)
        Me.durapro.Name = "durapro"
        Me.durapro.Size = New System.Drawing.Size(76, 31)
        Me.durapro.TabIndex = 262
        Me.durapro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.durapro.Visible = False
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button6.Location = New System.Drawing.Point(428, 87)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 30)
        Me.Button6.TabIndex = 265
        Me.Button6.UseVisualStyleBackColor = True
        '
        'lblest
        '
        Me.lblest.BackColor = System.Drawing.Color.Transparent
        Me.lblest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblest.Location = New System.Drawing.Point(555, 180)
        Me.lblest.Name = "lblest"
        Me.lblest.Size = New System.Drawing.Size(80, 18)
        Me.lblest.TabIndex = 0
        Me.lblest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Total
        '
        Me.Total.AutoSize = True
        Me.Total.BackColor = System.Drawing.Color.Transparent
        Me.Total.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Red
        Me.Total.Location = New System.Drawing.Point(560, 446)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(92, 22)
        Me.Total.TabIndex = 0
        Me.Total.Text = "Total R$:"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(84, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 27)
        Me.Button1.TabIndex = 2
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtdesc
        '
        Me.txtdesc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtdesc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesc.Location = New System.Drawing.Point(17, 179)
        Me.txtdesc.Name = "txtdesc"
        Me.txtdesc.Size = New System.Drawing.Size(47, 22)
        Me.txtdesc.TabIndex = 12
        '
        'lblgeral
        '
        Me.lblgeral.BackColor = System.Drawing.Color.Transparent
        Me.lblgeral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblgeral.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgeral.Location = New System.Drawing.Point(655, 441)
        Me.lblgeral.Name = "lblgeral"
        Me.lblgeral.Size = New System.Drawing.Size(124, 31)
        Me.lblgeral.TabIndex = 0
        Me.lblgeral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(84, 175)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 27)
        Me.Button2.TabIndex = 13
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnfinaliza
        '
        Me.btnfinaliza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfinaliza.Image = CType(resources.GetObject("btnfinaliza.Image"), System.Drawing.Image)
        Me.btnfinaliza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfinaliza.Location = New System.Drawing.Point(258, 429)
        Me.btnfinaliza.Name = "btnfinaliza"
        Me.btnfinaliza.Size = New System.Drawing.Size(234, 51)
        Me.btnfinaliza.TabIndex = 16
        Me.btnfinaliza.Text = "&Finalizar Abertura de O.S"
        Me.btnfinaliza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfinaliza.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnfinaliza.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(4, 428)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(248, 51)
        Me.Button5.TabIndex = 17
        Me.Button5.Text = "&Cancela Ordem de Serviço"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(760, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 19)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "h"
        '
        'txtqtd
        '
        Me.txtqtd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtqtd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.Location = New System.Drawing.Point(640, 180)
        Me.txtqtd.Multiline = True
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Size = New System.Drawing.Size(42, 19)
        Me.txtqtd.TabIndex = 14
        Me.txtqtd.Text = "0"
        '
        'lblsub
        '
        Me.lblsub.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblsub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsub.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblsub.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsub.Location = New System.Drawing.Point(694, 181)
        Me.lblsub.Name = "lblsub"
        Me.lblsub.Size = New System.Drawing.Size(54, 18)
        Me.lblsub.TabIndex = 215
        Me.lblsub.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(691, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 14)
        Me.Label5.TabIndex = 220
        Me.Label5.Text = ":"
        '
        'lbldesc
        '
        Me.lbldesc.AutoSize = True
        Me.lbldesc.BackColor = System.Drawing.Color.Transparent
        Me.lbldesc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesc.ForeColor = System.Drawing.Color.Red
        Me.lbldesc.Location = New System.Drawing.Point(125, 181)
        Me.lbldesc.Name = "lbldesc"
        Me.lbldesc.Size = New System.Drawing.Size(0, 19)
        Me.lbldesc.TabIndex = 238
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(394, 247)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 16)
        Me.Label1.TabIndex = 240
        '
        'lblcliente
        '
        Me.lblcliente.BackColor = System.Drawing.Color.Transparent
        Me.lblcliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcliente.Location = New System.Drawing.Point(122, 92)
        Me.lblcliente.Name = "lblcliente"
        Me.lblcliente.Size = New System.Drawing.Size(301, 23)
        Me.lblcliente.TabIndex = 241
        '
        'txtfuncionario
        '
        Me.txtfuncionario.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtfuncionario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfuncionario.Location = New System.Drawing.Point(18, 135)
        Me.txtfuncionario.Name = "txtfuncionario"
        Me.txtfuncionario.Size = New System.Drawing.Size(47, 22)
        Me.txtfuncionario.TabIndex = 5
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(84, 132)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(25, 27)
        Me.Button3.TabIndex = 6
        Me.Button3.UseVisualStyleBackColor = True
        '
        'hora
        '
        Me.hora.BackColor = System.Drawing.Color.WhiteSmoke
        Me.hora.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hora.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.hora.Location = New System.Drawing.Point(639, 132)
        Me.hora.MaxLength = 2
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(45, 24)
        Me.hora.TabIndex = 10
        '
        'minuto
        '
        Me.minuto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.minuto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minuto.FormattingEnabled = True
        Me.minuto.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minuto.Location = New System.Drawing.Point(707, 132)
        Me.minuto.MaxLength = 2
        Me.minuto.Name = "minuto"
        Me.minuto.Size = New System.Drawing.Size(43, 24)
        Me.minuto.TabIndex = 11
        '
        'dataescolha
        '
        Me.dataescolha.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataescolha.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dataescolha.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dataescolha.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataescolha.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataescolha.Location = New System.Drawing.Point(555, 89)
        Me.dataescolha.Name = "dataescolha"
        Me.dataescolha.Size = New System.Drawing.Size(223, 20)
        Me.dataescolha.TabIndex = 4
        '
        'btngravares
        '
        Me.btngravares.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btngravares.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btngravares.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngravares.ForeColor = System.Drawing.Color.DarkGreen
        Me.btngravares.Location = New System.Drawing.Point(554, 164)
        Me.btngravares.Name = "btngravares"
        Me.btngravares.Size = New System.Drawing.Size(110, 37)
        Me.btngravares.TabIndex = 252
        Me.btngravares.Text = "RESERVAR"
        Me.btngravares.UseVisualStyleBackColor = False
        '
        'btnreservacancela
        '
        Me.btnreservacancela.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnreservacancela.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnreservacancela.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnreservacancela.ForeColor = System.Drawing.Color.Red
        Me.btnreservacancela.Location = New System.Drawing.Point(670, 165)
        Me.btnreservacancela.Name = "btnreservacancela"
        Me.btnreservacancela.Size = New System.Drawing.Size(110, 37)
        Me.btnreservacancela.TabIndex = 253
        Me.btnreservacancela.Text = "CANCELAR"
        Me.btnreservacancela.UseVisualStyleBackColor = False
        '
        'lblfuncionario
        '
        Me.lblfuncionario.AutoSize = True
        Me.lblfuncionario.BackColor = System.Drawing.Color.Transparent
        Me.lblfuncionario.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfuncionario.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblfuncionario.Location = New System.Drawing.Point(125, 136)
        Me.lblfuncionario.Name = "lblfuncionario"
        Me.lblfuncionario.Size = New System.Drawing.Size(0, 22)
        Me.lblfuncionario.TabIndex = 237
        '
        'cbduracao
        '
        Me.cbduracao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbduracao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbduracao.Items.AddRange(New Object() {"00:10:00", "00:20:00", "00:30:00", "00:40:00", "00:50:00", "01:00:00", "02:00:00", "03:00:00", "04:00:00", "05:00:00", "06:00:00", "07:00:00", "08:00:00", "09:00:00", "10:00:00", "11:00:00", "12:00:00", "13:00:00"})
        Me.cbduracao.Location = New System.Drawing.Point(555, 133)
        Me.cbduracao.MaxLength = 2
        Me.cbduracao.Name = "cbduracao"
        Me.cbduracao.Size = New System.Drawing.Size(80, 24)
        Me.cbduracao.TabIndex = 9
        Me.cbduracao.Text = "00:10:00"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(488, 423)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 255
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'cbempresa
        '
        Me.cbempresa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbempresa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbempresa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbempresa.FormattingEnabled = True
        Me.cbempresa.Location = New System.Drawing.Point(11, 229)
        Me.cbempresa.Name = "cbempresa"
        Me.cbempresa.Size = New System.Drawing.Size(142, 23)
        Me.cbempresa.TabIndex = 269
        Me.cbempresa.Text = "Selecione"
        '
        'txtnumos
        '
        Me.txtnumos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtnumos.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumos.Location = New System.Drawing.Point(309, 227)
        Me.txtnumos.Multiline = True
        Me.txtnumos.Name = "txtnumos"
        Me.txtnumos.Size = New System.Drawing.Size(199, 26)
        Me.txtnumos.TabIndex = 270
        Me.txtnumos.Text = "Insira o Número da OS"
        '
        'lbendereco
        '
        Me.lbendereco.BackColor = System.Drawing.Color.Transparent
        Me.lbendereco.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbendereco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbendereco.Location = New System.Drawing.Point(13, 296)
        Me.lbendereco.Name = "lbendereco"
        Me.lbendereco.Size = New System.Drawing.Size(362, 31)
        Me.lbendereco.TabIndex = 271
        Me.lbendereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbendereco.Visible = False
        '
        'lbcidade
        '
        Me.lbcidade.BackColor = System.Drawing.Color.Transparent
        Me.lbcidade.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbcidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcidade.Location = New System.Drawing.Point(15, 327)
        Me.lbcidade.Name = "lbcidade"
        Me.lbcidade.Size = New System.Drawing.Size(124, 31)
        Me.lbcidade.TabIndex = 272
        Me.lbcidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbcidade.Visible = False
        '
        'lbuf
        '
        Me.lbuf.BackColor = System.Drawing.Color.Transparent
        Me.lbuf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbuf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbuf.Location = New System.Drawing.Point(15, 387)
        Me.lbuf.Name = "lbuf"
        Me.lbuf.Size = New System.Drawing.Size(124, 31)
        Me.lbuf.TabIndex = 274
        Me.lbuf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbuf.Visible = False
        '
        'fundonew
        '
        Me.fundonew.BackColor = System.Drawing.Color.Transparent
        Me.fundonew.BackgroundImage = My.Resources.Resources.fundocadrapido1
        Me.fundonew.Controls.Add(Me.complemento)
        Me.fundonew.Controls.Add(Me.cboperadoraoutros)
        Me.fundonew.Controls.Add(Me.idservoutros)
        Me.fundonew.Controls.Add(Me.marcamodelo)
        Me.fundonew.Controls.Add(Me.equipamento)
        Me.fundonew.Controls.Add(Me.subtotoutros)
        Me.fundonew.Controls.Add(Me.precooutros)
        Me.fundonew.Controls.Add(Me.cbempresaoutros)
        Me.fundonew.Controls.Add(Me.barraoutros)
        Me.fundonew.Controls.Add(Me.numosoutros)
        Me.fundonew.Controls.Add(Me.labelcelular)
        Me.fundonew.Controls.Add(Me.RadioButton1)
        Me.fundonew.Controls.Add(Me.RadioButton2)
        Me.fundonew.Controls.Add(Me.txtcidade)
        Me.fundonew.Controls.Add(Me.txtuf)
        Me.fundonew.Controls.Add(Me.minutofimoutros)
        Me.fundonew.Controls.Add(Me.horafimoutros)
        Me.fundonew.Controls.Add(Me.minutoinioutros)
        Me.fundonew.Controls.Add(Me.horainioutros)
        Me.fundonew.Controls.Add(Me.idprofioutros)
        Me.fundonew.Controls.Add(Me.idclienteoutros)
        Me.fundonew.Controls.Add(Me.labelresidencia)
        Me.fundonew.Controls.Add(Me.idservicooutros)
        Me.fundonew.Controls.Add(Me.Button10)
        Me.fundonew.Controls.Add(Me.Button11)
        Me.fundonew.Controls.Add(Me.txtdescricaooutros)
        Me.fundonew.Controls.Add(Me.txtcontatooutros)
        Me.fundonew.Controls.Add(Me.calendario)
        Me.fundonew.Controls.Add(Me.txtbairrooutros)
        Me.fundonew.Controls.Add(Me.txtenderecooutros)
        Me.fundonew.Controls.Add(Me.txtservicooutros)
        Me.fundonew.Controls.Add(Me.profioutros)
        Me.fundonew.Controls.Add(Me.btncancela)
        Me.fundonew.Controls.Add(Me.txtnome)
        Me.fundonew.Controls.Add(Me.txtfone)
        Me.fundonew.Controls.Add(Me.btngrava)
        Me.fundonew.Location = New System.Drawing.Point(0, 1)
        Me.fundonew.Name = "fundonew"
        Me.fundonew.Size = New System.Drawing.Size(787, 477)
        Me.fundonew.TabIndex = 292
        Me.fundonew.Visible = False
        '
        'complemento
        '
        Me.complemento.BackColor = System.Drawing.Color.WhiteSmoke
        Me.complemento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.complemento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.complemento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.complemento.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.complemento.Location = New System.Drawing.Point(107, 191)
        Me.complemento.MaxLength = 100
        Me.complemento.Multiline = True
        Me.complemento.Name = "complemento"
        Me.complemento.Size = New System.Drawing.Size(213, 22)
        Me.complemento.TabIndex = 271
        '
        'cboperadoraoutros
        '
        Me.cboperadoraoutros.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboperadoraoutros.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboperadoraoutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboperadoraoutros.FormattingEnabled = True
        Me.cboperadoraoutros.Location = New System.Drawing.Point(107, 279)
        Me.cboperadoraoutros.Name = "cboperadoraoutros"
        Me.cboperadoraoutros.Size = New System.Drawing.Size(265, 24)
        Me.cboperadoraoutros.TabIndex = 292
        Me.cboperadoraoutros.Text = "Selecione"
        '
        'idservoutros
        '
        Me.idservoutros.BackColor = System.Drawing.Color.Snow
        Me.idservoutros.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idservoutros.Location = New System.Drawing.Point(107, 122)
        Me.idservoutros.Name = "idservoutros"
        Me.idservoutros.Size = New System.Drawing.Size(47, 25)
        Me.idservoutros.TabIndex = 250
        Me.idservoutros.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'marcamodelo
        '
        Me.marcamodelo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.marcamodelo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.marcamodelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.marcamodelo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.marcamodelo.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.marcamodelo.Location = New System.Drawing.Point(519, 404)
        Me.marcamodelo.MaxLength = 100
        Me.marcamodelo.Name = "marcamodelo"
        Me.marcamodelo.Size = New System.Drawing.Size(228, 18)
        Me.marcamodelo.TabIndex = 310
        '
        'equipamento
        '
        Me.equipamento.BackColor = System.Drawing.Color.WhiteSmoke
        Me.equipamento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.equipamento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.equipamento.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equipamento.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.equipamento.Location = New System.Drawing.Point(140, 404)
        Me.equipamento.MaxLength = 100
        Me.equipamento.Name = "equipamento"
        Me.equipamento.Size = New System.Drawing.Size(228, 18)
        Me.equipamento.TabIndex = 305
        '
        'subtotoutros
        '
        Me.subtotoutros.BackColor = System.Drawing.Color.LavenderBlush
        Me.subtotoutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subtotoutros.Location = New System.Drawing.Point(398, 446)
        Me.subtotoutros.Name = "subtotoutros"
        Me.subtotoutros.ReadOnly = True
        Me.subtotoutros.Size = New System.Drawing.Size(81, 22)
        Me.subtotoutros.TabIndex = 365
        Me.subtotoutros.TabStop = False
        Me.subtotoutros.Visible = False
        '
        'precooutros
        '
        Me.precooutros.BackColor = System.Drawing.Color.LavenderBlush
        Me.precooutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.precooutros.Location = New System.Drawing.Point(292, 446)
        Me.precooutros.Name = "precooutros"
        Me.precooutros.ReadOnly = True
        Me.precooutros.Size = New System.Drawing.Size(92, 22)
        Me.precooutros.TabIndex = 366
        Me.precooutros.TabStop = False
        Me.precooutros.Visible = False
        '
        'cbempresaoutros
        '
        Me.cbempresaoutros.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbempresaoutros.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbempresaoutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbempresaoutros.FormattingEnabled = True
        Me.cbempresaoutros.Location = New System.Drawing.Point(107, 250)
        Me.cbempresaoutros.Name = "cbempresaoutros"
        Me.cbempresaoutros.Size = New System.Drawing.Size(265, 24)
        Me.cbempresaoutros.TabIndex = 291
        Me.cbempresaoutros.Text = "Selecione"
        '
        'barraoutros
        '
        Me.barraoutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.barraoutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.barraoutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.barraoutros.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barraoutros.ForeColor = System.Drawing.Color.SteelBlue
        Me.barraoutros.Location = New System.Drawing.Point(473, 15)
        Me.barraoutros.MaxLength = 11
        Me.barraoutros.Multiline = True
        Me.barraoutros.Name = "barraoutros"
        Me.barraoutros.Size = New System.Drawing.Size(142, 24)
        Me.barraoutros.TabIndex = 364
        '
        'numosoutros
        '
        Me.numosoutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.numosoutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numosoutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.numosoutros.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numosoutros.ForeColor = System.Drawing.Color.SteelBlue
        Me.numosoutros.Location = New System.Drawing.Point(238, 14)
        Me.numosoutros.MaxLength = 18
        Me.numosoutros.Multiline = True
        Me.numosoutros.Name = "numosoutros"
        Me.numosoutros.Size = New System.Drawing.Size(206, 24)
        Me.numosoutros.TabIndex = 363
        Me.numosoutros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'labelcelular
        '
        Me.labelcelular.AutoSize = True
        Me.labelcelular.BackColor = System.Drawing.Color.White
        Me.labelcelular.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelcelular.ForeColor = System.Drawing.Color.Gray
        Me.labelcelular.Location = New System.Drawing.Point(670, 45)
        Me.labelcelular.Name = "labelcelular"
        Me.labelcelular.Size = New System.Drawing.Size(90, 14)
        Me.labelcelular.TabIndex = 361
        Me.labelcelular.Text = "ex.:11988882222"
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.White
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButton1.Location = New System.Drawing.Point(629, 42)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton1.TabIndex = 360
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "CEL"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.White
        Me.RadioButton2.ForeColor = System.Drawing.Color.DarkGreen
        Me.RadioButton2.Location = New System.Drawing.Point(630, 59)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton2.TabIndex = 362
        Me.RadioButton2.Text = "RES"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'txtcidade
        '
        Me.txtcidade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcidade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtcidade.DropDownHeight = 110
        Me.txtcidade.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcidade.ForeColor = System.Drawing.Color.Black
        Me.txtcidade.FormattingEnabled = True
        Me.txtcidade.IntegralHeight = False
        Me.txtcidade.Location = New System.Drawing.Point(531, 191)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(212, 26)
        Me.txtcidade.TabIndex = 273
        '
        'txtuf
        '
        Me.txtuf.DropDownHeight = 110
        Me.txtuf.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuf.ForeColor = System.Drawing.Color.Black
        Me.txtuf.FormattingEnabled = True
        Me.txtuf.IntegralHeight = False
        Me.txtuf.Location = New System.Drawing.Point(382, 190)
        Me.txtuf.Name = "txtuf"
        Me.txtuf.Size = New System.Drawing.Size(76, 26)
        Me.txtuf.TabIndex = 272
        '
        'minutofimoutros
        '
        Me.minutofimoutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.minutofimoutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minutofimoutros.FormattingEnabled = True
        Me.minutofimoutros.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minutofimoutros.Location = New System.Drawing.Point(591, 250)
        Me.minutofimoutros.MaxLength = 2
        Me.minutofimoutros.Name = "minutofimoutros"
        Me.minutofimoutros.Size = New System.Drawing.Size(52, 24)
        Me.minutofimoutros.TabIndex = 290
        '
        'horafimoutros
        '
        Me.horafimoutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.horafimoutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horafimoutros.Items.AddRange(New Object() {"06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.horafimoutros.Location = New System.Drawing.Point(506, 250)
        Me.horafimoutros.MaxLength = 2
        Me.horafimoutros.Name = "horafimoutros"
        Me.horafimoutros.Size = New System.Drawing.Size(52, 24)
        Me.horafimoutros.TabIndex = 289
        '
        'minutoinioutros
        '
        Me.minutoinioutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.minutoinioutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minutoinioutros.FormattingEnabled = True
        Me.minutoinioutros.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minutoinioutros.Location = New System.Drawing.Point(591, 222)
        Me.minutoinioutros.MaxLength = 2
        Me.minutoinioutros.Name = "minutoinioutros"
        Me.minutoinioutros.Size = New System.Drawing.Size(52, 24)
        Me.minutoinioutros.TabIndex = 288
        '
        'horainioutros
        '
        Me.horainioutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.horainioutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horainioutros.Items.AddRange(New Object() {"06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.horainioutros.Location = New System.Drawing.Point(506, 221)
        Me.horainioutros.MaxLength = 2
        Me.horainioutros.Name = "horainioutros"
        Me.horainioutros.Size = New System.Drawing.Size(52, 24)
        Me.horainioutros.TabIndex = 287
        '
        'idprofioutros
        '
        Me.idprofioutros.BackColor = System.Drawing.Color.Snow
        Me.idprofioutros.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idprofioutros.Location = New System.Drawing.Point(107, 86)
        Me.idprofioutros.Name = "idprofioutros"
        Me.idprofioutros.Size = New System.Drawing.Size(47, 25)
        Me.idprofioutros.TabIndex = 248
        Me.idprofioutros.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'idclienteoutros
        '
        Me.idclienteoutros.BackColor = System.Drawing.Color.LavenderBlush
        Me.idclienteoutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idclienteoutros.Location = New System.Drawing.Point(620, 3)
        Me.idclienteoutros.Name = "idclienteoutros"
        Me.idclienteoutros.Size = New System.Drawing.Size(47, 22)
        Me.idclienteoutros.TabIndex = 293
        Me.idclienteoutros.Visible = False
        '
        'labelresidencia
        '
        Me.labelresidencia.AutoSize = True
        Me.labelresidencia.BackColor = System.Drawing.Color.White
        Me.labelresidencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelresidencia.ForeColor = System.Drawing.Color.Gray
        Me.labelresidencia.Location = New System.Drawing.Point(676, 62)
        Me.labelresidencia.Name = "labelresidencia"
        Me.labelresidencia.Size = New System.Drawing.Size(84, 14)
        Me.labelresidencia.TabIndex = 260
        Me.labelresidencia.Text = "ex.:1155552222"
        '
        'idservicooutros
        '
        Me.idservicooutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.idservicooutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idservicooutros.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idservicooutros.Location = New System.Drawing.Point(725, 4)
        Me.idservicooutros.Name = "idservicooutros"
        Me.idservicooutros.Size = New System.Drawing.Size(44, 22)
        Me.idservicooutros.TabIndex = 354
        Me.idservicooutros.Visible = False
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(178, 83)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(25, 27)
        Me.Button10.TabIndex = 249
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackgroundImage = CType(resources.GetObject("Button11.BackgroundImage"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(178, 119)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(25, 27)
        Me.Button11.TabIndex = 255
        Me.Button11.UseVisualStyleBackColor = True
        '
        'txtdescricaooutros
        '
        Me.txtdescricaooutros.AcceptsReturn = True
        Me.txtdescricaooutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtdescricaooutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtdescricaooutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdescricaooutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescricaooutros.ForeColor = System.Drawing.Color.Purple
        Me.txtdescricaooutros.Location = New System.Drawing.Point(42, 329)
        Me.txtdescricaooutros.Multiline = True
        Me.txtdescricaooutros.Name = "txtdescricaooutros"
        Me.txtdescricaooutros.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdescricaooutros.Size = New System.Drawing.Size(710, 64)
        Me.txtdescricaooutros.TabIndex = 300
        '
        'txtcontatooutros
        '
        Me.txtcontatooutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtcontatooutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcontatooutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcontatooutros.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcontatooutros.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtcontatooutros.Location = New System.Drawing.Point(498, 281)
        Me.txtcontatooutros.MaxLength = 11
        Me.txtcontatooutros.Name = "txtcontatooutros"
        Me.txtcontatooutros.Size = New System.Drawing.Size(243, 19)
        Me.txtcontatooutros.TabIndex = 293
        '
        'calendario
        '
        Me.calendario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.Location = New System.Drawing.Point(107, 226)
        Me.calendario.Name = "calendario"
        Me.calendario.Size = New System.Drawing.Size(265, 20)
        Me.calendario.TabIndex = 286
        '
        'txtbairrooutros
        '
        Me.txtbairrooutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtbairrooutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbairrooutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtbairrooutros.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbairrooutros.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.txtbairrooutros.Location = New System.Drawing.Point(529, 159)
        Me.txtbairrooutros.MaxLength = 100
        Me.txtbairrooutros.Name = "txtbairrooutros"
        Me.txtbairrooutros.Size = New System.Drawing.Size(213, 18)
        Me.txtbairrooutros.TabIndex = 270
        '
        'txtenderecooutros
        '
        Me.txtenderecooutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtenderecooutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtenderecooutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtenderecooutros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtenderecooutros.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.txtenderecooutros.Location = New System.Drawing.Point(107, 158)
        Me.txtenderecooutros.MaxLength = 150
        Me.txtenderecooutros.Multiline = True
        Me.txtenderecooutros.Name = "txtenderecooutros"
        Me.txtenderecooutros.Size = New System.Drawing.Size(351, 22)
        Me.txtenderecooutros.TabIndex = 260
        '
        'txtservicooutros
        '
        Me.txtservicooutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtservicooutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtservicooutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtservicooutros.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtservicooutros.Location = New System.Drawing.Point(212, 123)
        Me.txtservicooutros.Name = "txtservicooutros"
        Me.txtservicooutros.ReadOnly = True
        Me.txtservicooutros.Size = New System.Drawing.Size(529, 18)
        Me.txtservicooutros.TabIndex = 250
        Me.txtservicooutros.TabStop = False
        '
        'profioutros
        '
        Me.profioutros.BackColor = System.Drawing.Color.WhiteSmoke
        Me.profioutros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.profioutros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.profioutros.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.profioutros.Location = New System.Drawing.Point(212, 87)
        Me.profioutros.MaxLength = 300
        Me.profioutros.Name = "profioutros"
        Me.profioutros.ReadOnly = True
        Me.profioutros.Size = New System.Drawing.Size(531, 17)
        Me.profioutros.TabIndex = 248
        Me.profioutros.TabStop = False
        '
        'btncancela
        '
        Me.btncancela.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btncancela.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancela.Location = New System.Drawing.Point(42, 438)
        Me.btncancela.Name = "btncancela"
        Me.btncancela.Size = New System.Drawing.Size(136, 29)
        Me.btncancela.TabIndex = 320
        Me.btncancela.Text = "Cancela"
        Me.btncancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btncancela.UseVisualStyleBackColor = False
        '
        'txtnome
        '
        Me.txtnome.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtnome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtnome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnome.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.Location = New System.Drawing.Point(107, 52)
        Me.txtnome.MaxLength = 300
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(323, 18)
        Me.txtnome.TabIndex = 246
        '
        'txtfone
        '
        Me.txtfone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtfone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtfone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtfone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfone.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtfone.Location = New System.Drawing.Point(484, 52)
        Me.txtfone.MaxLength = 11
        Me.txtfone.Name = "txtfone"
        Me.txtfone.Size = New System.Drawing.Size(131, 18)
        Me.txtfone.TabIndex = 247
        '
        'btngrava
        '
        Me.btngrava.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btngrava.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngrava.Location = New System.Drawing.Point(611, 436)
        Me.btngrava.Name = "btngrava"
        Me.btngrava.Size = New System.Drawing.Size(136, 29)
        Me.btngrava.TabIndex = 325
        Me.btngrava.Text = "Visualizar / Gravar OS"
        Me.btngrava.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btngrava.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.ckmaxpar)
        Me.Panel1.Controls.Add(Me.movida)
        Me.Panel1.Controls.Add(Me.notro)
        Me.Panel1.Controls.Add(Me.leroy)
        Me.Panel1.Controls.Add(Me.ckjuvonovo)
        Me.Panel1.Controls.Add(Me.dh)
        Me.Panel1.Controls.Add(Me.ckkaf)
        Me.Panel1.Controls.Add(Me.ckuzze)
        Me.Panel1.Controls.Add(Me.rb4)
        Me.Panel1.Controls.Add(Me.rb3)
        Me.Panel1.Controls.Add(Me.picempresa)
        Me.Panel1.Controls.Add(Me.cbempresaimporta)
        Me.Panel1.Controls.Add(Me.cbprod)
        Me.Panel1.Controls.Add(Me.itatiaia)
        Me.Panel1.Controls.Add(Me.atlas)
        Me.Panel1.Controls.Add(Me.hydra)
        Me.Panel1.Controls.Add(Me.roca)
        Me.Panel1.Controls.Add(Me.telecontrol)
        Me.Panel1.Controls.Add(Me.cktaki)
        Me.Panel1.Controls.Add(Me.ckvelox)
        Me.Panel1.Controls.Add(Me.ckike)
        Me.Panel1.Controls.Add(Me.ckfacil)
        Me.Panel1.Controls.Add(Me.ckeuropeauto)
        Me.Panel1.Controls.Add(Me.brasil)
        Me.Panel1.Controls.Add(Me.ckmondial)
        Me.Panel1.Controls.Add(Me.ckjuvo)
        Me.Panel1.Controls.Add(Me.tokio)
        Me.Panel1.Controls.Add(Me.picaviso)
        Me.Panel1.Controls.Add(Me.aviso)
        Me.Panel1.Controls.Add(Me.ckporto)
        Me.Panel1.Controls.Add(Me.idagendaret)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.ostextocima)
        Me.Panel1.Controls.Add(Me.txtimport)
        Me.Panel1.Controls.Add(Me.btnprocessa)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(786, 477)
        Me.Panel1.TabIndex = 280
        '
        'ckmaxpar
        '
        Me.ckmaxpar.AutoSize = True
        Me.ckmaxpar.BackColor = System.Drawing.Color.Transparent
        Me.ckmaxpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckmaxpar.Location = New System.Drawing.Point(9, 68)
        Me.ckmaxpar.Name = "ckmaxpar"
        Me.ckmaxpar.Size = New System.Drawing.Size(71, 17)
        Me.ckmaxpar.TabIndex = 311
        Me.ckmaxpar.Text = "MAXPAR"
        Me.ckmaxpar.UseVisualStyleBackColor = False
        '
        'movida
        '
        Me.movida.AutoSize = True
        Me.movida.BackColor = System.Drawing.Color.Transparent
        Me.movida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.movida.Location = New System.Drawing.Point(690, 28)
        Me.movida.Name = "movida"
        Me.movida.Size = New System.Drawing.Size(68, 17)
        Me.movida.TabIndex = 310
        Me.movida.Text = "MOVIDA"
        Me.movida.UseVisualStyleBackColor = False
        '
        'notro
        '
        Me.notro.AutoSize = True
        Me.notro.BackColor = System.Drawing.Color.Transparent
        Me.notro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notro.Location = New System.Drawing.Point(611, 28)
        Me.notro.Name = "notro"
        Me.notro.Size = New System.Drawing.Size(65, 17)
        Me.notro.TabIndex = 309
        Me.notro.Text = "NOTRO"
        Me.notro.UseVisualStyleBackColor = False
        '
        'leroy
        '
        Me.leroy.AutoSize = True
        Me.leroy.BackColor = System.Drawing.Color.Transparent
        Me.leroy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leroy.Location = New System.Drawing.Point(611, 69)
        Me.leroy.Name = "leroy"
        Me.leroy.Size = New System.Drawing.Size(106, 17)
        Me.leroy.TabIndex = 308
        Me.leroy.Text = "LEROY MERLIN"
        Me.leroy.UseVisualStyleBackColor = False
        '
        'ckjuvonovo
        '
        Me.ckjuvonovo.AutoSize = True
        Me.ckjuvonovo.BackColor = System.Drawing.Color.Transparent
        Me.ckjuvonovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckjuvonovo.Location = New System.Drawing.Point(9, 28)
        Me.ckjuvonovo.Name = "ckjuvonovo"
        Me.ckjuvonovo.Size = New System.Drawing.Size(119, 17)
        Me.ckjuvonovo.TabIndex = 307
        Me.ckjuvonovo.Text = "USS - JUVO NOVO"
        Me.ckjuvonovo.UseVisualStyleBackColor = False
        '
        'dh
        '
        Me.dh.AutoSize = True
        Me.dh.BackColor = System.Drawing.Color.Transparent
        Me.dh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dh.ForeColor = System.Drawing.Color.Black
        Me.dh.Location = New System.Drawing.Point(102, 68)
        Me.dh.Name = "dh"
        Me.dh.Size = New System.Drawing.Size(54, 17)
        Me.dh.TabIndex = 306
        Me.dh.Text = "D e H"
        Me.dh.UseVisualStyleBackColor = False
        '
        'ckkaf
        '
        Me.ckkaf.AutoSize = True
        Me.ckkaf.BackColor = System.Drawing.Color.Transparent
        Me.ckkaf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckkaf.Location = New System.Drawing.Point(528, 69)
        Me.ckkaf.Name = "ckkaf"
        Me.ckkaf.Size = New System.Drawing.Size(46, 17)
        Me.ckkaf.TabIndex = 305
        Me.ckkaf.Text = "KAF"
        Me.ckkaf.UseVisualStyleBackColor = False
        '
        'ckuzze
        '
        Me.ckuzze.AutoSize = True
        Me.ckuzze.BackColor = System.Drawing.Color.Transparent
        Me.ckuzze.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckuzze.Location = New System.Drawing.Point(382, 68)
        Me.ckuzze.Name = "ckuzze"
        Me.ckuzze.Size = New System.Drawing.Size(55, 17)
        Me.ckuzze.TabIndex = 304
        Me.ckuzze.Text = "UZZE"
        Me.ckuzze.UseVisualStyleBackColor = False
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.BackColor = System.Drawing.Color.Transparent
        Me.rb4.Location = New System.Drawing.Point(785, 444)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(41, 16)
        Me.rb4.TabIndex = 303
        Me.rb4.Text = "Ant"
        Me.rb4.UseVisualStyleBackColor = False
        Me.rb4.Visible = False
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.BackColor = System.Drawing.Color.Transparent
        Me.rb3.Checked = True
        Me.rb3.Location = New System.Drawing.Point(739, 444)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(44, 16)
        Me.rb3.TabIndex = 302
        Me.rb3.TabStop = True
        Me.rb3.Text = "Nov"
        Me.rb3.UseVisualStyleBackColor = False
        Me.rb3.Visible = False
        '
        'picempresa
        '
        Me.picempresa.BackColor = System.Drawing.Color.Transparent
        Me.picempresa.BackgroundImage = My.Resources.Resources.selecaoempresa_fw
        Me.picempresa.Location = New System.Drawing.Point(415, 343)
        Me.picempresa.Name = "picempresa"
        Me.picempresa.Size = New System.Drawing.Size(224, 24)
        Me.picempresa.TabIndex = 301
        Me.picempresa.TabStop = False
        Me.picempresa.Visible = False
        '
        'cbempresaimporta
        '
        Me.cbempresaimporta.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbempresaimporta.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbempresaimporta.FormattingEnabled = True
        Me.cbempresaimporta.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbempresaimporta.Location = New System.Drawing.Point(415, 372)
        Me.cbempresaimporta.Name = "cbempresaimporta"
        Me.cbempresaimporta.Size = New System.Drawing.Size(310, 20)
        Me.cbempresaimporta.TabIndex = 300
        Me.cbempresaimporta.Text = "SELECIONE"
        Me.cbempresaimporta.Visible = False
        '
        'cbprod
        '
        Me.cbprod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbprod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbprod.FormattingEnabled = True
        Me.cbprod.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbprod.Location = New System.Drawing.Point(82, 372)
        Me.cbprod.Name = "cbprod"
        Me.cbprod.Size = New System.Drawing.Size(643, 20)
        Me.cbprod.TabIndex = 299
        Me.cbprod.Text = "SELECIONE"
        '
        'itatiaia
        '
        Me.itatiaia.AutoSize = True
        Me.itatiaia.BackColor = System.Drawing.Color.Transparent
        Me.itatiaia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itatiaia.Location = New System.Drawing.Point(196, 48)
        Me.itatiaia.Name = "itatiaia"
        Me.itatiaia.Size = New System.Drawing.Size(70, 17)
        Me.itatiaia.TabIndex = 298
        Me.itatiaia.Text = "ITATIAIA"
        Me.itatiaia.UseVisualStyleBackColor = False
        '
        'atlas
        '
        Me.atlas.AutoSize = True
        Me.atlas.BackColor = System.Drawing.Color.Transparent
        Me.atlas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atlas.Location = New System.Drawing.Point(453, 68)
        Me.atlas.Name = "atlas"
        Me.atlas.Size = New System.Drawing.Size(63, 17)
        Me.atlas.TabIndex = 297
        Me.atlas.Text = "ATLAS "
        Me.atlas.UseVisualStyleBackColor = False
        '
        'hydra
        '
        Me.hydra.AutoSize = True
        Me.hydra.BackColor = System.Drawing.Color.Transparent
        Me.hydra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hydra.Location = New System.Drawing.Point(298, 68)
        Me.hydra.Name = "hydra"
        Me.hydra.Size = New System.Drawing.Size(64, 17)
        Me.hydra.TabIndex = 296
        Me.hydra.Text = "HYDRA"
        Me.hydra.UseVisualStyleBackColor = False
        '
        'roca
        '
        Me.roca.AutoSize = True
        Me.roca.BackColor = System.Drawing.Color.Transparent
        Me.roca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roca.Location = New System.Drawing.Point(528, 48)
        Me.roca.Name = "roca"
        Me.roca.Size = New System.Drawing.Size(56, 17)
        Me.roca.TabIndex = 295
        Me.roca.Text = "ROCA"
        Me.roca.UseVisualStyleBackColor = False
        '
        'telecontrol
        '
        Me.telecontrol.AutoSize = True
        Me.telecontrol.BackColor = System.Drawing.Color.Transparent
        Me.telecontrol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telecontrol.Location = New System.Drawing.Point(196, 68)
        Me.telecontrol.Name = "telecontrol"
        Me.telecontrol.Size = New System.Drawing.Size(94, 17)
        Me.telecontrol.TabIndex = 294
        Me.telecontrol.Text = "LORENZETTI"
        Me.telecontrol.UseVisualStyleBackColor = False
        '
        'cktaki
        '
        Me.cktaki.AutoSize = True
        Me.cktaki.BackColor = System.Drawing.Color.Transparent
        Me.cktaki.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cktaki.Location = New System.Drawing.Point(690, 48)
        Me.cktaki.Name = "cktaki"
        Me.cktaki.Size = New System.Drawing.Size(84, 17)
        Me.cktaki.TabIndex = 292
        Me.cktaki.Text = "TOAKI/CDF"
        Me.cktaki.UseVisualStyleBackColor = False
        '
        'ckvelox
        '
        Me.ckvelox.AutoSize = True
        Me.ckvelox.BackColor = System.Drawing.Color.Transparent
        Me.ckvelox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckvelox.Location = New System.Drawing.Point(611, 48)
        Me.ckvelox.Name = "ckvelox"
        Me.ckvelox.Size = New System.Drawing.Size(61, 17)
        Me.ckvelox.TabIndex = 291
        Me.ckvelox.Text = "VELOX"
        Me.ckvelox.UseVisualStyleBackColor = False
        '
        'ckike
        '
        Me.ckike.AutoSize = True
        Me.ckike.BackColor = System.Drawing.Color.Transparent
        Me.ckike.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckike.Location = New System.Drawing.Point(453, 48)
        Me.ckike.Name = "ckike"
        Me.ckike.Size = New System.Drawing.Size(43, 17)
        Me.ckike.TabIndex = 290
        Me.ckike.Text = "IKÊ"
        Me.ckike.UseVisualStyleBackColor = False
        '
        'ckfacil
        '
        Me.ckfacil.AutoSize = True
        Me.ckfacil.BackColor = System.Drawing.Color.Transparent
        Me.ckfacil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckfacil.Location = New System.Drawing.Point(381, 48)
        Me.ckfacil.Name = "ckfacil"
        Me.ckfacil.Size = New System.Drawing.Size(55, 17)
        Me.ckfacil.TabIndex = 289
        Me.ckfacil.Text = "FACIL"
        Me.ckfacil.UseVisualStyleBackColor = False
        '
        'ckeuropeauto
        '
        Me.ckeuropeauto.AutoSize = True
        Me.ckeuropeauto.BackColor = System.Drawing.Color.Transparent
        Me.ckeuropeauto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckeuropeauto.Location = New System.Drawing.Point(9, 7)
        Me.ckeuropeauto.Name = "ckeuropeauto"
        Me.ckeuropeauto.Size = New System.Drawing.Size(71, 17)
        Me.ckeuropeauto.TabIndex = 288
        Me.ckeuropeauto.Text = "EUROPE"
        Me.ckeuropeauto.UseVisualStyleBackColor = False
        '
        'brasil
        '
        Me.brasil.AutoSize = True
        Me.brasil.BackColor = System.Drawing.Color.Transparent
        Me.brasil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.brasil.Location = New System.Drawing.Point(298, 48)
        Me.brasil.Name = "brasil"
        Me.brasil.Size = New System.Drawing.Size(64, 17)
        Me.brasil.TabIndex = 284
        Me.brasil.Text = "BRASIL"
        Me.brasil.UseVisualStyleBackColor = False
        '
        'ckmondial
        '
        Me.ckmondial.AutoSize = True
        Me.ckmondial.BackColor = System.Drawing.Color.Transparent
        Me.ckmondial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckmondial.Location = New System.Drawing.Point(102, 48)
        Me.ckmondial.Name = "ckmondial"
        Me.ckmondial.Size = New System.Drawing.Size(81, 19)
        Me.ckmondial.TabIndex = 283
        Me.ckmondial.Text = "MONDIAL"
        Me.ckmondial.UseVisualStyleBackColor = False
        '
        'ckjuvo
        '
        Me.ckjuvo.AutoSize = True
        Me.ckjuvo.BackColor = System.Drawing.Color.Transparent
        Me.ckjuvo.Checked = True
        Me.ckjuvo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckjuvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckjuvo.Location = New System.Drawing.Point(9, 48)
        Me.ckjuvo.Name = "ckjuvo"
        Me.ckjuvo.Size = New System.Drawing.Size(85, 17)
        Me.ckjuvo.TabIndex = 281
        Me.ckjuvo.Text = "USS - JUVO"
        Me.ckjuvo.UseVisualStyleBackColor = False
        '
        'tokio
        '
        Me.tokio.AutoSize = True
        Me.tokio.BackColor = System.Drawing.Color.Transparent
        Me.tokio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tokio.Location = New System.Drawing.Point(528, 28)
        Me.tokio.Name = "tokio"
        Me.tokio.Size = New System.Drawing.Size(59, 17)
        Me.tokio.TabIndex = 293
        Me.tokio.Text = "TOKIO"
        Me.tokio.UseVisualStyleBackColor = False
        '
        'picaviso
        '
        Me.picaviso.BackColor = System.Drawing.Color.Transparent
        Me.picaviso.BackgroundImage = CType(resources.GetObject("picaviso.BackgroundImage"), System.Drawing.Image)
        Me.picaviso.Location = New System.Drawing.Point(81, 174)
        Me.picaviso.Name = "picaviso"
        Me.picaviso.Size = New System.Drawing.Size(57, 50)
        Me.picaviso.TabIndex = 287
        Me.picaviso.TabStop = False
        '
        'aviso
        '
        Me.aviso.AutoSize = True
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso.Location = New System.Drawing.Point(144, 185)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(576, 19)
        Me.aviso.TabIndex = 286
        Me.aviso.Text = "ATENÇÃO! Utilize o Google Chrome pois o IE não permite importar Mondial"
        '
        'ckporto
        '
        Me.ckporto.AutoSize = True
        Me.ckporto.BackColor = System.Drawing.Color.Transparent
        Me.ckporto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckporto.Location = New System.Drawing.Point(453, 28)
        Me.ckporto.Name = "ckporto"
        Me.ckporto.Size = New System.Drawing.Size(68, 17)
        Me.ckporto.TabIndex = 285
        Me.ckporto.Text = "PT SEG."
        Me.ckporto.UseVisualStyleBackColor = False
        '
        'idagendaret
        '
        Me.idagendaret.BackColor = System.Drawing.Color.Transparent
        Me.idagendaret.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.idagendaret.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idagendaret.Location = New System.Drawing.Point(731, 436)
        Me.idagendaret.Name = "idagendaret"
        Me.idagendaret.Size = New System.Drawing.Size(124, 31)
        Me.idagendaret.TabIndex = 283
        Me.idagendaret.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.idagendaret.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Snow
        Me.Button9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(250, 416)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(154, 43)
        Me.Button9.TabIndex = 280
        Me.Button9.Text = "&Limpa"
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Snow
        Me.Button8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(81, 416)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(154, 43)
        Me.Button8.TabIndex = 279
        Me.Button8.Text = "&Cancela"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'ostextocima
        '
        Me.ostextocima.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ostextocima.Location = New System.Drawing.Point(82, 143)
        Me.ostextocima.Multiline = True
        Me.ostextocima.Name = "ostextocima"
        Me.ostextocima.Size = New System.Drawing.Size(644, 29)
        Me.ostextocima.TabIndex = 278
        '
        'txtimport
        '
        Me.txtimport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtimport.Location = New System.Drawing.Point(81, 244)
        Me.txtimport.Multiline = True
        Me.txtimport.Name = "txtimport"
        Me.txtimport.Size = New System.Drawing.Size(644, 94)
        Me.txtimport.TabIndex = 276
        '
        'btnprocessa
        '
        Me.btnprocessa.BackColor = System.Drawing.Color.Snow
        Me.btnprocessa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnprocessa.Location = New System.Drawing.Point(415, 416)
        Me.btnprocessa.Name = "btnprocessa"
        Me.btnprocessa.Size = New System.Drawing.Size(310, 43)
        Me.btnprocessa.TabIndex = 277
        Me.btnprocessa.Text = "&Importar"
        Me.btnprocessa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnprocessa.UseVisualStyleBackColor = False
        '
        'data1
        '
        Me.data1.FillWeight = 99.45844!
        Me.data1.HeaderText = "Data"
        Me.data1.MinimumWidth = 4
        Me.data1.Name = "data1"
        Me.data1.ReadOnly = True
        '
        'hora1
        '
        Me.hora1.FillWeight = 77.62379!
        Me.hora1.HeaderText = "Hora"
        Me.hora1.Name = "hora1"
        Me.hora1.ReadOnly = True
        '
        'idprofissional
        '
        Me.idprofissional.FillWeight = 50.76142!
        Me.idprofissional.HeaderText = "id"
        Me.idprofissional.Name = "idprofissional"
        Me.idprofissional.ReadOnly = True
        Me.idprofissional.Visible = False
        '
        'Profissional
        '
        Me.Profissional.FillWeight = 105.115!
        Me.Profissional.HeaderText = "Profissional"
        Me.Profissional.Name = "Profissional"
        Me.Profissional.ReadOnly = True
        '
        'produto
        '
        Me.produto.FillWeight = 101.1366!
        Me.produto.HeaderText = "Produto"
        Me.produto.Name = "produto"
        Me.produto.ReadOnly = True
        Me.produto.Visible = False
        '
        'descricao
        '
        Me.descricao.FillWeight = 277.461!
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.ReadOnly = True
        '
        'ts
        '
        Me.ts.FillWeight = 49.16562!
        Me.ts.HeaderText = "TS"
        Me.ts.Name = "ts"
        Me.ts.ReadOnly = True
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
        'idagenda
        '
        Me.idagenda.HeaderText = "idagenda"
        Me.idagenda.Name = "idagenda"
        Me.idagenda.ReadOnly = True
        Me.idagenda.Visible = False
        '
        'identradaprodutoestoque
        '
        Me.identradaprodutoestoque.HeaderText = "identradaproduto"
        Me.identradaprodutoestoque.Name = "identradaprodutoestoque"
        Me.identradaprodutoestoque.ReadOnly = True
        Me.identradaprodutoestoque.Visible = False
        '
        'cboperadoras
        '
        Me.cboperadoras.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboperadoras.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboperadoras.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboperadoras.FormattingEnabled = True
        Me.cboperadoras.Location = New System.Drawing.Point(156, 229)
        Me.cboperadoras.Name = "cboperadoras"
        Me.cboperadoras.Size = New System.Drawing.Size(148, 23)
        Me.cboperadoras.TabIndex = 270
        Me.cboperadoras.Text = "Selecione"
        '
        'txtcomplemento
        '
        Me.txtcomplemento.BackColor = System.Drawing.Color.Transparent
        Me.txtcomplemento.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtcomplemento.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcomplemento.Location = New System.Drawing.Point(411, 340)
        Me.txtcomplemento.Name = "txtcomplemento"
        Me.txtcomplemento.Size = New System.Drawing.Size(304, 31)
        Me.txtcomplemento.TabIndex = 295
        Me.txtcomplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtcomplemento.Visible = False
        '
        'equipo
        '
        Me.equipo.BackColor = System.Drawing.Color.Transparent
        Me.equipo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.equipo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equipo.Location = New System.Drawing.Point(411, 384)
        Me.equipo.Name = "equipo"
        Me.equipo.Size = New System.Drawing.Size(304, 31)
        Me.equipo.TabIndex = 294
        Me.equipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.equipo.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(505, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 32)
        Me.Label3.TabIndex = 284
        Me.Label3.Text = "/"
        '
        'barra
        '
        Me.barra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.barra.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barra.Location = New System.Drawing.Point(522, 227)
        Me.barra.MaxLength = 9
        Me.barra.Multiline = True
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(64, 26)
        Me.barra.TabIndex = 299
        Me.barra.Text = "0"
        '
        'retgarantia
        '
        Me.retgarantia.AutoSize = True
        Me.retgarantia.BackColor = System.Drawing.Color.Transparent
        Me.retgarantia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retgarantia.Location = New System.Drawing.Point(690, 231)
        Me.retgarantia.Name = "retgarantia"
        Me.retgarantia.Size = New System.Drawing.Size(95, 20)
        Me.retgarantia.TabIndex = 274
        Me.retgarantia.Text = "Retorno OS"
        Me.retgarantia.UseVisualStyleBackColor = False
        '
        'btnok
        '
        Me.btnok.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.btnok.Location = New System.Drawing.Point(592, 227)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(94, 26)
        Me.btnok.TabIndex = 273
        Me.btnok.Text = "Gerar OS"
        Me.btnok.UseVisualStyleBackColor = True
        '
        'picbarra
        '
        Me.picbarra.BackColor = System.Drawing.Color.Transparent
        Me.picbarra.Image = CType(resources.GetObject("picbarra.Image"), System.Drawing.Image)
        Me.picbarra.Location = New System.Drawing.Point(362, 123)
        Me.picbarra.Name = "picbarra"
        Me.picbarra.Size = New System.Drawing.Size(204, 101)
        Me.picbarra.TabIndex = 286
        Me.picbarra.TabStop = False
        '
        'horaini
        '
        Me.horaini.BackColor = System.Drawing.Color.Transparent
        Me.horaini.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.horaini.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horaini.Location = New System.Drawing.Point(281, 384)
        Me.horaini.Name = "horaini"
        Me.horaini.Size = New System.Drawing.Size(124, 31)
        Me.horaini.TabIndex = 287
        Me.horaini.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.horaini.Visible = False
        '
        'lbbairro
        '
        Me.lbbairro.BackColor = System.Drawing.Color.Transparent
        Me.lbbairro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbbairro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbbairro.Location = New System.Drawing.Point(18, 356)
        Me.lbbairro.Name = "lbbairro"
        Me.lbbairro.Size = New System.Drawing.Size(127, 31)
        Me.lbbairro.TabIndex = 290
        Me.lbbairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbbairro.Visible = False
        '
        'cbnumos
        '
        Me.cbnumos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbnumos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbnumos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbnumos.FormattingEnabled = True
        Me.cbnumos.Location = New System.Drawing.Point(309, 230)
        Me.cbnumos.Name = "cbnumos"
        Me.cbnumos.Size = New System.Drawing.Size(199, 21)
        Me.cbnumos.TabIndex = 271
        '
        'modelo
        '
        Me.modelo.BackColor = System.Drawing.Color.Transparent
        Me.modelo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.modelo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modelo.Location = New System.Drawing.Point(411, 296)
        Me.modelo.Name = "modelo"
        Me.modelo.Size = New System.Drawing.Size(304, 31)
        Me.modelo.TabIndex = 300
        Me.modelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.modelo.Visible = False
        '
        'todo
        '
        Me.todo.BackColor = System.Drawing.Color.Transparent
        Me.todo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.todo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todo.Location = New System.Drawing.Point(541, 295)
        Me.todo.Name = "todo"
        Me.todo.Size = New System.Drawing.Size(217, 119)
        Me.todo.TabIndex = 288
        Me.todo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.todo.Visible = False
        '
        'lbcontato
        '
        Me.lbcontato.BackColor = System.Drawing.Color.Transparent
        Me.lbcontato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbcontato.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcontato.Location = New System.Drawing.Point(151, 384)
        Me.lbcontato.Name = "lbcontato"
        Me.lbcontato.Size = New System.Drawing.Size(124, 31)
        Me.lbcontato.TabIndex = 279
        Me.lbcontato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbcontato.Visible = False
        '
        'lbdescricaodp
        '
        Me.lbdescricaodp.BackColor = System.Drawing.Color.Transparent
        Me.lbdescricaodp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbdescricaodp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdescricaodp.Location = New System.Drawing.Point(151, 340)
        Me.lbdescricaodp.Name = "lbdescricaodp"
        Me.lbdescricaodp.Size = New System.Drawing.Size(254, 31)
        Me.lbdescricaodp.TabIndex = 278
        Me.lbdescricaodp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbdescricaodp.Visible = False
        '
        'dgdgrade
        '
        Me.dgdgrade.AllowUserToAddRows = False
        Me.dgdgrade.AllowUserToDeleteRows = False
        Me.dgdgrade.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdgrade.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgdgrade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgdgrade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdgrade.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgdgrade.GridColor = System.Drawing.Color.WhiteSmoke
        Me.dgdgrade.Location = New System.Drawing.Point(4, 263)
        Me.dgdgrade.Name = "dgdgrade"
        Me.dgdgrade.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgdgrade.Size = New System.Drawing.Size(784, 156)
        Me.dgdgrade.TabIndex = 301
        Me.dgdgrade.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 99.45844!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 4
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 77.62379!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Hora"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 50.76142!
        Me.DataGridViewTextBoxColumn3.HeaderText = "id"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 105.115!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Profissional"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 101.1366!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Produto"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.FillWeight = 277.461!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Descrição"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.FillWeight = 49.16562!
        Me.DataGridViewTextBoxColumn7.HeaderText = "TS"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.FillWeight = 93.68461!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Preço"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.FillWeight = 53.52049!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Qtd"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.FillWeight = 92.07301!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Sub Total"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "idagenda"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "identradaproduto"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'referencia
        '
        Me.referencia.BackColor = System.Drawing.Color.Transparent
        Me.referencia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.referencia.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.referencia.Location = New System.Drawing.Point(592, 309)
        Me.referencia.Name = "referencia"
        Me.referencia.Size = New System.Drawing.Size(173, 31)
        Me.referencia.TabIndex = 302
        Me.referencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.referencia.Visible = False
        '
        'senha
        '
        Me.senha.BackColor = System.Drawing.Color.Transparent
        Me.senha.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.senha.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.senha.Location = New System.Drawing.Point(592, 356)
        Me.senha.Name = "senha"
        Me.senha.Size = New System.Drawing.Size(173, 31)
        Me.senha.TabIndex = 305
        Me.senha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.senha.Visible = False
        '
        'cbfcm
        '
        Me.cbfcm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbfcm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbfcm.Items.AddRange(New Object() {"Normal", "Atencao", "Urgente"})
        Me.cbfcm.Location = New System.Drawing.Point(461, 107)
        Me.cbfcm.MaxLength = 2
        Me.cbfcm.Name = "cbfcm"
        Me.cbfcm.Size = New System.Drawing.Size(83, 24)
        Me.cbfcm.TabIndex = 306
        Me.cbfcm.Text = "Normal"
        '
        'lblclienteike
        '
        Me.lblclienteike.BackColor = System.Drawing.Color.Snow
        Me.lblclienteike.Location = New System.Drawing.Point(121, 92)
        Me.lblclienteike.Multiline = True
        Me.lblclienteike.Name = "lblclienteike"
        Me.lblclienteike.Size = New System.Drawing.Size(301, 23)
        Me.lblclienteike.TabIndex = 308
        '
        'rbnauto
        '
        Me.rbnauto.AutoSize = True
        Me.rbnauto.BackColor = System.Drawing.Color.Transparent
        Me.rbnauto.Checked = True
        Me.rbnauto.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnauto.Location = New System.Drawing.Point(462, 139)
        Me.rbnauto.Name = "rbnauto"
        Me.rbnauto.Size = New System.Drawing.Size(39, 16)
        Me.rbnauto.TabIndex = 309
        Me.rbnauto.TabStop = True
        Me.rbnauto.Text = "S/C"
        Me.rbnauto.UseVisualStyleBackColor = False
        '
        'rbresidencial
        '
        Me.rbresidencial.AutoSize = True
        Me.rbresidencial.BackColor = System.Drawing.Color.Transparent
        Me.rbresidencial.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbresidencial.Location = New System.Drawing.Point(506, 139)
        Me.rbresidencial.Name = "rbresidencial"
        Me.rbresidencial.Size = New System.Drawing.Size(40, 16)
        Me.rbresidencial.TabIndex = 310
        Me.rbresidencial.Text = "C/C"
        Me.rbresidencial.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Button12)
        Me.Panel2.Location = New System.Drawing.Point(130, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(513, 232)
        Me.Panel2.TabIndex = 307
        Me.Panel2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Montserrat Medium", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(27, 38)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(458, 131)
        Me.TextBox1.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Montserrat", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(64, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(378, 33)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ATENÇÃO CLIENTE COM ALERTA!"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button12.Font = New System.Drawing.Font("Montserrat", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button12.Location = New System.Drawing.Point(180, 178)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(149, 42)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "FECHAR"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'marcacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.BackgroundImage = My.Resources.Resources.marcacao1
        Me.ClientSize = New System.Drawing.Size(792, 481)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.fundonew)
        Me.Controls.Add(Me.lblclienteike)
        Me.Controls.Add(Me.senha)
        Me.Controls.Add(Me.referencia)
        Me.Controls.Add(Me.modelo)
        Me.Controls.Add(Me.cbnumos)
        Me.Controls.Add(Me.lbbairro)
        Me.Controls.Add(Me.horaini)
        Me.Controls.Add(Me.picbarra)
        Me.Controls.Add(Me.lbcontato)
        Me.Controls.Add(Me.lbdescricaodp)
        Me.Controls.Add(Me.lbuf)
        Me.Controls.Add(Me.lbcidade)
        Me.Controls.Add(Me.lbendereco)
        Me.Controls.Add(Me.txtnumos)
        Me.Controls.Add(Me.cbempresa)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cbduracao)
        Me.Controls.Add(Me.lblfuncionario)
        Me.Controls.Add(Me.btnreservacancela)
        Me.Controls.Add(Me.btngravares)
        Me.Controls.Add(Me.dataescolha)
        Me.Controls.Add(Me.minuto)
        Me.Controls.Add(Me.hora)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txtfuncionario)
        Me.Controls.Add(Me.lblcliente)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbldesc)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblsub)
        Me.Controls.Add(Me.txtqtd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btnfinaliza)
        Me.Controls.Add(Me.lblgeral)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtdesc)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtcliente)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.lblest)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.identradaproduto)
        Me.Controls.Add(Me.durapro)
        Me.Controls.Add(Me.codprod)
        Me.Controls.Add(Me.tipo)
        Me.Controls.Add(Me.lbdata)
        Me.Controls.Add(Me.btnreserva)
        Me.Controls.Add(Me.btnnovo)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.retgarantia)
        Me.Controls.Add(Me.barra)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblpreco)
        Me.Controls.Add(Me.pic2)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.equipo)
        Me.Controls.Add(Me.txtcomplemento)
        Me.Controls.Add(Me.cboperadoras)
        Me.Controls.Add(Me.todo)
        Me.Controls.Add(Me.dgdgrade)
        Me.Controls.Add(Me.cbfcm)
        Me.Controls.Add(Me.cksms)
        Me.Controls.Add(Me.fundoplus)
        Me.Controls.Add(Me.rbresidencial)
        Me.Controls.Add(Me.rbnauto)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(808, 520)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(808, 520)
        Me.Name = "marcacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MARCAÇÃO"
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fundoplus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fundonew.ResumeLayout(False)
        Me.fundonew.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picempresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
