Partial Class frmpacotes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmpacotes))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.painel = New System.Windows.Forms.Panel()
        Me.dispagendamento = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtpendente2 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lista11 = New System.Windows.Forms.ListView()
        Me.idcliente = New System.Windows.Forms.Label()
        Me.idservice = New System.Windows.Forms.Label()
        Me.listafinal = New System.Windows.Forms.ListView()
        Me.numerodef = New System.Windows.Forms.Label()
        Me.idagenda = New System.Windows.Forms.Label()
        Me.idprof = New System.Windows.Forms.Label()
        Me.lista1 = New System.Windows.Forms.ListView()
        Me.txtsessao = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.minuto = New System.Windows.Forms.ComboBox()
        Me.hora = New System.Windows.Forms.ComboBox()
        Me.agendadamanual = New System.Windows.Forms.Label()
        Me.txtrealizadas = New System.Windows.Forms.Label()
        Me.txttot = New System.Windows.Forms.Label()
        Me.txtpacote = New System.Windows.Forms.Label()
        Me.txtcli = New System.Windows.Forms.Label()
        Me.dom = New System.Windows.Forms.CheckBox()
        Me.sab = New System.Windows.Forms.CheckBox()
        Me.sex = New System.Windows.Forms.CheckBox()
        Me.qui = New System.Windows.Forms.CheckBox()
        Me.qua = New System.Windows.Forms.CheckBox()
        Me.ter = New System.Windows.Forms.CheckBox()
        Me.seg = New System.Windows.Forms.CheckBox()
        Me.vzssemana = New System.Windows.Forms.NumericUpDown()
        Me.dataescolha = New System.Windows.Forms.DateTimePicker()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.gradepacote = New System.Windows.Forms.DataGridView()
        Me.gradesessoes = New System.Windows.Forms.DataGridView()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.griddatas = New System.Windows.Forms.DataGridView()
        Me.gridmarcados = New System.Windows.Forms.DataGridView()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.painel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.vzssemana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradepacote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradesessoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.griddatas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridmarcados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(836, 714)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.painel)
        Me.TabPage1.Controls.Add(Me.RadioButton2)
        Me.TabPage1.Controls.Add(Me.RadioButton1)
        Me.TabPage1.Controls.Add(Me.gradepacote)
        Me.TabPage1.Controls.Add(Me.gradesessoes)
        Me.TabPage1.Controls.Add(Me.RadioButton3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(828, 685)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Evolução e marcação de Sessões"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'painel
        '
        Me.painel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.painel.BackgroundImage = My.Resources.Resources.fundoabapacotefinal1
        Me.painel.Controls.Add(Me.dispagendamento)
        Me.painel.Controls.Add(Me.Label10)
        Me.painel.Controls.Add(Me.Panel1)
        Me.painel.Controls.Add(Me.lista11)
        Me.painel.Controls.Add(Me.idcliente)
        Me.painel.Controls.Add(Me.idservice)
        Me.painel.Controls.Add(Me.listafinal)
        Me.painel.Controls.Add(Me.numerodef)
        Me.painel.Controls.Add(Me.idagenda)
        Me.painel.Controls.Add(Me.idprof)
        Me.painel.Controls.Add(Me.lista1)
        Me.painel.Controls.Add(Me.txtsessao)
        Me.painel.Controls.Add(Me.Button3)
        Me.painel.Controls.Add(Me.btnPrint)
        Me.painel.Controls.Add(Me.Button1)
        Me.painel.Controls.Add(Me.minuto)
        Me.painel.Controls.Add(Me.hora)
        Me.painel.Controls.Add(Me.agendadamanual)
        Me.painel.Controls.Add(Me.txtrealizadas)
        Me.painel.Controls.Add(Me.txttot)
        Me.painel.Controls.Add(Me.txtpacote)
        Me.painel.Controls.Add(Me.txtcli)
        Me.painel.Controls.Add(Me.dom)
        Me.painel.Controls.Add(Me.sab)
        Me.painel.Controls.Add(Me.sex)
        Me.painel.Controls.Add(Me.qui)
        Me.painel.Controls.Add(Me.qua)
        Me.painel.Controls.Add(Me.ter)
        Me.painel.Controls.Add(Me.seg)
        Me.painel.Controls.Add(Me.vzssemana)
        Me.painel.Controls.Add(Me.dataescolha)
        Me.painel.Controls.Add(Me.cbopro)
        Me.painel.Location = New System.Drawing.Point(0, 1)
        Me.painel.Name = "painel"
        Me.painel.Size = New System.Drawing.Size(829, 679)
        Me.painel.TabIndex = 261
        '
        'dispagendamento
        '
        Me.dispagendamento.BackColor = System.Drawing.Color.Transparent
        Me.dispagendamento.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dispagendamento.ForeColor = System.Drawing.Color.DarkGreen
        Me.dispagendamento.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dispagendamento.Location = New System.Drawing.Point(726, 110)
        Me.dispagendamento.Name = "dispagendamento"
        Me.dispagendamento.Size = New System.Drawing.Size(66, 31)
        Me.dispagendamento.TabIndex = 269
        Me.dispagendamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Indigo
        Me.Label10.Location = New System.Drawing.Point(23, 476)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(422, 105)
        Me.Label10.TabIndex = 268
        Me.Label10.Text = "aguarde alguns instantes..."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.fundopacotes_fw
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtpendente2)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(145, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(539, 231)
        Me.Panel1.TabIndex = 264
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label4.Location = New System.Drawing.Point(6, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(529, 105)
        Me.Label4.TabIndex = 268
        Me.Label4.Text = "Preparando para agendar..."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(29, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(475, 80)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Este procedimento pode demorar alguns minutos dependendo da sua conexão e computa" &
    "dor. Ao dar inicio aguarde até o final do processo."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtpendente2
        '
        Me.txtpendente2.BackColor = System.Drawing.Color.Transparent
        Me.txtpendente2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpendente2.ForeColor = System.Drawing.Color.Crimson
        Me.txtpendente2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtpendente2.Location = New System.Drawing.Point(255, 54)
        Me.txtpendente2.Name = "txtpendente2"
        Me.txtpendente2.Size = New System.Drawing.Size(46, 29)
        Me.txtpendente2.TabIndex = 265
        Me.txtpendente2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Firebrick
        Me.Button4.Location = New System.Drawing.Point(281, 175)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(164, 32)
        Me.Button4.TabIndex = 266
        Me.Button4.Text = "Deixar para depois"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Button2.Location = New System.Drawing.Point(96, 175)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(164, 32)
        Me.Button2.TabIndex = 265
        Me.Button2.Text = "Gravar Horários"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Crimson
        Me.Label2.Location = New System.Drawing.Point(139, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(261, 43)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ATENÇÃO !"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Indigo
        Me.Label3.Location = New System.Drawing.Point(91, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(355, 18)
        Me.Label3.TabIndex = 267
        Me.Label3.Text = "VOCÊ VAI REALIZAR          AGENDAMENTOS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lista11
        '
        Me.lista11.Location = New System.Drawing.Point(826, 24)
        Me.lista11.Name = "lista11"
        Me.lista11.Size = New System.Drawing.Size(243, 152)
        Me.lista11.TabIndex = 262
        Me.lista11.UseCompatibleStateImageBehavior = False
        Me.lista11.Visible = False
        '
        'idcliente
        '
        Me.idcliente.AutoSize = True
        Me.idcliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idcliente.ForeColor = System.Drawing.Color.OliveDrab
        Me.idcliente.Location = New System.Drawing.Point(138, 4)
        Me.idcliente.Name = "idcliente"
        Me.idcliente.Size = New System.Drawing.Size(73, 19)
        Me.idcliente.TabIndex = 263
        Me.idcliente.Text = "idcliente"
        Me.idcliente.Visible = False
        '
        'idservice
        '
        Me.idservice.AutoSize = True
        Me.idservice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idservice.ForeColor = System.Drawing.Color.OliveDrab
        Me.idservice.Location = New System.Drawing.Point(273, 2)
        Me.idservice.Name = "idservice"
        Me.idservice.Size = New System.Drawing.Size(88, 19)
        Me.idservice.TabIndex = 262
        Me.idservice.Text = "id produto"
        Me.idservice.Visible = False
        '
        'listafinal
        '
        Me.listafinal.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listafinal.Location = New System.Drawing.Point(20, 408)
        Me.listafinal.Name = "listafinal"
        Me.listafinal.Size = New System.Drawing.Size(429, 263)
        Me.listafinal.TabIndex = 261
        Me.listafinal.UseCompatibleStateImageBehavior = False
        '
        'numerodef
        '
        Me.numerodef.AutoSize = True
        Me.numerodef.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numerodef.ForeColor = System.Drawing.Color.OliveDrab
        Me.numerodef.Location = New System.Drawing.Point(566, 2)
        Me.numerodef.Name = "numerodef"
        Me.numerodef.Size = New System.Drawing.Size(96, 19)
        Me.numerodef.TabIndex = 260
        Me.numerodef.Text = "numero def"
        Me.numerodef.Visible = False
        '
        'idagenda
        '
        Me.idagenda.AutoSize = True
        Me.idagenda.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idagenda.ForeColor = System.Drawing.Color.OliveDrab
        Me.idagenda.Location = New System.Drawing.Point(709, 1)
        Me.idagenda.Name = "idagenda"
        Me.idagenda.Size = New System.Drawing.Size(80, 19)
        Me.idagenda.TabIndex = 259
        Me.idagenda.Text = "idagenda"
        Me.idagenda.Visible = False
        '
        'idprof
        '
        Me.idprof.AutoSize = True
        Me.idprof.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idprof.ForeColor = System.Drawing.Color.OliveDrab
        Me.idprof.Location = New System.Drawing.Point(444, 4)
        Me.idprof.Name = "idprof"
        Me.idprof.Size = New System.Drawing.Size(117, 19)
        Me.idprof.TabIndex = 258
        Me.idprof.Text = "id profissional"
        Me.idprof.Visible = False
        '
        'lista1
        '
        Me.lista1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lista1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lista1.ForeColor = System.Drawing.Color.OrangeRed
        Me.lista1.Location = New System.Drawing.Point(662, 220)
        Me.lista1.Name = "lista1"
        Me.lista1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lista1.RightToLeftLayout = True
        Me.lista1.Scrollable = False
        Me.lista1.Size = New System.Drawing.Size(156, 173)
        Me.lista1.TabIndex = 256
        Me.lista1.UseCompatibleStateImageBehavior = False
        '
        'txtsessao
        '
        Me.txtsessao.AutoSize = True
        Me.txtsessao.BackColor = System.Drawing.Color.Transparent
        Me.txtsessao.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsessao.ForeColor = System.Drawing.Color.Purple
        Me.txtsessao.Location = New System.Drawing.Point(83, 91)
        Me.txtsessao.Name = "txtsessao"
        Me.txtsessao.Size = New System.Drawing.Size(0, 24)
        Me.txtsessao.TabIndex = 254
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Purple
        Me.Button3.Location = New System.Drawing.Point(520, 526)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(231, 32)
        Me.Button3.TabIndex = 253
        Me.Button3.Text = "GRAVAR DATAS"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.LavenderBlush
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Purple
        Me.btnPrint.Location = New System.Drawing.Point(520, 448)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(231, 32)
        Me.btnPrint.TabIndex = 251
        Me.btnPrint.Text = "PRÉ-VIZUALIZAÇÃO"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Purple
        Me.Button1.Location = New System.Drawing.Point(520, 612)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(231, 32)
        Me.Button1.TabIndex = 250
        Me.Button1.Text = "FECHAR"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'minuto
        '
        Me.minuto.BackColor = System.Drawing.Color.LavenderBlush
        Me.minuto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.minuto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minuto.FormattingEnabled = True
        Me.minuto.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minuto.Location = New System.Drawing.Point(297, 181)
        Me.minuto.MaxLength = 2
        Me.minuto.Name = "minuto"
        Me.minuto.Size = New System.Drawing.Size(52, 27)
        Me.minuto.TabIndex = 248
        '
        'hora
        '
        Me.hora.BackColor = System.Drawing.Color.LavenderBlush
        Me.hora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hora.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hora.Items.AddRange(New Object() {"08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21"})
        Me.hora.Location = New System.Drawing.Point(231, 180)
        Me.hora.MaxLength = 2
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(52, 27)
        Me.hora.TabIndex = 247
        '
        'agendadamanual
        '
        Me.agendadamanual.BackColor = System.Drawing.Color.Transparent
        Me.agendadamanual.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agendadamanual.ForeColor = System.Drawing.Color.OrangeRed
        Me.agendadamanual.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.agendadamanual.Location = New System.Drawing.Point(725, 73)
        Me.agendadamanual.Name = "agendadamanual"
        Me.agendadamanual.Size = New System.Drawing.Size(66, 31)
        Me.agendadamanual.TabIndex = 246
        Me.agendadamanual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtrealizadas
        '
        Me.txtrealizadas.BackColor = System.Drawing.Color.Transparent
        Me.txtrealizadas.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrealizadas.ForeColor = System.Drawing.Color.Black
        Me.txtrealizadas.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtrealizadas.Location = New System.Drawing.Point(726, 43)
        Me.txtrealizadas.Name = "txtrealizadas"
        Me.txtrealizadas.Size = New System.Drawing.Size(66, 26)
        Me.txtrealizadas.TabIndex = 245
        Me.txtrealizadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txttot
        '
        Me.txttot.BackColor = System.Drawing.Color.Transparent
        Me.txttot.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttot.ForeColor = System.Drawing.Color.DarkBlue
        Me.txttot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txttot.Location = New System.Drawing.Point(730, 13)
        Me.txttot.Name = "txttot"
        Me.txttot.Size = New System.Drawing.Size(60, 25)
        Me.txttot.TabIndex = 244
        Me.txttot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtpacote
        '
        Me.txtpacote.AutoSize = True
        Me.txtpacote.BackColor = System.Drawing.Color.Transparent
        Me.txtpacote.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpacote.ForeColor = System.Drawing.Color.Black
        Me.txtpacote.Location = New System.Drawing.Point(82, 57)
        Me.txtpacote.Name = "txtpacote"
        Me.txtpacote.Size = New System.Drawing.Size(0, 24)
        Me.txtpacote.TabIndex = 243
        '
        'txtcli
        '
        Me.txtcli.AutoSize = True
        Me.txtcli.BackColor = System.Drawing.Color.Transparent
        Me.txtcli.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcli.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtcli.Location = New System.Drawing.Point(83, 18)
        Me.txtcli.Name = "txtcli"
        Me.txtcli.Size = New System.Drawing.Size(0, 32)
        Me.txtcli.TabIndex = 242
        '
        'dom
        '
        Me.dom.AutoSize = True
        Me.dom.BackColor = System.Drawing.Color.Transparent
        Me.dom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dom.ForeColor = System.Drawing.Color.Purple
        Me.dom.Location = New System.Drawing.Point(558, 328)
        Me.dom.Name = "dom"
        Me.dom.Size = New System.Drawing.Size(99, 24)
        Me.dom.TabIndex = 241
        Me.dom.Text = "Domingo"
        Me.dom.UseVisualStyleBackColor = False
        '
        'sab
        '
        Me.sab.AutoSize = True
        Me.sab.BackColor = System.Drawing.Color.Transparent
        Me.sab.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sab.ForeColor = System.Drawing.Color.Purple
        Me.sab.Location = New System.Drawing.Point(461, 328)
        Me.sab.Name = "sab"
        Me.sab.Size = New System.Drawing.Size(90, 24)
        Me.sab.TabIndex = 240
        Me.sab.Text = "Sábado"
        Me.sab.UseVisualStyleBackColor = False
        '
        'sex
        '
        Me.sex.AutoSize = True
        Me.sex.BackColor = System.Drawing.Color.Transparent
        Me.sex.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sex.ForeColor = System.Drawing.Color.Purple
        Me.sex.Location = New System.Drawing.Point(384, 328)
        Me.sex.Name = "sex"
        Me.sex.Size = New System.Drawing.Size(74, 24)
        Me.sex.TabIndex = 239
        Me.sex.Text = "Sexta"
        Me.sex.UseVisualStyleBackColor = False
        '
        'qui
        '
        Me.qui.AutoSize = True
        Me.qui.BackColor = System.Drawing.Color.Transparent
        Me.qui.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qui.ForeColor = System.Drawing.Color.Purple
        Me.qui.Location = New System.Drawing.Point(293, 328)
        Me.qui.Name = "qui"
        Me.qui.Size = New System.Drawing.Size(81, 24)
        Me.qui.TabIndex = 238
        Me.qui.Text = "Quinta"
        Me.qui.UseVisualStyleBackColor = False
        '
        'qua
        '
        Me.qua.AutoSize = True
        Me.qua.BackColor = System.Drawing.Color.Transparent
        Me.qua.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qua.ForeColor = System.Drawing.Color.Purple
        Me.qua.Location = New System.Drawing.Point(202, 328)
        Me.qua.Name = "qua"
        Me.qua.Size = New System.Drawing.Size(83, 24)
        Me.qua.TabIndex = 237
        Me.qua.Text = "Quarta"
        Me.qua.UseVisualStyleBackColor = False
        '
        'ter
        '
        Me.ter.AutoSize = True
        Me.ter.BackColor = System.Drawing.Color.Transparent
        Me.ter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ter.ForeColor = System.Drawing.Color.Purple
        Me.ter.Location = New System.Drawing.Point(119, 328)
        Me.ter.Name = "ter"
        Me.ter.Size = New System.Drawing.Size(73, 24)
        Me.ter.TabIndex = 236
        Me.ter.Text = "Terça"
        Me.ter.UseVisualStyleBackColor = False
        '
        'seg
        '
        Me.seg.AutoSize = True
        Me.seg.BackColor = System.Drawing.Color.Transparent
        Me.seg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seg.ForeColor = System.Drawing.Color.Purple
        Me.seg.Location = New System.Drawing.Point(13, 328)
        Me.seg.Name = "seg"
        Me.seg.Size = New System.Drawing.Size(100, 24)
        Me.seg.TabIndex = 235
        Me.seg.Text = "Segunda"
        Me.seg.UseVisualStyleBackColor = False
        '
        'vzssemana
        '
        Me.vzssemana.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vzssemana.ForeColor = System.Drawing.Color.Purple
        Me.vzssemana.Location = New System.Drawing.Point(680, 181)
        Me.vzssemana.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.vzssemana.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.vzssemana.Name = "vzssemana"
        Me.vzssemana.Size = New System.Drawing.Size(120, 26)
        Me.vzssemana.TabIndex = 13
        Me.vzssemana.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.vzssemana.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dataescolha
        '
        Me.dataescolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataescolha.Location = New System.Drawing.Point(382, 182)
        Me.dataescolha.Name = "dataescolha"
        Me.dataescolha.Size = New System.Drawing.Size(260, 22)
        Me.dataescolha.TabIndex = 12
        '
        'cbopro
        '
        Me.cbopro.BackColor = System.Drawing.Color.White
        Me.cbopro.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(14, 181)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(188, 26)
        Me.cbopro.TabIndex = 4
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(557, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(97, 20)
        Me.RadioButton2.TabIndex = 271
        Me.RadioButton2.Text = "Encerrados"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(667, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(151, 20)
        Me.RadioButton1.TabIndex = 270
        Me.RadioButton1.Text = "Ativos e Encerrados"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'gradepacote
        '
        Me.gradepacote.AllowUserToAddRows = False
        Me.gradepacote.AllowUserToDeleteRows = False
        Me.gradepacote.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradepacote.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.gradepacote.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradepacote.Location = New System.Drawing.Point(6, 46)
        Me.gradepacote.Name = "gradepacote"
        Me.gradepacote.ReadOnly = True
        Me.gradepacote.Size = New System.Drawing.Size(809, 290)
        Me.gradepacote.TabIndex = 258
        '
        'gradesessoes
        '
        Me.gradesessoes.AllowUserToAddRows = False
        Me.gradesessoes.AllowUserToDeleteRows = False
        Me.gradesessoes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradesessoes.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.gradesessoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradesessoes.Location = New System.Drawing.Point(7, 375)
        Me.gradesessoes.Name = "gradesessoes"
        Me.gradesessoes.ReadOnly = True
        Me.gradesessoes.Size = New System.Drawing.Size(807, 294)
        Me.gradesessoes.TabIndex = 259
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(476, 17)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(64, 20)
        Me.RadioButton3.TabIndex = 272
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Ativos"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.fundogeral
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.griddatas)
        Me.TabPage2.Controls.Add(Me.gridmarcados)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(828, 685)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Gerenciamento de sessões agendadas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.fundopacotes_fw
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(145, 204)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(539, 231)
        Me.Panel2.TabIndex = 265
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label5.Location = New System.Drawing.Point(5, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(529, 105)
        Me.Label5.TabIndex = 268
        Me.Label5.Text = "Preparando para apagar..."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(36, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(466, 80)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Este procedimento pode demorar alguns minutos dependendo da sua conexão e computa" &
    "dor. Aguarde até o final do processo."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Crimson
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label7.Location = New System.Drawing.Point(260, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 29)
        Me.Label7.TabIndex = 265
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Firebrick
        Me.Button5.Location = New System.Drawing.Point(281, 175)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(164, 32)
        Me.Button5.TabIndex = 266
        Me.Button5.Text = "Remover depois"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Button6.Location = New System.Drawing.Point(96, 175)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(164, 32)
        Me.Button6.TabIndex = 265
        Me.Button6.Text = "Remover Horários"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Crimson
        Me.Label8.Location = New System.Drawing.Point(139, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(261, 43)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "ATENÇÃO !"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Indigo
        Me.Label9.Location = New System.Drawing.Point(87, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(370, 18)
        Me.Label9.TabIndex = 267
        Me.Label9.Text = "VOCÊ VAI REMOVER            AGENDAMENTOS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'griddatas
        '
        Me.griddatas.AllowUserToAddRows = False
        Me.griddatas.AllowUserToDeleteRows = False
        Me.griddatas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.griddatas.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.griddatas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.griddatas.Location = New System.Drawing.Point(9, 356)
        Me.griddatas.Name = "griddatas"
        Me.griddatas.ReadOnly = True
        Me.griddatas.Size = New System.Drawing.Size(809, 311)
        Me.griddatas.TabIndex = 260
        '
        'gridmarcados
        '
        Me.gridmarcados.AllowUserToAddRows = False
        Me.gridmarcados.AllowUserToDeleteRows = False
        Me.gridmarcados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridmarcados.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.gridmarcados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridmarcados.Location = New System.Drawing.Point(9, 33)
        Me.gridmarcados.Name = "gridmarcados"
        Me.gridmarcados.ReadOnly = True
        Me.gridmarcados.Size = New System.Drawing.Size(809, 282)
        Me.gridmarcados.TabIndex = 259
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'frmpacotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.pacotes
        Me.ClientSize = New System.Drawing.Size(839, 703)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(855, 742)
        Me.MinimumSize = New System.Drawing.Size(848, 516)
        Me.Name = "frmpacotes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PACOTES E SESSÕES"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.painel.ResumeLayout(False)
        Me.painel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.vzssemana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradepacote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradesessoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.griddatas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridmarcados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
