Partial Class agenda
    Inherits System.Windows.Forms.Form

    'NOTE: the following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.Cachedrelproduto1 = New salao.Cachedrelproduto()
        Me.Cacheddetalhesordem1 = New salao.Cacheddetalhesordem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.verificadata = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtcategoria = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nomes = New System.Windows.Forms.ComboBox()
        Me.lblnome = New System.Windows.Forms.Label()
        Me.btdetalhes = New System.Windows.Forms.Button()
        Me.btfecha = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.picon = New System.Windows.Forms.PictureBox()
        Me.picoff = New System.Windows.Forms.PictureBox()
        Me.ligado = New System.Windows.Forms.Label()
        Me.desligado = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.timeLabel = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.picvozsim = New System.Windows.Forms.PictureBox()
        Me.picvoznot = New System.Windows.Forms.PictureBox()
        Me.proximidadesim = New System.Windows.Forms.PictureBox()
        Me.proximidadenao = New System.Windows.Forms.PictureBox()
        Me.picok = New System.Windows.Forms.PictureBox()
        Me.labelok = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btagenda = New System.Windows.Forms.Button()
        Me.brorcamento = New System.Windows.Forms.Button()
        Me.ckagrupar = New System.Windows.Forms.CheckBox()
        Me.ckagruparpro = New System.Windows.Forms.CheckBox()
        Me.labelbuscanome = New System.Windows.Forms.Label()
        Me.campobuscanome = New System.Windows.Forms.TextBox()
        Me.botaobuscanome = New System.Windows.Forms.Button()
        Me.labelbusca = New System.Windows.Forms.Label()
        Me.campobusca = New System.Windows.Forms.TextBox()
        Me.botaobuscaw = New System.Windows.Forms.Button()
        Me.chequedata = New System.Windows.Forms.CheckBox()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.btbuscadata = New System.Windows.Forms.Button()
        Me.lbstatus = New System.Windows.Forms.Label()
        Me.combostatus = New System.Windows.Forms.ComboBox()
        Me.btstatus = New System.Windows.Forms.Button()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.btgravar = New System.Windows.Forms.Button()
        Me.lbbairro = New System.Windows.Forms.Label()
        Me.combobairro = New System.Windows.Forms.ComboBox()
        Me.labelcidade = New System.Windows.Forms.Label()
        Me.combocidade = New System.Windows.Forms.ComboBox()
        Me.cboperadora = New System.Windows.Forms.ComboBox()
        Me.txtLat = New System.Windows.Forms.TextBox()
        Me.txtLong = New System.Windows.Forms.TextBox()
        Me.staLblStatus = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.labelos = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbprev = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbdis = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnos = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnsenha = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtnumos = New System.Windows.Forms.TextBox()
        Me.txtnumbarra = New System.Windows.Forms.TextBox()
        Me.txtidagenda = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.campotexto = New System.Windows.Forms.TextBox()
        Me.dthistorico = New System.Windows.Forms.DataGridView()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.corpersonalizada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idhitorico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtoperador = New System.Windows.Forms.TextBox()
        Me.txtprofissional = New System.Windows.Forms.TextBox()
        Me.txtos = New System.Windows.Forms.TextBox()
        Me.idagendachat = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rbalarme1 = New System.Windows.Forms.RadioButton()
        Me.rbalarme2 = New System.Windows.Forms.RadioButton()
        Me.txtalarme = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.panelpersonalizado = New System.Windows.Forms.Panel()
        Me.txtpersonalizado = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.panelnavigate = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.labelpro = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.labelosnavigate = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.gradelivre = New System.Windows.Forms.DataGridView()
        Me.hora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gradeorcamento = New System.Windows.Forms.DataGridView()
        Me.gradealemao = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.panelpersonalizado.SuspendLayout()
        Me.panelnavigate.SuspendLayout()
        CType(Me.picon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picvozsim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picvoznot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.proximidadesim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.proximidadenao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dthistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradelivre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradeorcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradealemao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 3000
        '
        'Timer4
        '
        Me.Timer4.Interval = 500
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = System.Drawing.SystemIcons.Information
        Me.NotifyIcon1.Text = "OS Admin"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.staLblStatus)
        Me.Panel1.Controls.Add(Me.txtLong)
        Me.Panel1.Controls.Add(Me.txtLat)
        Me.Panel1.Controls.Add(Me.cboperadora)
        Me.Panel1.Controls.Add(Me.combocidade)
        Me.Panel1.Controls.Add(Me.labelcidade)
        Me.Panel1.Controls.Add(Me.combobairro)
        Me.Panel1.Controls.Add(Me.lbbairro)
        Me.Panel1.Controls.Add(Me.btgravar)
        Me.Panel1.Controls.Add(Me.rb4)
        Me.Panel1.Controls.Add(Me.rb3)
        Me.Panel1.Controls.Add(Me.rb2)
        Me.Panel1.Controls.Add(Me.rb1)
        Me.Panel1.Controls.Add(Me.btstatus)
        Me.Panel1.Controls.Add(Me.combostatus)
        Me.Panel1.Controls.Add(Me.lbstatus)
        Me.Panel1.Controls.Add(Me.btbuscadata)
        Me.Panel1.Controls.Add(Me.datafinal)
        Me.Panel1.Controls.Add(Me.datainicial)
        Me.Panel1.Controls.Add(Me.chequedata)
        Me.Panel1.Controls.Add(Me.botaobuscaw)
        Me.Panel1.Controls.Add(Me.campobusca)
        Me.Panel1.Controls.Add(Me.labelbusca)
        Me.Panel1.Controls.Add(Me.botaobuscanome)
        Me.Panel1.Controls.Add(Me.campobuscanome)
        Me.Panel1.Controls.Add(Me.labelbuscanome)
        Me.Panel1.Controls.Add(Me.ckagruparpro)
        Me.Panel1.Controls.Add(Me.ckagrupar)
        Me.Panel1.Controls.Add(Me.brorcamento)
        Me.Panel1.Controls.Add(Me.btagenda)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.labelok)
        Me.Panel1.Controls.Add(Me.picok)
        Me.Panel1.Controls.Add(Me.proximidadenao)
        Me.Panel1.Controls.Add(Me.proximidadesim)
        Me.Panel1.Controls.Add(Me.picvoznot)
        Me.Panel1.Controls.Add(Me.picvozsim)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.timeLabel)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.desligado)
        Me.Panel1.Controls.Add(Me.ligado)
        Me.Panel1.Controls.Add(Me.picoff)
        Me.Panel1.Controls.Add(Me.picon)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.btfecha)
        Me.Panel1.Controls.Add(Me.btdetalhes)
        Me.Panel1.Controls.Add(Me.lblnome)
        Me.Panel1.Controls.Add(Me.nomes)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtcategoria)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.verificadata)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 160)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Text = "DATA DA AGENDA"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 20)
        Me.Label1.TabIndex = 0
        '
        'verificadata
        '
        Me.verificadata.Location = New System.Drawing.Point(10, 30)
        Me.verificadata.Name = "verificadata"
        Me.verificadata.Size = New System.Drawing.Size(230, 22)
        Me.verificadata.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Text = "CATEGORIA"
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(250, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 20)
        Me.Label2.TabIndex = 2
        '
        'txtcategoria
        '
        Me.txtcategoria.Location = New System.Drawing.Point(250, 30)
        Me.txtcategoria.Name = "txtcategoria"
        Me.txtcategoria.Size = New System.Drawing.Size(170, 21)
        Me.txtcategoria.TabIndex = 3
        Me.txtcategoria.Text = "Todos"
        '
        'Label3
        '
        Me.Label3.Text = "PROFISSIONAL"
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(430, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 20)
        Me.Label3.TabIndex = 4
        '
        'nomes
        '
        Me.nomes.Location = New System.Drawing.Point(430, 30)
        Me.nomes.Name = "nomes"
        Me.nomes.Size = New System.Drawing.Size(190, 21)
        Me.nomes.TabIndex = 5
        Me.nomes.Text = "Todos"
        '
        'lblnome
        '
        Me.lblnome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnome.Location = New System.Drawing.Point(630, 8)
        Me.lblnome.Name = "lblnome"
        Me.lblnome.Size = New System.Drawing.Size(150, 20)
        Me.lblnome.TabIndex = 6
        '
        'btdetalhes
        '
        Me.btdetalhes.Text = "HORÁRIOS LIVRES"
        Me.btdetalhes.Location = New System.Drawing.Point(630, 28)
        Me.btdetalhes.Name = "btdetalhes"
        Me.btdetalhes.Size = New System.Drawing.Size(150, 26)
        Me.btdetalhes.TabIndex = 7
        Me.btdetalhes.UseVisualStyleBackColor = True
        '
        'btfecha
        '
        Me.btfecha.Text = "FECHAR HORÁRIOS"
        Me.btfecha.Location = New System.Drawing.Point(630, 28)
        Me.btfecha.Name = "btfecha"
        Me.btfecha.Size = New System.Drawing.Size(150, 26)
        Me.btfecha.TabIndex = 8
        Me.btfecha.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Text = "ATUALIZAÇÃO"
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(790, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 18)
        Me.Label4.TabIndex = 9
        '
        'picon
        '
        Me.picon.Image = Global.salao.My.Resources.Resources.refreshon
        Me.picon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picon.Location = New System.Drawing.Point(790, 28)
        Me.picon.Name = "picon"
        Me.picon.Size = New System.Drawing.Size(32, 32)
        Me.picon.TabIndex = 10
        Me.picon.TabStop = False
        '
        'picoff
        '
        Me.picoff.Image = Global.salao.My.Resources.Resources.refreshoff
        Me.picoff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picoff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picoff.Location = New System.Drawing.Point(790, 28)
        Me.picoff.Name = "picoff"
        Me.picoff.Size = New System.Drawing.Size(32, 32)
        Me.picoff.TabIndex = 11
        Me.picoff.TabStop = False
        '
        'ligado
        '
        Me.ligado.Text = "LIGADA"
        Me.ligado.Location = New System.Drawing.Point(826, 36)
        Me.ligado.Name = "ligado"
        Me.ligado.Size = New System.Drawing.Size(80, 16)
        Me.ligado.TabIndex = 12
        '
        'desligado
        '
        Me.desligado.Text = "DESLIGADA"
        Me.desligado.Location = New System.Drawing.Point(826, 36)
        Me.desligado.Name = "desligado"
        Me.desligado.Size = New System.Drawing.Size(80, 16)
        Me.desligado.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.Text = "PRÓXIMA EM"
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(910, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 18)
        Me.Label11.TabIndex = 14
        '
        'timeLabel
        '
        Me.timeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeLabel.Location = New System.Drawing.Point(910, 30)
        Me.timeLabel.Name = "timeLabel"
        Me.timeLabel.Size = New System.Drawing.Size(110, 24)
        Me.timeLabel.TabIndex = 15
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.salao.My.Resources.Resources.refreshiconagenda_fw
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(1025, 26)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'Label12
        '
        Me.Label12.Text = "VOZ / PROXIMIDADE"
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(1065, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 18)
        Me.Label12.TabIndex = 17
        '
        'picvozsim
        '
        Me.picvozsim.Image = Global.salao.My.Resources.Resources.avisovoz_fw
        Me.picvozsim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picvozsim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picvozsim.Location = New System.Drawing.Point(1065, 26)
        Me.picvozsim.Name = "picvozsim"
        Me.picvozsim.Size = New System.Drawing.Size(40, 32)
        Me.picvozsim.TabIndex = 18
        Me.picvozsim.TabStop = False
        '
        'picvoznot
        '
        Me.picvoznot.Image = Global.salao.My.Resources.Resources.avisovoznot_fw
        Me.picvoznot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picvoznot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picvoznot.Location = New System.Drawing.Point(1065, 26)
        Me.picvoznot.Name = "picvoznot"
        Me.picvoznot.Size = New System.Drawing.Size(40, 32)
        Me.picvoznot.TabIndex = 19
        Me.picvoznot.TabStop = False
        '
        'proximidadesim
        '
        Me.proximidadesim.Image = Global.salao.My.Resources.Resources.proximidade_fw
        Me.proximidadesim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.proximidadesim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.proximidadesim.Location = New System.Drawing.Point(1115, 26)
        Me.proximidadesim.Name = "proximidadesim"
        Me.proximidadesim.Size = New System.Drawing.Size(40, 32)
        Me.proximidadesim.TabIndex = 20
        Me.proximidadesim.TabStop = False
        '
        'proximidadenao
        '
        Me.proximidadenao.Image = Global.salao.My.Resources.Resources.offproximidade_fw
        Me.proximidadenao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.proximidadenao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.proximidadenao.Location = New System.Drawing.Point(1115, 26)
        Me.proximidadenao.Name = "proximidadenao"
        Me.proximidadenao.Size = New System.Drawing.Size(40, 32)
        Me.proximidadenao.TabIndex = 21
        Me.proximidadenao.TabStop = False
        '
        'picok
        '
        Me.picok.Image = Global.salao.My.Resources.Resources.okicon
        Me.picok.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picok.Location = New System.Drawing.Point(1165, 26)
        Me.picok.Name = "picok"
        Me.picok.Size = New System.Drawing.Size(32, 32)
        Me.picok.TabIndex = 22
        Me.picok.TabStop = False
        '
        'labelok
        '
        Me.labelok.Text = "GRAVADO"
        Me.labelok.Location = New System.Drawing.Point(1200, 34)
        Me.labelok.Name = "labelok"
        Me.labelok.Size = New System.Drawing.Size(75, 16)
        Me.labelok.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Text = "NOVA MARCAÇÃO"
        Me.Button1.Location = New System.Drawing.Point(10, 66)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 30)
        Me.Button1.TabIndex = 24
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Text = "AGENDA SEMANAL"
        Me.Button2.Location = New System.Drawing.Point(135, 66)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 30)
        Me.Button2.TabIndex = 25
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Text = "STATUS PROFISSIONAL"
        Me.Button3.Location = New System.Drawing.Point(260, 66)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(140, 30)
        Me.Button3.TabIndex = 26
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Text = "CONSULTA OS"
        Me.Button4.Location = New System.Drawing.Point(405, 66)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 30)
        Me.Button4.TabIndex = 27
        Me.Button4.UseVisualStyleBackColor = True
        '
        'btagenda
        '
        Me.btagenda.Text = "AGENDA"
        Me.btagenda.Location = New System.Drawing.Point(520, 66)
        Me.btagenda.Name = "btagenda"
        Me.btagenda.Size = New System.Drawing.Size(90, 30)
        Me.btagenda.TabIndex = 28
        Me.btagenda.UseVisualStyleBackColor = True
        '
        'brorcamento
        '
        Me.brorcamento.Text = "ORÇAMENTOS"
        Me.brorcamento.Location = New System.Drawing.Point(615, 66)
        Me.brorcamento.Name = "brorcamento"
        Me.brorcamento.Size = New System.Drawing.Size(110, 30)
        Me.brorcamento.TabIndex = 29
        Me.brorcamento.UseVisualStyleBackColor = True
        '
        'ckagrupar
        '
        Me.ckagrupar.Text = "AGRUPAR POR OS"
        Me.ckagrupar.Location = New System.Drawing.Point(735, 64)
        Me.ckagrupar.Name = "ckagrupar"
        Me.ckagrupar.Size = New System.Drawing.Size(190, 20)
        Me.ckagrupar.TabIndex = 30
        Me.ckagrupar.UseVisualStyleBackColor = True
        '
        'ckagruparpro
        '
        Me.ckagruparpro.Text = "ORDENAR POR PROFISSIONAL"
        Me.ckagruparpro.Location = New System.Drawing.Point(735, 84)
        Me.ckagruparpro.Name = "ckagruparpro"
        Me.ckagruparpro.Size = New System.Drawing.Size(190, 20)
        Me.ckagruparpro.TabIndex = 31
        Me.ckagruparpro.UseVisualStyleBackColor = True
        '
        'labelbuscanome
        '
        Me.labelbuscanome.Text = "BUSCAR POR OS OU CLIENTE"
        Me.labelbuscanome.Location = New System.Drawing.Point(930, 62)
        Me.labelbuscanome.Name = "labelbuscanome"
        Me.labelbuscanome.Size = New System.Drawing.Size(250, 16)
        Me.labelbuscanome.TabIndex = 32
        '
        'campobuscanome
        '
        Me.campobuscanome.Location = New System.Drawing.Point(930, 80)
        Me.campobuscanome.Name = "campobuscanome"
        Me.campobuscanome.Size = New System.Drawing.Size(250, 20)
        Me.campobuscanome.TabIndex = 33
        '
        'botaobuscanome
        '
        Me.botaobuscanome.Text = "BUSCAR"
        Me.botaobuscanome.Location = New System.Drawing.Point(1185, 77)
        Me.botaobuscanome.Name = "botaobuscanome"
        Me.botaobuscanome.Size = New System.Drawing.Size(85, 26)
        Me.botaobuscanome.TabIndex = 34
        Me.botaobuscanome.UseVisualStyleBackColor = True
        '
        'labelbusca
        '
        Me.labelbusca.Text = "Nº OS"
        Me.labelbusca.Location = New System.Drawing.Point(10, 112)
        Me.labelbusca.Name = "labelbusca"
        Me.labelbusca.Size = New System.Drawing.Size(110, 16)
        Me.labelbusca.TabIndex = 35
        '
        'campobusca
        '
        Me.campobusca.Location = New System.Drawing.Point(10, 130)
        Me.campobusca.Name = "campobusca"
        Me.campobusca.Size = New System.Drawing.Size(110, 20)
        Me.campobusca.TabIndex = 36
        '
        'botaobuscaw
        '
        Me.botaobuscaw.Text = "BUSCAR"
        Me.botaobuscaw.Location = New System.Drawing.Point(125, 127)
        Me.botaobuscaw.Name = "botaobuscaw"
        Me.botaobuscaw.Size = New System.Drawing.Size(70, 26)
        Me.botaobuscaw.TabIndex = 37
        Me.botaobuscaw.UseVisualStyleBackColor = True
        '
        'chequedata
        '
        Me.chequedata.Text = "PERÍODO"
        Me.chequedata.Location = New System.Drawing.Point(205, 130)
        Me.chequedata.Name = "chequedata"
        Me.chequedata.Size = New System.Drawing.Size(90, 20)
        Me.chequedata.TabIndex = 38
        Me.chequedata.UseVisualStyleBackColor = True
        '
        'datainicial
        '
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.datainicial.Location = New System.Drawing.Point(300, 130)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(110, 20)
        Me.datainicial.TabIndex = 39
        '
        'datafinal
        '
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.datafinal.Location = New System.Drawing.Point(415, 130)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(110, 20)
        Me.datafinal.TabIndex = 40
        '
        'btbuscadata
        '
        Me.btbuscadata.Text = "BUSCAR"
        Me.btbuscadata.Location = New System.Drawing.Point(530, 127)
        Me.btbuscadata.Name = "btbuscadata"
        Me.btbuscadata.Size = New System.Drawing.Size(70, 26)
        Me.btbuscadata.TabIndex = 41
        Me.btbuscadata.UseVisualStyleBackColor = True
        '
        'lbstatus
        '
        Me.lbstatus.Text = "STATUS"
        Me.lbstatus.Location = New System.Drawing.Point(610, 112)
        Me.lbstatus.Name = "lbstatus"
        Me.lbstatus.Size = New System.Drawing.Size(150, 16)
        Me.lbstatus.TabIndex = 42
        '
        'combostatus
        '
        Me.combostatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combostatus.Items.AddRange(New Object() {"Selecione", "Aguardando Seguradora", "Aguardando cliente", "Aguardando Peças", "Negociação"})
        Me.combostatus.Location = New System.Drawing.Point(610, 130)
        Me.combostatus.Name = "combostatus"
        Me.combostatus.Size = New System.Drawing.Size(150, 21)
        Me.combostatus.TabIndex = 43
        '
        'btstatus
        '
        Me.btstatus.Text = "FILTRAR"
        Me.btstatus.Location = New System.Drawing.Point(765, 127)
        Me.btstatus.Name = "btstatus"
        Me.btstatus.Size = New System.Drawing.Size(70, 26)
        Me.btstatus.TabIndex = 44
        Me.btstatus.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.Text = "Aguardando Seguradora"
        Me.rb1.Location = New System.Drawing.Point(845, 112)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(165, 18)
        Me.rb1.TabIndex = 45
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.Text = "Aguardando cliente"
        Me.rb2.Location = New System.Drawing.Point(845, 132)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(165, 18)
        Me.rb2.TabIndex = 46
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.Text = "Aguardando Peças"
        Me.rb3.Location = New System.Drawing.Point(1015, 112)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(150, 18)
        Me.rb3.TabIndex = 47
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.Text = "Negociação"
        Me.rb4.Location = New System.Drawing.Point(1015, 132)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(150, 18)
        Me.rb4.TabIndex = 48
        Me.rb4.UseVisualStyleBackColor = True
        '
        'btgravar
        '
        Me.btgravar.Text = "GRAVAR STATUS"
        Me.btgravar.Location = New System.Drawing.Point(1170, 120)
        Me.btgravar.Name = "btgravar"
        Me.btgravar.Size = New System.Drawing.Size(100, 30)
        Me.btgravar.TabIndex = 49
        Me.btgravar.UseVisualStyleBackColor = True
        '
        'lbbairro
        '
        Me.lbbairro.Text = "BAIRRO"
        Me.lbbairro.Visible = False
        Me.lbbairro.Location = New System.Drawing.Point(845, 112)
        Me.lbbairro.Name = "lbbairro"
        Me.lbbairro.Size = New System.Drawing.Size(60, 16)
        Me.lbbairro.TabIndex = 50
        '
        'combobairro
        '
        Me.combobairro.Visible = False
        Me.combobairro.Location = New System.Drawing.Point(905, 110)
        Me.combobairro.Name = "combobairro"
        Me.combobairro.Size = New System.Drawing.Size(120, 21)
        Me.combobairro.TabIndex = 51
        '
        'labelcidade
        '
        Me.labelcidade.Text = "CIDADE"
        Me.labelcidade.Visible = False
        Me.labelcidade.Location = New System.Drawing.Point(1030, 112)
        Me.labelcidade.Name = "labelcidade"
        Me.labelcidade.Size = New System.Drawing.Size(60, 16)
        Me.labelcidade.TabIndex = 52
        '
        'combocidade
        '
        Me.combocidade.Visible = False
        Me.combocidade.Location = New System.Drawing.Point(1090, 110)
        Me.combocidade.Name = "combocidade"
        Me.combocidade.Size = New System.Drawing.Size(120, 21)
        Me.combocidade.TabIndex = 53
        '
        'cboperadora
        '
        Me.cboperadora.Visible = False
        Me.cboperadora.Location = New System.Drawing.Point(845, 132)
        Me.cboperadora.Name = "cboperadora"
        Me.cboperadora.Size = New System.Drawing.Size(120, 21)
        Me.cboperadora.TabIndex = 54
        '
        'txtLat
        '
        Me.txtLat.Visible = False
        Me.txtLat.Location = New System.Drawing.Point(1210, 132)
        Me.txtLat.Name = "txtLat"
        Me.txtLat.Size = New System.Drawing.Size(30, 20)
        Me.txtLat.TabIndex = 55
        '
        'txtLong
        '
        Me.txtLong.Visible = False
        Me.txtLong.Location = New System.Drawing.Point(1240, 132)
        Me.txtLong.Name = "txtLong"
        Me.txtLong.Size = New System.Drawing.Size(30, 20)
        Me.txtLong.TabIndex = 56
        '
        'staLblStatus
        '
        Me.staLblStatus.Visible = False
        Me.staLblStatus.Location = New System.Drawing.Point(1210, 110)
        Me.staLblStatus.Name = "staLblStatus"
        Me.staLblStatus.Size = New System.Drawing.Size(60, 20)
        Me.staLblStatus.TabIndex = 57
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.labelos)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(440, 250)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 170)
        Me.Panel2.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Text = "AVISO"
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(330, 20)
        Me.Label10.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.salao.My.Resources.Resources.iconclose
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(360, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.Text = "ESTA ORDEM DE SERVIÇO NÃO TEM ITENS EM ABERTO"
        Me.Label5.Location = New System.Drawing.Point(10, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(380, 40)
        Me.Label5.TabIndex = 2
        '
        'labelos
        '
        Me.labelos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelos.Location = New System.Drawing.Point(10, 88)
        Me.labelos.Name = "labelos"
        Me.labelos.Size = New System.Drawing.Size(380, 24)
        Me.labelos.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Text = "OK"
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Location = New System.Drawing.Point(150, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 30)
        Me.Label6.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbdis)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lbprev)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(440, 250)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(400, 150)
        Me.Panel3.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Text = "PROFISSIONAL ATÉ O CLIENTE"
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(330, 20)
        Me.Label9.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.salao.My.Resources.Resources.iconclose
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(360, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.Text = "PREVISÃO:"
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.TabIndex = 2
        '
        'lbprev
        '
        Me.lbprev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbprev.Location = New System.Drawing.Point(125, 60)
        Me.lbprev.Name = "lbprev"
        Me.lbprev.Size = New System.Drawing.Size(260, 20)
        Me.lbprev.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.Text = "DISTÂNCIA:"
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.TabIndex = 4
        '
        'lbdis
        '
        Me.lbdis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdis.Location = New System.Drawing.Point(125, 95)
        Me.lbdis.Name = "lbdis"
        Me.lbdis.Size = New System.Drawing.Size(260, 20)
        Me.lbdis.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button9)
        Me.Panel4.Controls.Add(Me.Button8)
        Me.Panel4.Controls.Add(Me.pnsenha)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.pnos)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(440, 250)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(380, 180)
        Me.Panel4.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Text = "SENHA PARA DAR BAIXA NA OS"
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(360, 20)
        Me.Label13.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.Text = "OS:"
        Me.Label14.Location = New System.Drawing.Point(10, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 20)
        Me.Label14.TabIndex = 1
        '
        'pnos
        '
        Me.pnos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnos.Location = New System.Drawing.Point(95, 50)
        Me.pnos.Name = "pnos"
        Me.pnos.Size = New System.Drawing.Size(270, 20)
        Me.pnos.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.Text = "SENHA:"
        Me.Label15.Location = New System.Drawing.Point(10, 85)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 20)
        Me.Label15.TabIndex = 3
        '
        'pnsenha
        '
        Me.pnsenha.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnsenha.Location = New System.Drawing.Point(95, 85)
        Me.pnsenha.Name = "pnsenha"
        Me.pnsenha.Size = New System.Drawing.Size(270, 20)
        Me.pnsenha.TabIndex = 4
        '
        'Button8
        '
        Me.Button8.Text = "CONFIRMAR"
        Me.Button8.Location = New System.Drawing.Point(60, 130)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(120, 30)
        Me.Button8.TabIndex = 5
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Text = "FECHAR"
        Me.Button9.Location = New System.Drawing.Point(200, 130)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(120, 30)
        Me.Button9.TabIndex = 6
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Button14)
        Me.Panel5.Controls.Add(Me.TextBox2)
        Me.Panel5.Controls.Add(Me.dthistorico)
        Me.Panel5.Controls.Add(Me.campotexto)
        Me.Panel5.Controls.Add(Me.Button15)
        Me.Panel5.Controls.Add(Me.txtidagenda)
        Me.Panel5.Controls.Add(Me.txtnumbarra)
        Me.Panel5.Controls.Add(Me.txtnumos)
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(300, 180)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(640, 400)
        Me.Panel5.TabIndex = 4
        '
        'txtnumos
        '
        Me.txtnumos.ReadOnly = True
        Me.txtnumos.Location = New System.Drawing.Point(10, 10)
        Me.txtnumos.Name = "txtnumos"
        Me.txtnumos.Size = New System.Drawing.Size(120, 20)
        Me.txtnumos.TabIndex = 0
        '
        'txtnumbarra
        '
        Me.txtnumbarra.ReadOnly = True
        Me.txtnumbarra.Location = New System.Drawing.Point(135, 10)
        Me.txtnumbarra.Name = "txtnumbarra"
        Me.txtnumbarra.Size = New System.Drawing.Size(80, 20)
        Me.txtnumbarra.TabIndex = 1
        '
        'txtidagenda
        '
        Me.txtidagenda.ReadOnly = True
        Me.txtidagenda.Location = New System.Drawing.Point(220, 10)
        Me.txtidagenda.Name = "txtidagenda"
        Me.txtidagenda.Size = New System.Drawing.Size(80, 20)
        Me.txtidagenda.TabIndex = 2
        '
        'Button15
        '
        Me.Button15.Text = "FECHAR"
        Me.Button15.Location = New System.Drawing.Point(540, 7)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(90, 26)
        Me.Button15.TabIndex = 3
        Me.Button15.UseVisualStyleBackColor = True
        '
        'campotexto
        '
        Me.campotexto.Multiline = True
        Me.campotexto.ReadOnly = True
        Me.campotexto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.campotexto.Visible = False
        Me.campotexto.Location = New System.Drawing.Point(10, 40)
        Me.campotexto.Name = "campotexto"
        Me.campotexto.Size = New System.Drawing.Size(620, 230)
        Me.campotexto.TabIndex = 4
        '
        'dthistorico
        '
        Me.dthistorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dthistorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data, Me.observacao, Me.usuarios, Me.corpersonalizada, Me.idhitorico})
        Me.dthistorico.Location = New System.Drawing.Point(10, 40)
        Me.dthistorico.Name = "dthistorico"
        Me.dthistorico.Size = New System.Drawing.Size(620, 230)
        Me.dthistorico.TabIndex = 5
        '
        'data
        '
        Me.data.HeaderText = "DATA"
        Me.data.Name = "data"
        Me.data.Width = 120
        '
        'observacao
        '
        Me.observacao.HeaderText = "OBSERVAÇÃO"
        Me.observacao.Name = "observacao"
        Me.observacao.Width = 330
        '
        'usuarios
        '
        Me.usuarios.HeaderText = "USUÁRIO"
        Me.usuarios.Name = "usuarios"
        Me.usuarios.Width = 140
        '
        'corpersonalizada
        '
        Me.corpersonalizada.HeaderText = "corpersonalizada"
        Me.corpersonalizada.Name = "corpersonalizada"
        Me.corpersonalizada.Width = 100
        Me.corpersonalizada.Visible = False
        '
        'idhitorico
        '
        Me.idhitorico.HeaderText = "idhistorico"
        Me.idhitorico.Name = "idhitorico"
        Me.idhitorico.Width = 100
        Me.idhitorico.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Multiline = True
        Me.TextBox2.Location = New System.Drawing.Point(10, 280)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(510, 110)
        Me.TextBox2.TabIndex = 6
        '
        'Button14
        '
        Me.Button14.Text = "GRAVAR"
        Me.Button14.Location = New System.Drawing.Point(530, 280)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 30)
        Me.Button14.TabIndex = 7
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button11)
        Me.Panel6.Controls.Add(Me.TextBox7)
        Me.Panel6.Controls.Add(Me.WebBrowser2)
        Me.Panel6.Controls.Add(Me.TextBox9)
        Me.Panel6.Controls.Add(Me.TextBox8)
        Me.Panel6.Controls.Add(Me.TextBox6)
        Me.Panel6.Controls.Add(Me.TextBox4)
        Me.Panel6.Controls.Add(Me.TextBox3)
        Me.Panel6.Controls.Add(Me.TextBox1)
        Me.Panel6.Controls.Add(Me.idagendachat)
        Me.Panel6.Controls.Add(Me.txtos)
        Me.Panel6.Controls.Add(Me.txtprofissional)
        Me.Panel6.Controls.Add(Me.txtoperador)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Controls.Add(Me.Button5)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Visible = False
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(760, 180)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(480, 440)
        Me.Panel6.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Text = "CHAT DO ATENDIMENTO"
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(300, 18)
        Me.Label19.TabIndex = 0
        '
        'Button5
        '
        Me.Button5.Text = "FECHAR"
        Me.Button5.Location = New System.Drawing.Point(390, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 26)
        Me.Button5.TabIndex = 1
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Text = "OPERADOR / PROFISSIONAL / OS"
        Me.Label20.Location = New System.Drawing.Point(10, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(460, 16)
        Me.Label20.TabIndex = 2
        '
        'txtoperador
        '
        Me.txtoperador.ReadOnly = True
        Me.txtoperador.Location = New System.Drawing.Point(10, 55)
        Me.txtoperador.Name = "txtoperador"
        Me.txtoperador.Size = New System.Drawing.Size(150, 20)
        Me.txtoperador.TabIndex = 3
        '
        'txtprofissional
        '
        Me.txtprofissional.ReadOnly = True
        Me.txtprofissional.Location = New System.Drawing.Point(165, 55)
        Me.txtprofissional.Name = "txtprofissional"
        Me.txtprofissional.Size = New System.Drawing.Size(150, 20)
        Me.txtprofissional.TabIndex = 4
        '
        'txtos
        '
        Me.txtos.ReadOnly = True
        Me.txtos.Location = New System.Drawing.Point(320, 55)
        Me.txtos.Name = "txtos"
        Me.txtos.Size = New System.Drawing.Size(150, 20)
        Me.txtos.TabIndex = 5
        '
        'idagendachat
        '
        Me.idagendachat.Visible = False
        Me.idagendachat.Location = New System.Drawing.Point(320, 32)
        Me.idagendachat.Name = "idagendachat"
        Me.idagendachat.Size = New System.Drawing.Size(60, 20)
        Me.idagendachat.TabIndex = 6
        '
        'TextBox1
        '
        Me.TextBox1.Visible = False
        Me.TextBox1.Location = New System.Drawing.Point(10, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(55, 20)
        Me.TextBox1.TabIndex = 7
        '
        'TextBox3
        '
        Me.TextBox3.Visible = False
        Me.TextBox3.Location = New System.Drawing.Point(70, 32)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(55, 20)
        Me.TextBox3.TabIndex = 8
        '
        'TextBox4
        '
        Me.TextBox4.Visible = False
        Me.TextBox4.Location = New System.Drawing.Point(130, 32)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(55, 20)
        Me.TextBox4.TabIndex = 9
        '
        'TextBox6
        '
        Me.TextBox6.Visible = False
        Me.TextBox6.Location = New System.Drawing.Point(190, 32)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(55, 20)
        Me.TextBox6.TabIndex = 10
        '
        'TextBox8
        '
        Me.TextBox8.Visible = False
        Me.TextBox8.Location = New System.Drawing.Point(250, 32)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(55, 20)
        Me.TextBox8.TabIndex = 11
        '
        'TextBox9
        '
        Me.TextBox9.Visible = False
        Me.TextBox9.Location = New System.Drawing.Point(310, 32)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(55, 20)
        Me.TextBox9.TabIndex = 12
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(10, 85)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(460, 280)
        Me.WebBrowser2.TabIndex = 13
        '
        'TextBox7
        '
        Me.TextBox7.Multiline = True
        Me.TextBox7.Location = New System.Drawing.Point(10, 375)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(370, 55)
        Me.TextBox7.TabIndex = 14
        '
        'Button11
        '
        Me.Button11.Text = "ENVIAR"
        Me.Button11.Location = New System.Drawing.Point(385, 375)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(85, 55)
        Me.Button11.TabIndex = 15
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button12)
        Me.Panel7.Controls.Add(Me.txtalarme)
        Me.Panel7.Controls.Add(Me.rbalarme2)
        Me.Panel7.Controls.Add(Me.rbalarme1)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(440, 250)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(380, 190)
        Me.Panel7.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.Text = "CLIENTE PRESENTE"
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(360, 20)
        Me.Label21.TabIndex = 0
        '
        'rbalarme1
        '
        Me.rbalarme1.Text = "CONFIRMAR SEM OBSERVAÇÃO"
        Me.rbalarme1.Checked = True
        Me.rbalarme1.Location = New System.Drawing.Point(10, 40)
        Me.rbalarme1.Name = "rbalarme1"
        Me.rbalarme1.Size = New System.Drawing.Size(300, 20)
        Me.rbalarme1.TabIndex = 1
        Me.rbalarme1.UseVisualStyleBackColor = True
        '
        'rbalarme2
        '
        Me.rbalarme2.Text = "CONFIRMAR COM OBSERVAÇÃO"
        Me.rbalarme2.Location = New System.Drawing.Point(10, 62)
        Me.rbalarme2.Name = "rbalarme2"
        Me.rbalarme2.Size = New System.Drawing.Size(300, 20)
        Me.rbalarme2.TabIndex = 2
        Me.rbalarme2.UseVisualStyleBackColor = True
        '
        'txtalarme
        '
        Me.txtalarme.Multiline = True
        Me.txtalarme.Enabled = False
        Me.txtalarme.Location = New System.Drawing.Point(10, 88)
        Me.txtalarme.Name = "txtalarme"
        Me.txtalarme.Size = New System.Drawing.Size(360, 50)
        Me.txtalarme.TabIndex = 3
        '
        'Button12
        '
        Me.Button12.Text = "CONFIRMAR"
        Me.Button12.Location = New System.Drawing.Point(130, 148)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(120, 30)
        Me.Button12.TabIndex = 4
        Me.Button12.UseVisualStyleBackColor = True
        '
        'panelpersonalizado
        '
        Me.panelpersonalizado.Controls.Add(Me.Button6)
        Me.panelpersonalizado.Controls.Add(Me.Button7)
        Me.panelpersonalizado.Controls.Add(Me.txtpersonalizado)
        Me.panelpersonalizado.BackColor = System.Drawing.Color.White
        Me.panelpersonalizado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelpersonalizado.Location = New System.Drawing.Point(400, 220)
        Me.panelpersonalizado.Name = "panelpersonalizado"
        Me.panelpersonalizado.Size = New System.Drawing.Size(420, 200)
        Me.panelpersonalizado.TabIndex = 7
        '
        'txtpersonalizado
        '
        Me.txtpersonalizado.Multiline = True
        Me.txtpersonalizado.Location = New System.Drawing.Point(10, 10)
        Me.txtpersonalizado.Name = "txtpersonalizado"
        Me.txtpersonalizado.Size = New System.Drawing.Size(400, 140)
        Me.txtpersonalizado.TabIndex = 0
        '
        'Button7
        '
        Me.Button7.Text = "SALVAR"
        Me.Button7.Location = New System.Drawing.Point(200, 160)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 30)
        Me.Button7.TabIndex = 1
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Text = "FECHAR"
        Me.Button6.Location = New System.Drawing.Point(310, 160)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 30)
        Me.Button6.TabIndex = 2
        Me.Button6.UseVisualStyleBackColor = True
        '
        'panelnavigate
        '
        Me.panelnavigate.Controls.Add(Me.WebBrowser1)
        Me.panelnavigate.Controls.Add(Me.Button10)
        Me.panelnavigate.Controls.Add(Me.TextBox5)
        Me.panelnavigate.Controls.Add(Me.Label18)
        Me.panelnavigate.Controls.Add(Me.labelosnavigate)
        Me.panelnavigate.Controls.Add(Me.Label17)
        Me.panelnavigate.Controls.Add(Me.labelpro)
        Me.panelnavigate.Controls.Add(Me.Label16)
        Me.panelnavigate.Visible = False
        Me.panelnavigate.BackColor = System.Drawing.Color.White
        Me.panelnavigate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelnavigate.Location = New System.Drawing.Point(300, 150)
        Me.panelnavigate.Name = "panelnavigate"
        Me.panelnavigate.Size = New System.Drawing.Size(660, 420)
        Me.panelnavigate.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.Text = "PROFISSIONAL:"
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 18)
        Me.Label16.TabIndex = 0
        '
        'labelpro
        '
        Me.labelpro.Location = New System.Drawing.Point(110, 10)
        Me.labelpro.Name = "labelpro"
        Me.labelpro.Size = New System.Drawing.Size(250, 18)
        Me.labelpro.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Text = "OS:"
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(370, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 18)
        Me.Label17.TabIndex = 2
        '
        'labelosnavigate
        '
        Me.labelosnavigate.Location = New System.Drawing.Point(410, 10)
        Me.labelosnavigate.Name = "labelosnavigate"
        Me.labelosnavigate.Size = New System.Drawing.Size(200, 18)
        Me.labelosnavigate.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Text = "X"
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label18.Location = New System.Drawing.Point(630, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 24)
        Me.Label18.TabIndex = 4
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(10, 35)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(540, 20)
        Me.TextBox5.TabIndex = 5
        '
        'Button10
        '
        Me.Button10.Text = "IR"
        Me.Button10.Location = New System.Drawing.Point(555, 32)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(95, 26)
        Me.Button10.TabIndex = 6
        Me.Button10.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(10, 65)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(640, 345)
        Me.WebBrowser1.TabIndex = 7
        '
        'gradelivre
        '
        Me.gradelivre.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradelivre.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.hora})
        Me.gradelivre.Dock = System.Windows.Forms.DockStyle.Right
        Me.gradelivre.ReadOnly = True
        Me.gradelivre.AllowUserToAddRows = False
        Me.gradelivre.AllowUserToDeleteRows = False
        Me.gradelivre.RowHeadersVisible = False
        Me.gradelivre.BackgroundColor = System.Drawing.Color.White
        Me.gradelivre.Name = "gradelivre"
        Me.gradelivre.Size = New System.Drawing.Size(150, 560)
        Me.gradelivre.TabIndex = 9
        '
        'hora
        '
        Me.hora.HeaderText = "HORÁRIOS LIVRES"
        Me.hora.Name = "hora"
        Me.hora.Width = 130
        '
        'gradeorcamento
        '
        Me.gradeorcamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradeorcamento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gradeorcamento.AllowUserToAddRows = False
        Me.gradeorcamento.AllowUserToDeleteRows = False
        Me.gradeorcamento.RowHeadersVisible = False
        Me.gradeorcamento.BackgroundColor = System.Drawing.Color.White
        Me.gradeorcamento.Name = "gradeorcamento"
        Me.gradeorcamento.Size = New System.Drawing.Size(1130, 560)
        Me.gradeorcamento.TabIndex = 10
        '
        'gradealemao
        '
        Me.gradealemao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradealemao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gradealemao.ReadOnly = True
        Me.gradealemao.AllowUserToAddRows = False
        Me.gradealemao.AllowUserToDeleteRows = False
        Me.gradealemao.RowHeadersVisible = False
        Me.gradealemao.BackgroundColor = System.Drawing.Color.White
        Me.gradealemao.Name = "gradealemao"
        Me.gradealemao.Size = New System.Drawing.Size(1130, 560)
        Me.gradealemao.TabIndex = 11
        '
        'agenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.panelpersonalizado)
        Me.Controls.Add(Me.panelnavigate)
        Me.Controls.Add(Me.gradealemao)
        Me.Controls.Add(Me.gradeorcamento)
        Me.Controls.Add(Me.gradelivre)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "agenda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AGENDA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picvozsim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picvoznot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.proximidadesim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.proximidadenao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dthistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradelivre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradeorcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradealemao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.panelpersonalizado.ResumeLayout(False)
        Me.panelpersonalizado.PerformLayout()
        Me.panelnavigate.ResumeLayout(False)
        Me.panelnavigate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer1 As Timer
    Friend WithEvents Cachedrelproduto1 As Cachedrelproduto
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Timer3 As Timer
    Friend WithEvents gradealemao As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents labelos As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lbdis As Label
    Friend WithEvents lbprev As Label
    Friend WithEvents gradelivre As DataGridView
    Friend WithEvents hora As DataGridViewTextBoxColumn
    Friend WithEvents picvoznot As PictureBox
    Friend WithEvents picoff As PictureBox
    Friend WithEvents picon As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents nomes As ComboBox
    Friend WithEvents lblnome As Label
    Friend WithEvents verificadata As DateTimePicker
    Friend WithEvents txtcategoria As ComboBox
    Friend WithEvents ligado As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents desligado As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btfecha As Button
    Friend WithEvents btdetalhes As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Private WithEvents txtLat As TextBox
    Private WithEvents txtLong As TextBox
    Friend WithEvents labelok As Label
    Friend WithEvents picok As PictureBox
    Friend WithEvents picvozsim As PictureBox
    Friend WithEvents Button3 As Button
    Friend WithEvents proximidadesim As PictureBox
    Friend WithEvents proximidadenao As PictureBox
    Friend WithEvents brorcamento As Button
    Friend WithEvents btagenda As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents gradeorcamento As DataGridView
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents botaobuscaw As Button
    Private WithEvents campobusca As TextBox
    Friend WithEvents labelbusca As Label
    Friend WithEvents chequedata As CheckBox
    Friend WithEvents labelbuscanome As Label
    Friend WithEvents botaobuscanome As Button
    Private WithEvents campobuscanome As TextBox
    Friend WithEvents datafinal As DateTimePicker
    Friend WithEvents datainicial As DateTimePicker
End Class
