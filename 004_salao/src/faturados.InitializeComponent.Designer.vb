Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(faturados))
        Me.gradeos = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.fin3 = New System.Windows.Forms.DateTimePicker()
        Me.ini3 = New System.Windows.Forms.DateTimePicker()
        Me.nunnf = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.nunlote = New System.Windows.Forms.TextBox()
        Me.combocentro = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.r1 = New System.Windows.Forms.RadioButton()
        Me.r2 = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.final = New System.Windows.Forms.DateTimePicker()
        Me.start = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rf1 = New System.Windows.Forms.RadioButton()
        Me.rf2 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.r4 = New System.Windows.Forms.RadioButton()
        Me.r3 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ini4 = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.fin4 = New System.Windows.Forms.DateTimePicker()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.qtd = New System.Windows.Forms.Label()
        Me.txtvalor = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.calenda10 = New System.Windows.Forms.MonthCalendar()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.clifat = New System.Windows.Forms.Label()
        Me.gradegeral = New System.Windows.Forms.DataGridView()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.labeldesp = New System.Windows.Forms.Label()
        Me.labelacumulado = New System.Windows.Forms.Label()
        Me.labelcaixa = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btacao = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.panelpersonalizado = New System.Windows.Forms.Panel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.txtpersonalizado = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btexixstente = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbclientes = New System.Windows.Forms.ComboBox()
        Me.l06 = New System.Windows.Forms.Label()
        Me.btcancelar = New System.Windows.Forms.PictureBox()
        Me.btfaturar = New System.Windows.Forms.PictureBox()
        Me.datafim = New System.Windows.Forms.DateTimePicker()
        Me.datain = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.txtlote = New System.Windows.Forms.TextBox()
        Me.txtnota = New System.Windows.Forms.TextBox()
        Me.l4 = New System.Windows.Forms.Label()
        Me.l5 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.l1 = New System.Windows.Forms.Label()
        Me.l2 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.txtdescontolote = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.labelcomi = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.cboperadoras = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        CType(Me.gradeos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.gradegeral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelpersonalizado.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.btexixstente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btcancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btfaturar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        Me.gradeos.AllowUserToAddRows = False
        Me.gradeos.AllowUserToDeleteRows = False
        Me.gradeos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gradeos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradeos.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.gradeos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gradeos.DefaultCellStyle = DataGridViewCellStyle1
        Me.gradeos.Location = New System.Drawing.Point(7, 206)
        Me.gradeos.Name = "gradeos"
        Me.gradeos.ShowCellErrors = False
        Me.gradeos.ShowCellToolTips = False
        Me.gradeos.ShowEditingIcon = False
        Me.gradeos.ShowRowErrors = False
        Me.gradeos.Size = New System.Drawing.Size(1211, 313)
        Me.gradeos.TabIndex = 7
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(220, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(170, 26)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "PESQUISAR"
        Me.Button1.UseVisualStyleBackColor = False
        Me.datafinal.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafinal.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafinal.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafinal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(131, 26)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(85, 21)
        Me.datafinal.TabIndex = 22
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(30, 26)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(85, 21)
        Me.datainicial.TabIndex = 21
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(220, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(170, 26)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "PESQUISAR"
        Me.Button2.UseVisualStyleBackColor = False
        Me.fin3.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fin3.CalendarForeColor = System.Drawing.Color.Indigo
        Me.fin3.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.fin3.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.fin3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fin3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.fin3.Location = New System.Drawing.Point(129, 79)
        Me.fin3.Name = "fin3"
        Me.fin3.Size = New System.Drawing.Size(85, 21)
        Me.fin3.TabIndex = 25
        Me.ini3.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini3.CalendarForeColor = System.Drawing.Color.Indigo
        Me.ini3.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.ini3.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.ini3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ini3.Location = New System.Drawing.Point(30, 79)
        Me.ini3.Name = "ini3"
        Me.ini3.Size = New System.Drawing.Size(85, 21)
        Me.ini3.TabIndex = 24
        Me.nunnf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nunnf.Location = New System.Drawing.Point(72, 37)
        Me.nunnf.Multiline = True
        Me.nunnf.Name = "nunnf"
        Me.nunnf.Size = New System.Drawing.Size(225, 27)
        Me.nunnf.TabIndex = 27
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(301, 37)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 27)
        Me.Button3.TabIndex = 28
        Me.Button3.Text = "Pesquisar"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(299, 117)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 27)
        Me.Button4.TabIndex = 31
        Me.Button4.Text = "Pesquisar"
        Me.Button4.UseVisualStyleBackColor = False
        Me.nunlote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nunlote.Location = New System.Drawing.Point(72, 117)
        Me.nunlote.Multiline = True
        Me.nunlote.Name = "nunlote"
        Me.nunlote.Size = New System.Drawing.Size(223, 27)
        Me.nunlote.TabIndex = 30
        Me.combocentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combocentro.FormattingEnabled = True
        Me.combocentro.Location = New System.Drawing.Point(159, 127)
        Me.combocentro.Name = "combocentro"
        Me.combocentro.Size = New System.Drawing.Size(231, 26)
        Me.combocentro.TabIndex = 32
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(128, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 15)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Centro de Receita:"
        Me.r1.AutoSize = True
        Me.r1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r1.Location = New System.Drawing.Point(806, -1)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(85, 16)
        Me.r1.TabIndex = 34
        Me.r1.Text = "PREVISTOS"
        Me.r1.UseVisualStyleBackColor = True
        Me.r1.Visible = False
        Me.r2.AutoSize = True
        Me.r2.Checked = True
        Me.r2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r2.Location = New System.Drawing.Point(21, 22)
        Me.r2.Name = "r2"
        Me.r2.Size = New System.Drawing.Size(91, 16)
        Me.r2.TabIndex = 35
        Me.r2.TabStop = True
        Me.r2.Text = "FATURADOS"
        Me.r2.UseVisualStyleBackColor = True
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(322, 45)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(87, 34)
        Me.Button5.TabIndex = 36
        Me.Button5.Text = "Pesquisar"
        Me.Button5.UseVisualStyleBackColor = False
        Me.final.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.final.CalendarForeColor = System.Drawing.Color.Indigo
        Me.final.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.final.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.final.Location = New System.Drawing.Point(174, 53)
        Me.final.Name = "final"
        Me.final.Size = New System.Drawing.Size(85, 21)
        Me.final.TabIndex = 38
        Me.start.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.start.CalendarForeColor = System.Drawing.Color.Indigo
        Me.start.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.start.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.start.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.start.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.start.Location = New System.Drawing.Point(58, 53)
        Me.start.Name = "start"
        Me.start.Size = New System.Drawing.Size(85, 21)
        Me.start.TabIndex = 37
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 19)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "De:"
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(149, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 19)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "a"
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(116, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 15)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "a"
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 15)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "De:"
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(115, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 15)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "a"
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 15)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "De:"
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rf1)
        Me.Panel1.Controls.Add(Me.rf2)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.start)
        Me.Panel1.Controls.Add(Me.final)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(802, 71)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 130)
        Me.Panel1.TabIndex = 45
        Me.rf1.AutoSize = True
        Me.rf1.Checked = True
        Me.rf1.Location = New System.Drawing.Point(299, 2)
        Me.rf1.Name = "rf1"
        Me.rf1.Size = New System.Drawing.Size(94, 17)
        Me.rf1.TabIndex = 42
        Me.rf1.TabStop = True
        Me.rf1.Text = "Data Previstos"
        Me.rf1.UseVisualStyleBackColor = True
        Me.rf2.AutoSize = True
        Me.rf2.Location = New System.Drawing.Point(174, 3)
        Me.rf2.Name = "rf2"
        Me.rf2.Size = New System.Drawing.Size(105, 17)
        Me.rf2.TabIndex = 41
        Me.rf2.Text = "Data Pagamento"
        Me.rf2.UseVisualStyleBackColor = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.r4)
        Me.Panel2.Controls.Add(Me.r3)
        Me.Panel2.Controls.Add(Me.r2)
        Me.Panel2.Location = New System.Drawing.Point(802, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(416, 56)
        Me.Panel2.TabIndex = 46
        Me.r4.AutoSize = True
        Me.r4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r4.Location = New System.Drawing.Point(332, 22)
        Me.r4.Name = "r4"
        Me.r4.Size = New System.Drawing.Size(71, 16)
        Me.r4.TabIndex = 37
        Me.r4.Text = "ANÁLISE"
        Me.r4.UseVisualStyleBackColor = True
        Me.r3.AutoSize = True
        Me.r3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r3.Location = New System.Drawing.Point(158, 22)
        Me.r3.Name = "r3"
        Me.r3.Size = New System.Drawing.Size(121, 16)
        Me.r3.TabIndex = 36
        Me.r3.Text = "FATURADOS REC."
        Me.r3.UseVisualStyleBackColor = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.nunnf)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.nunlote)
        Me.Panel3.Location = New System.Drawing.Point(410, 9)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(385, 192)
        Me.Panel3.TabIndex = 47
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(115, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 15)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "PESQUISAR POR LOTE"
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 15)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "N°  Lote:"
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(93, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(179, 15)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "PESQUISAR POR NOTA FISCAL"
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 15)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "N° Fiscal:"
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(95, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(196, 15)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "PESQUISAR POR DATA INCLUSÃO"
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.ini4)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.fin4)
        Me.Panel4.Controls.Add(Me.Button11)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.combocentro)
        Me.Panel4.Controls.Add(Me.datainicial)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.datafinal)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.ini3)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.fin3)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Location = New System.Drawing.Point(7, 9)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(398, 192)
        Me.Panel4.TabIndex = 48
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 164)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 15)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "a"
        Me.ini4.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini4.CalendarForeColor = System.Drawing.Color.Indigo
        Me.ini4.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.ini4.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.ini4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ini4.Location = New System.Drawing.Point(40, 132)
        Me.ini4.Name = "ini4"
        Me.ini4.Size = New System.Drawing.Size(85, 21)
        Me.ini4.TabIndex = 47
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(7, 135)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 15)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "De:"
        Me.fin4.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fin4.CalendarForeColor = System.Drawing.Color.Indigo
        Me.fin4.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.fin4.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.fin4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fin4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.fin4.Location = New System.Drawing.Point(41, 158)
        Me.fin4.Name = "fin4"
        Me.fin4.Size = New System.Drawing.Size(85, 21)
        Me.fin4.TabIndex = 48
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(159, 158)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(231, 26)
        Me.Button11.TabIndex = 46
        Me.Button11.Text = "PESQUISAR"
        Me.Button11.UseVisualStyleBackColor = False
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(98, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(209, 15)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "PESQUISAR POR DATA PAGAMENTO"
        Me.qtd.AutoSize = True
        Me.qtd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtd.Location = New System.Drawing.Point(7, 534)
        Me.qtd.Name = "qtd"
        Me.qtd.Size = New System.Drawing.Size(14, 15)
        Me.qtd.TabIndex = 49
        Me.qtd.Text = "0"
        Me.txtvalor.AutoSize = True
        Me.txtvalor.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.ForeColor = System.Drawing.Color.Red
        Me.txtvalor.Location = New System.Drawing.Point(1095, 64)
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(21, 22)
        Me.txtvalor.TabIndex = 242
        Me.txtvalor.Text = "0"
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(1018, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 22)
        Me.Label16.TabIndex = 241
        Me.Label16.Text = "Valor:"
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.Controls.Add(Me.PictureBox2)
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(1220, 467)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(425, 177)
        Me.Panel5.TabIndex = 310
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.botao_nao_fw
        Me.PictureBox2.Location = New System.Drawing.Point(241, 77)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(121, 58)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.botao_sim_fw
        Me.PictureBox1.Location = New System.Drawing.Point(62, 77)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(124, 58)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        Me.Label15.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(-7, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(439, 36)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "ALTERAR DE PREVISTO PARA FATURADO?"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(246, 530)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(158, 23)
        Me.Button6.TabIndex = 311
        Me.Button6.Text = "Imprimir Relatório"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Panel6.BackColor = System.Drawing.Color.Snow
        Me.Panel6.Controls.Add(Me.Button8)
        Me.Panel6.Controls.Add(Me.Button7)
        Me.Panel6.Controls.Add(Me.calenda10)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Location = New System.Drawing.Point(362, 214)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(507, 253)
        Me.Panel6.TabIndex = 311
        Me.Button8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(131, 207)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(111, 35)
        Me.Button8.TabIndex = 313
        Me.Button8.Text = "Cancelar"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(283, 207)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(111, 35)
        Me.Button7.TabIndex = 312
        Me.Button7.Text = "Gravar"
        Me.Button7.UseVisualStyleBackColor = False
        Me.calenda10.CalendarDimensions = New System.Drawing.Size(2, 1)
        Me.calenda10.Location = New System.Drawing.Point(31, 35)
        Me.calenda10.Name = "calenda10"
        Me.calenda10.TabIndex = 2
        Me.Label17.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(98, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(322, 19)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "ALTERAR DATA PAGAMENTO DA FATURA"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Panel7.Controls.Add(Me.Button9)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.clifat)
        Me.Panel7.Controls.Add(Me.gradegeral)
        Me.Panel7.Location = New System.Drawing.Point(288, 137)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(656, 449)
        Me.Panel7.TabIndex = 314
        Me.Button9.Location = New System.Drawing.Point(562, 406)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(19, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 20)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Cliente:"
        Me.clifat.AutoSize = True
        Me.clifat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clifat.Location = New System.Drawing.Point(81, 24)
        Me.clifat.Name = "clifat"
        Me.clifat.Size = New System.Drawing.Size(66, 20)
        Me.clifat.TabIndex = 4
        Me.clifat.Text = "Label18"
        Me.gradegeral.AllowUserToAddRows = False
        Me.gradegeral.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradegeral.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.gradegeral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradegeral.GridColor = System.Drawing.Color.Thistle
        Me.gradegeral.Location = New System.Drawing.Point(21, 61)
        Me.gradegeral.Name = "gradegeral"
        Me.gradegeral.RowTemplate.Height = 37
        Me.gradegeral.Size = New System.Drawing.Size(616, 314)
        Me.gradegeral.TabIndex = 3
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(994, 436)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 20)
        Me.Label22.TabIndex = 315
        Me.Label22.Text = "Total a pagar:"
        Me.Label22.Visible = False
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(1010, 27)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(189, 20)
        Me.Label24.TabIndex = 317
        Me.Label24.Text = "Total saldo acumulado"
        Me.labeldesp.AutoSize = True
        Me.labeldesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeldesp.Location = New System.Drawing.Point(1009, 476)
        Me.labeldesp.Name = "labeldesp"
        Me.labeldesp.Size = New System.Drawing.Size(80, 24)
        Me.labeldesp.TabIndex = 318
        Me.labeldesp.Text = "R$ 0,00"
        Me.labeldesp.Visible = False
        Me.labelacumulado.AutoSize = True
        Me.labelacumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelacumulado.Location = New System.Drawing.Point(1091, 388)
        Me.labelacumulado.Name = "labelacumulado"
        Me.labelacumulado.Size = New System.Drawing.Size(80, 24)
        Me.labelacumulado.TabIndex = 320
        Me.labelacumulado.Text = "R$ 0,00"
        Me.labelacumulado.Visible = False
        Me.labelcaixa.AutoSize = True
        Me.labelcaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelcaixa.Location = New System.Drawing.Point(1098, 476)
        Me.labelcaixa.Name = "labelcaixa"
        Me.labelcaixa.Size = New System.Drawing.Size(80, 24)
        Me.labelcaixa.TabIndex = 322
        Me.labelcaixa.Text = "R$ 0,00"
        Me.labelcaixa.Visible = False
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(1120, 436)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 20)
        Me.Label28.TabIndex = 321
        Me.Label28.Text = "Caixa:"
        Me.Label28.Visible = False
        Me.btacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btacao.Location = New System.Drawing.Point(1058, 530)
        Me.btacao.Name = "btacao"
        Me.btacao.Size = New System.Drawing.Size(158, 34)
        Me.btacao.TabIndex = 325
        Me.btacao.Text = "FATURAR"
        Me.btacao.UseVisualStyleBackColor = True
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(883, 531)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(158, 34)
        Me.Button12.TabIndex = 571
        Me.Button12.Text = "ANÁLISE"
        Me.Button12.UseVisualStyleBackColor = True
        Me.panelpersonalizado.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panelpersonalizado.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panelpersonalizado.Controls.Add(Me.Button13)
        Me.panelpersonalizado.Controls.Add(Me.Button14)
        Me.panelpersonalizado.Controls.Add(Me.txtpersonalizado)
        Me.panelpersonalizado.Location = New System.Drawing.Point(414, 203)
        Me.panelpersonalizado.Name = "panelpersonalizado"
        Me.panelpersonalizado.Size = New System.Drawing.Size(402, 322)
        Me.panelpersonalizado.TabIndex = 334
        Me.panelpersonalizado.Visible = False
        Me.Button13.Location = New System.Drawing.Point(59, 274)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(115, 39)
        Me.Button13.TabIndex = 3
        Me.Button13.Text = "Fechar"
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button14.Location = New System.Drawing.Point(232, 273)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(115, 39)
        Me.Button14.TabIndex = 2
        Me.Button14.Text = "Gravar"
        Me.Button14.UseVisualStyleBackColor = True
        Me.txtpersonalizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpersonalizado.Location = New System.Drawing.Point(17, 14)
        Me.txtpersonalizado.Multiline = True
        Me.txtpersonalizado.Name = "txtpersonalizado"
        Me.txtpersonalizado.Size = New System.Drawing.Size(367, 250)
        Me.txtpersonalizado.TabIndex = 0
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BackgroundImage = My.Resources.Resources.fundofatura1_fw
        Me.Panel8.Controls.Add(Me.btexixstente)
        Me.Panel8.Controls.Add(Me.PictureBox3)
        Me.Panel8.Controls.Add(Me.PictureBox4)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.cbclientes)
        Me.Panel8.Controls.Add(Me.l06)
        Me.Panel8.Controls.Add(Me.btcancelar)
        Me.Panel8.Controls.Add(Me.btfaturar)
        Me.Panel8.Controls.Add(Me.datafim)
        Me.Panel8.Controls.Add(Me.datain)
        Me.Panel8.Controls.Add(Me.ComboBox1)
        Me.Panel8.Controls.Add(Me.txtlote)
        Me.Panel8.Controls.Add(Me.txtnota)
        Me.Panel8.Controls.Add(Me.l4)
        Me.Panel8.Controls.Add(Me.l5)
        Me.Panel8.Controls.Add(Me.l3)
        Me.Panel8.Controls.Add(Me.l1)
        Me.Panel8.Controls.Add(Me.l2)
        Me.Panel8.Location = New System.Drawing.Point(313, 168)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(602, 399)
        Me.Panel8.TabIndex = 326
        Me.btexixstente.BackColor = System.Drawing.Color.Transparent
        Me.btexixstente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btexixstente.Image = My.Resources.Resources.botaoLOTEEXISTEMTEr_fw
        Me.btexixstente.Location = New System.Drawing.Point(357, 288)
        Me.btexixstente.Name = "btexixstente"
        Me.btexixstente.Size = New System.Drawing.Size(211, 98)
        Me.btexixstente.TabIndex = 570
        Me.btexixstente.TabStop = False
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.botao_sim_fw
        Me.PictureBox3.Location = New System.Drawing.Point(141, 238)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 63)
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.botao_nao_fw
        Me.PictureBox4.Location = New System.Drawing.Point(352, 238)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(123, 63)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        Me.Label30.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(94, 106)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(436, 86)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Label30"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbclientes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbclientes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbclientes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbclientes.FormattingEnabled = True
        Me.cbclientes.Location = New System.Drawing.Point(34, 340)
        Me.cbclientes.Name = "cbclientes"
        Me.cbclientes.Size = New System.Drawing.Size(266, 24)
        Me.cbclientes.TabIndex = 569
        Me.l06.AutoSize = True
        Me.l06.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l06.Location = New System.Drawing.Point(33, 320)
        Me.l06.Name = "l06"
        Me.l06.Size = New System.Drawing.Size(53, 17)
        Me.l06.TabIndex = 15
        Me.l06.Text = "Cliente"
        Me.btcancelar.BackColor = System.Drawing.Color.Transparent
        Me.btcancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btcancelar.Image = My.Resources.Resources.canecelarfechar_fw
        Me.btcancelar.Location = New System.Drawing.Point(357, 174)
        Me.btcancelar.Name = "btcancelar"
        Me.btcancelar.Size = New System.Drawing.Size(211, 98)
        Me.btcancelar.TabIndex = 14
        Me.btcancelar.TabStop = False
        Me.btfaturar.BackColor = System.Drawing.Color.Transparent
        Me.btfaturar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btfaturar.Image = My.Resources.Resources.botaofaturar_fw
        Me.btfaturar.Location = New System.Drawing.Point(357, 66)
        Me.btfaturar.Name = "btfaturar"
        Me.btfaturar.Size = New System.Drawing.Size(211, 94)
        Me.btfaturar.TabIndex = 13
        Me.btfaturar.TabStop = False
        Me.datafim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafim.Location = New System.Drawing.Point(34, 192)
        Me.datafim.Name = "datafim"
        Me.datafim.Size = New System.Drawing.Size(267, 22)
        Me.datafim.TabIndex = 10
        Me.datain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datain.Location = New System.Drawing.Point(33, 146)
        Me.datain.Name = "datain"
        Me.datain.Size = New System.Drawing.Size(267, 22)
        Me.datain.TabIndex = 9
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(34, 240)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(266, 24)
        Me.ComboBox1.TabIndex = 8
        Me.txtlote.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlote.Location = New System.Drawing.Point(33, 286)
        Me.txtlote.Multiline = True
        Me.txtlote.Name = "txtlote"
        Me.txtlote.Size = New System.Drawing.Size(267, 31)
        Me.txtlote.TabIndex = 7
        Me.txtnota.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnota.Location = New System.Drawing.Point(33, 90)
        Me.txtnota.Multiline = True
        Me.txtnota.Name = "txtnota"
        Me.txtnota.Size = New System.Drawing.Size(267, 31)
        Me.txtnota.TabIndex = 6
        Me.l4.AutoSize = True
        Me.l4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l4.Location = New System.Drawing.Point(31, 220)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(112, 17)
        Me.l4.TabIndex = 5
        Me.l4.Text = "Centro de custo"
        Me.l5.AutoSize = True
        Me.l5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l5.Location = New System.Drawing.Point(30, 267)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(107, 17)
        Me.l5.TabIndex = 4
        Me.l5.Text = "Número do lote"
        Me.l3.AutoSize = True
        Me.l3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l3.Location = New System.Drawing.Point(30, 173)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(170, 17)
        Me.l3.TabIndex = 3
        Me.l3.Text = "Previsão de recebimento"
        Me.l1.AutoSize = True
        Me.l1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l1.Location = New System.Drawing.Point(30, 70)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(137, 17)
        Me.l1.TabIndex = 2
        Me.l1.Text = "Número Nota Fiscal"
        Me.l2.AutoSize = True
        Me.l2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l2.Location = New System.Drawing.Point(30, 126)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(126, 17)
        Me.l2.TabIndex = 1
        Me.l2.Text = "Data Faturamento"
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = My.Resources.Resources.botao_nao_lote_fw
        Me.PictureBox5.Location = New System.Drawing.Point(23, 410)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(123, 63)
        Me.PictureBox5.TabIndex = 570
        Me.PictureBox5.TabStop = False
        Me.txtdescontolote.AutoSize = True
        Me.txtdescontolote.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescontolote.Location = New System.Drawing.Point(917, 476)
        Me.txtdescontolote.Name = "txtdescontolote"
        Me.txtdescontolote.Size = New System.Drawing.Size(80, 24)
        Me.txtdescontolote.TabIndex = 573
        Me.txtdescontolote.Text = "R$ 0,00"
        Me.txtdescontolote.Visible = False
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(785, 433)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(208, 20)
        Me.Label29.TabIndex = 572
        Me.Label29.Text = "Desconto Ajuste de Lote"
        Me.Label29.Visible = False
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtvalor)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 567)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1209, 100)
        Me.GroupBox1.TabIndex = 574
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RESUMO"
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(973, 385)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(96, 20)
        Me.Label26.TabIndex = 323
        Me.Label26.Text = "Comissões"
        Me.Label26.Visible = False
        Me.labelcomi.AutoSize = True
        Me.labelcomi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelcomi.Location = New System.Drawing.Point(1002, 336)
        Me.labelcomi.Name = "labelcomi"
        Me.labelcomi.Size = New System.Drawing.Size(80, 24)
        Me.labelcomi.TabIndex = 324
        Me.labelcomi.Text = "R$ 0,00"
        Me.labelcomi.Visible = False
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(321, 332)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 27)
        Me.Button10.TabIndex = 50
        Me.Button10.Text = "Pesquisar"
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        Me.cboperadoras.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboperadoras.FormattingEnabled = True
        Me.cboperadoras.Location = New System.Drawing.Point(93, 332)
        Me.cboperadoras.Name = "cboperadoras"
        Me.cboperadoras.Size = New System.Drawing.Size(223, 28)
        Me.cboperadoras.TabIndex = 43
        Me.cboperadoras.Visible = False
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(29, 336)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 15)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "Operad.:"
        Me.Label20.Visible = False
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(132, 313)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 15)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "PESQUISAR OPERADORA"
        Me.Label19.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1229, 670)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cboperadoras)
        Me.Controls.Add(Me.labelcomi)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.labelcaixa)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.r1)
        Me.Controls.Add(Me.labelacumulado)
        Me.Controls.Add(Me.labeldesp)
        Me.Controls.Add(Me.txtdescontolote)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.btacao)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.qtd)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panelpersonalizado)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.gradeos)
        Me.Controls.Add(Me.Panel7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1245, 709)
        Me.MinimumSize = New System.Drawing.Size(882, 483)
        Me.Name = "faturados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FATURADOS"
        CType(Me.gradeos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.gradegeral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelpersonalizado.ResumeLayout(False)
        Me.panelpersonalizado.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.btexixstente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btcancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btfaturar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
