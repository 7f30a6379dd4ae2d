Partial Class contas_receber
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(contas_receber))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.calenda = New System.Windows.Forms.MonthCalendar
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.cbcentro = New System.Windows.Forms.ComboBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbtot = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lbvol5 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.lbvol4 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lbvol3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lbvol2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.total = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lbrecebido = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lbmenor3 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lbperrecebido = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbvencido = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbmenor = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbacima = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lbpervencido = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lb3diamais = New System.Windows.Forms.Label
        Me.gridcontas = New System.Windows.Forms.DataGridView
        Me.cbopes = New System.Windows.Forms.ComboBox
        Me.Datafim = New System.Windows.Forms.DateTimePicker
        Me.chkpes = New System.Windows.Forms.CheckBox
        Me.dataini = New System.Windows.Forms.DateTimePicker
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtconta = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.data = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbopag = New System.Windows.Forms.ComboBox
        Me.cbcentrodereceita = New System.Windows.Forms.ComboBox
        Me.cbocartao = New System.Windows.Forms.ComboBox
        Me.txtvalor = New System.Windows.Forms.TextBox
        Me.piccartao = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbunico = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtvezes = New System.Windows.Forms.TextBox
        Me.txtvezesparcelado = New System.Windows.Forms.TextBox
        Me.txtvalorparcela = New System.Windows.Forms.TextBox
        Me.cbfrequencia = New System.Windows.Forms.ComboBox
        Me.rbsera = New System.Windows.Forms.RadioButton
        Me.rbparcelado = New System.Windows.Forms.RadioButton
        Me.rbrecorrente = New System.Windows.Forms.RadioButton
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.gridcontas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.piccartao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1412, 630)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RadioButton3)
        Me.TabPage1.Controls.Add(Me.RadioButton2)
        Me.TabPage1.Controls.Add(Me.RadioButton1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Panel15)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.cbcentro)
        Me.TabPage1.Controls.Add(Me.Panel14)
        Me.TabPage1.Controls.Add(Me.Panel13)
        Me.TabPage1.Controls.Add(Me.Panel12)
        Me.TabPage1.Controls.Add(Me.Panel11)
        Me.TabPage1.Controls.Add(Me.Panel10)
        Me.TabPage1.Controls.Add(Me.Panel9)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.Panel8)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.gridcontas)
        Me.TabPage1.Controls.Add(Me.cbopes)
        Me.TabPage1.Controls.Add(Me.Datafim)
        Me.TabPage1.Controls.Add(Me.chkpes)
        Me.TabPage1.Controls.Add(Me.dataini)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1404, 601)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Consultar Receitas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(254, 73)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(98, 20)
        Me.RadioButton3.TabIndex = 618
        Me.RadioButton3.Text = "Data Lanç"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(135, 73)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton2.TabIndex = 617
        Me.RadioButton2.Text = "Data Rec"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(18, 73)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(88, 20)
        Me.RadioButton1.TabIndex = 616
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Data Fat"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 99)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(739, 85)
        Me.GroupBox3.TabIndex = 615
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ações"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(513, 22)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(188, 23)
        Me.Button8.TabIndex = 615
        Me.Button8.Text = "&Adicionar em Lote existente"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(31, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(188, 23)
        Me.Button1.TabIndex = 556
        Me.Button1.Text = "&Pesquisar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(31, 56)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(188, 23)
        Me.Button7.TabIndex = 614
        Me.Button7.Text = "&Impimir"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(273, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(188, 23)
        Me.Button2.TabIndex = 557
        Me.Button2.Text = "&Criar Lote"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(272, 55)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(188, 23)
        Me.Button6.TabIndex = 613
        Me.Button6.Text = "&Limpar Seleção"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel15.Controls.Add(Me.Button5)
        Me.Panel15.Controls.Add(Me.Button4)
        Me.Panel15.Controls.Add(Me.Label22)
        Me.Panel15.Controls.Add(Me.calenda)
        Me.Panel15.Location = New System.Drawing.Point(505, 214)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(346, 237)
        Me.Panel15.TabIndex = 612
        Me.Panel15.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(179, 199)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(108, 32)
        Me.Button5.TabIndex = 615
        Me.Button5.Text = "GRAVAR"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(60, 199)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(108, 32)
        Me.Button4.TabIndex = 614
        Me.Button4.Text = "CANCELA"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 13.25!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(8, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(330, 21)
        Me.Label22.TabIndex = 613
        Me.Label22.Text = "Selecione nova data de recebimento"
        '
        'calenda
        '
        Me.calenda.Location = New System.Drawing.Point(60, 32)
        Me.calenda.Name = "calenda"
        Me.calenda.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(582, 13)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(132, 18)
        Me.Label27.TabIndex = 611
        Me.Label27.Text = "Centro de receita"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(403, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(156, 18)
        Me.Label26.TabIndex = 610
        Me.Label26.Text = "Forma de pagamento"
        '
        'cbcentro
        '
        Me.cbcentro.BackColor = System.Drawing.Color.Ivory
        Me.cbcentro.Enabled = False
        Me.cbcentro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcentro.FormattingEnabled = True
        Me.cbcentro.Items.AddRange(New Object() {"DINHEIRO", "CHEQUE", "BOLETO", "CARTÃO DE CRÉDITO", "CARTÃO DE DÉBITO", "DÉBITO AUTOMÁTICO", "DOC / TED", "TRANSFERÊNCIA ELETRÔNICA", "INTERNET (Ex. PayPal)", "OUTROS"})
        Me.cbcentro.Location = New System.Drawing.Point(583, 38)
        Me.cbcentro.Name = "cbcentro"
        Me.cbcentro.Size = New System.Drawing.Size(171, 24)
        Me.cbcentro.TabIndex = 609
        Me.cbcentro.Text = "SELECIONE"
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.Controls.Add(Me.Label16)
        Me.Panel14.Controls.Add(Me.lbtot)
        Me.Panel14.Location = New System.Drawing.Point(1088, 158)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(309, 26)
        Me.Panel14.TabIndex = 608
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(2, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 18)
        Me.Label16.TabIndex = 583
        Me.Label16.Text = "ENCONTRADOS:"
        '
        'lbtot
        '
        Me.lbtot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbtot.AutoSize = True
        Me.lbtot.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtot.ForeColor = System.Drawing.Color.DimGray
        Me.lbtot.Location = New System.Drawing.Point(135, 5)
        Me.lbtot.Name = "lbtot"
        Me.lbtot.Size = New System.Drawing.Size(16, 18)
        Me.lbtot.TabIndex = 580
        Me.lbtot.Text = "0"
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.Controls.Add(Me.lbvol5)
        Me.Panel13.Controls.Add(Me.Label14)
        Me.Panel13.Location = New System.Drawing.Point(1088, 129)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(309, 26)
        Me.Panel13.TabIndex = 583
        '
        'lbvol5
        '
        Me.lbvol5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbvol5.AutoSize = True
        Me.lbvol5.BackColor = System.Drawing.Color.Transparent
        Me.lbvol5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbvol5.ForeColor = System.Drawing.Color.Black
        Me.lbvol5.Location = New System.Drawing.Point(132, 4)
        Me.lbvol5.Name = "lbvol5"
        Me.lbvol5.Size = New System.Drawing.Size(40, 19)
        Me.lbvol5.TabIndex = 583
        Me.lbvol5.Text = "0.00"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(43, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 18)
        Me.Label14.TabIndex = 583
        Me.Label14.Text = "Recebidos: "
        '
        'Panel12
        '
        Me.Panel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.Controls.Add(Me.lbvol4)
        Me.Panel12.Controls.Add(Me.Label13)
        Me.Panel12.Location = New System.Drawing.Point(1088, 99)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(309, 26)
        Me.Panel12.TabIndex = 582
        '
        'lbvol4
        '
        Me.lbvol4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbvol4.AutoSize = True
        Me.lbvol4.BackColor = System.Drawing.Color.Transparent
        Me.lbvol4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbvol4.ForeColor = System.Drawing.Color.Black
        Me.lbvol4.Location = New System.Drawing.Point(132, 4)
        Me.lbvol4.Name = "lbvol4"
        Me.lbvol4.Size = New System.Drawing.Size(40, 19)
        Me.lbvol4.TabIndex = 582
        Me.lbvol4.Text = "0.00"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 18)
        Me.Label13.TabIndex = 582
        Me.Label13.Text = "Abaixo de 3 dias:"
        '
        'Panel11
        '
        Me.Panel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.Controls.Add(Me.lbvol3)
        Me.Panel11.Controls.Add(Me.Label12)
        Me.Panel11.Location = New System.Drawing.Point(1088, 67)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(309, 26)
        Me.Panel11.TabIndex = 581
        '
        'lbvol3
        '
        Me.lbvol3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbvol3.AutoSize = True
        Me.lbvol3.BackColor = System.Drawing.Color.Transparent
        Me.lbvol3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbvol3.ForeColor = System.Drawing.Color.Black
        Me.lbvol3.Location = New System.Drawing.Point(132, 3)
        Me.lbvol3.Name = "lbvol3"
        Me.lbvol3.Size = New System.Drawing.Size(40, 19)
        Me.lbvol3.TabIndex = 581
        Me.lbvol3.Text = "0.00"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(61, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 18)
        Me.Label12.TabIndex = 581
        Me.Label12.Text = "Vencido:"
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.lbvol2)
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Location = New System.Drawing.Point(1088, 36)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(309, 26)
        Me.Panel10.TabIndex = 580
        '
        'lbvol2
        '
        Me.lbvol2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbvol2.AutoSize = True
        Me.lbvol2.BackColor = System.Drawing.Color.Transparent
        Me.lbvol2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbvol2.ForeColor = System.Drawing.Color.Black
        Me.lbvol2.Location = New System.Drawing.Point(132, 4)
        Me.lbvol2.Name = "lbvol2"
        Me.lbvol2.Size = New System.Drawing.Size(40, 19)
        Me.lbvol2.TabIndex = 580
        Me.lbvol2.Text = "0.00"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 18)
        Me.Label11.TabIndex = 580
        Me.Label11.Text = "Acima de 3 dias:"
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.total)
        Me.Panel9.Location = New System.Drawing.Point(1088, 6)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(309, 26)
        Me.Panel9.TabIndex = 568
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 18)
        Me.Label10.TabIndex = 579
        Me.Label10.Text = "Total a receber:"
        '
        'total
        '
        Me.total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.Color.Black
        Me.total.Location = New System.Drawing.Point(132, 3)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(40, 19)
        Me.total.TabIndex = 562
        Me.total.Text = "0.00"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label15.Location = New System.Drawing.Point(1283, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 29)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "%"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(194, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 18)
        Me.Label9.TabIndex = 578
        Me.Label9.Text = "Fim:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 18)
        Me.Label7.TabIndex = 577
        Me.Label7.Text = "Inicio:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(15, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(265, 24)
        Me.Label6.TabIndex = 576
        Me.Label6.Text = "PESQUISA DE  RECEITAS"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(842, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 18)
        Me.Label4.TabIndex = 574
        Me.Label4.Text = "Recebidos"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(804, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 18)
        Me.Label3.TabIndex = 573
        Me.Label3.Text = "Abaixo de 3 dias"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(862, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 18)
        Me.Label2.TabIndex = 572
        Me.Label2.Text = "Vencido"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(810, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 18)
        Me.Label1.TabIndex = 571
        Me.Label1.Text = "Acima de 3 dias"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.Beige
        Me.Panel7.Controls.Add(Me.lbrecebido)
        Me.Panel7.Location = New System.Drawing.Point(1007, 121)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(73, 33)
        Me.Panel7.TabIndex = 570
        '
        'lbrecebido
        '
        Me.lbrecebido.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbrecebido.ForeColor = System.Drawing.Color.Black
        Me.lbrecebido.Location = New System.Drawing.Point(5, 8)
        Me.lbrecebido.Name = "lbrecebido"
        Me.lbrecebido.Size = New System.Drawing.Size(63, 18)
        Me.lbrecebido.TabIndex = 4
        Me.lbrecebido.Text = "0"
        Me.lbrecebido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Beige
        Me.Panel5.Controls.Add(Me.lbmenor3)
        Me.Panel5.Location = New System.Drawing.Point(1007, 82)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(73, 33)
        Me.Panel5.TabIndex = 570
        '
        'lbmenor3
        '
        Me.lbmenor3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbmenor3.ForeColor = System.Drawing.Color.Black
        Me.lbmenor3.Location = New System.Drawing.Point(5, 8)
        Me.lbmenor3.Name = "lbmenor3"
        Me.lbmenor3.Size = New System.Drawing.Size(63, 18)
        Me.lbmenor3.TabIndex = 3
        Me.lbmenor3.Text = "0"
        Me.lbmenor3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.Green
        Me.Panel8.Controls.Add(Me.lbperrecebido)
        Me.Panel8.Location = New System.Drawing.Point(934, 121)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(73, 33)
        Me.Panel8.TabIndex = 569
        '
        'lbperrecebido
        '
        Me.lbperrecebido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbperrecebido.ForeColor = System.Drawing.Color.White
        Me.lbperrecebido.Location = New System.Drawing.Point(4, 8)
        Me.lbperrecebido.Name = "lbperrecebido"
        Me.lbperrecebido.Size = New System.Drawing.Size(63, 18)
        Me.lbperrecebido.TabIndex = 4
        Me.lbperrecebido.Text = "%"
        Me.lbperrecebido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Beige
        Me.Panel3.Controls.Add(Me.lbvencido)
        Me.Panel3.Location = New System.Drawing.Point(1007, 44)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(73, 33)
        Me.Panel3.TabIndex = 568
        '
        'lbvencido
        '
        Me.lbvencido.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbvencido.ForeColor = System.Drawing.Color.Black
        Me.lbvencido.Location = New System.Drawing.Point(6, 8)
        Me.lbvencido.Name = "lbvencido"
        Me.lbvencido.Size = New System.Drawing.Size(63, 18)
        Me.lbvencido.TabIndex = 2
        Me.lbvencido.Text = "0"
        Me.lbvencido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Yellow
        Me.Panel6.Controls.Add(Me.lbmenor)
        Me.Panel6.Location = New System.Drawing.Point(934, 82)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(73, 33)
        Me.Panel6.TabIndex = 569
        '
        'lbmenor
        '
        Me.lbmenor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbmenor.ForeColor = System.Drawing.Color.Black
        Me.lbmenor.Location = New System.Drawing.Point(5, 8)
        Me.lbmenor.Name = "lbmenor"
        Me.lbmenor.Size = New System.Drawing.Size(63, 18)
        Me.lbmenor.TabIndex = 4
        Me.lbmenor.Text = "%"
        Me.lbmenor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Beige
        Me.Panel2.Controls.Add(Me.lbacima)
        Me.Panel2.Location = New System.Drawing.Point(1007, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(73, 33)
        Me.Panel2.TabIndex = 566
        '
        'lbacima
        '
        Me.lbacima.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbacima.ForeColor = System.Drawing.Color.Black
        Me.lbacima.Location = New System.Drawing.Point(4, 8)
        Me.lbacima.Name = "lbacima"
        Me.lbacima.Size = New System.Drawing.Size(63, 18)
        Me.lbacima.TabIndex = 1
        Me.lbacima.Text = "0"
        Me.lbacima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Red
        Me.Panel4.Controls.Add(Me.lbpervencido)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(934, 44)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(73, 33)
        Me.Panel4.TabIndex = 567
        '
        'lbpervencido
        '
        Me.lbpervencido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbpervencido.ForeColor = System.Drawing.Color.White
        Me.lbpervencido.Location = New System.Drawing.Point(7, 8)
        Me.lbpervencido.Name = "lbpervencido"
        Me.lbpervencido.Size = New System.Drawing.Size(63, 18)
        Me.lbpervencido.TabIndex = 2
        Me.lbpervencido.Text = "%"
        Me.lbpervencido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(4, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 18)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Label8"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.lb3diamais)
        Me.Panel1.Location = New System.Drawing.Point(934, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(73, 33)
        Me.Panel1.TabIndex = 565
        '
        'lb3diamais
        '
        Me.lb3diamais.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3diamais.ForeColor = System.Drawing.Color.White
        Me.lb3diamais.Location = New System.Drawing.Point(3, 3)
        Me.lb3diamais.Name = "lb3diamais"
        Me.lb3diamais.Size = New System.Drawing.Size(67, 29)
        Me.lb3diamais.TabIndex = 0
        Me.lb3diamais.Text = "%"
        Me.lb3diamais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gridcontas
        '
        Me.gridcontas.AllowUserToAddRows = False
        Me.gridcontas.AllowUserToDeleteRows = False
        Me.gridcontas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridcontas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridcontas.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridcontas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridcontas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridcontas.GridColor = System.Drawing.Color.Thistle
        Me.gridcontas.Location = New System.Drawing.Point(9, 188)
        Me.gridcontas.Name = "gridcontas"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridcontas.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.gridcontas.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.gridcontas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridcontas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridcontas.Size = New System.Drawing.Size(1401, 413)
        Me.gridcontas.TabIndex = 561
        Me.gridcontas.TabStop = False
        '
        'cbopes
        '
        Me.cbopes.BackColor = System.Drawing.Color.Ivory
        Me.cbopes.Enabled = False
        Me.cbopes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopes.FormattingEnabled = True
        Me.cbopes.Items.AddRange(New Object() {"DINHEIRO", "CHEQUE", "BOLETO", "CARTÃO DE CRÉDITO", "CARTÃO DE DÉBITO", "DÉBITO AUTOMÁTICO", "DOC / TED", "TRANSFERÊNCIA ELETRÔNICA", "INTERNET (Ex. PayPal)", "FATURADO", "OUTROS"})
        Me.cbopes.Location = New System.Drawing.Point(406, 38)
        Me.cbopes.Name = "cbopes"
        Me.cbopes.Size = New System.Drawing.Size(171, 24)
        Me.cbopes.TabIndex = 558
        Me.cbopes.Text = "SELECIONE"
        '
        'Datafim
        '
        Me.Datafim.CalendarFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.CalendarForeColor = System.Drawing.Color.Indigo
        Me.Datafim.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.Datafim.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.Datafim.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datafim.Location = New System.Drawing.Point(234, 42)
        Me.Datafim.Name = "Datafim"
        Me.Datafim.Size = New System.Drawing.Size(121, 21)
        Me.Datafim.TabIndex = 555
        '
        'chkpes
        '
        Me.chkpes.AutoSize = True
        Me.chkpes.BackColor = System.Drawing.Color.Transparent
        Me.chkpes.Location = New System.Drawing.Point(382, 43)
        Me.chkpes.Name = "chkpes"
        Me.chkpes.Size = New System.Drawing.Size(15, 14)
        Me.chkpes.TabIndex = 559
        Me.chkpes.UseVisualStyleBackColor = False
        '
        'dataini
        '
        Me.dataini.CalendarFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dataini.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dataini.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(65, 41)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(121, 21)
        Me.dataini.TabIndex = 554
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.rbrecorrente)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1404, 601)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Lançamentos de Receitas"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtconta)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.data)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.cbopag)
        Me.GroupBox2.Controls.Add(Me.cbcentrodereceita)
        Me.GroupBox2.Controls.Add(Me.cbocartao)
        Me.GroupBox2.Controls.Add(Me.txtvalor)
        Me.GroupBox2.Controls.Add(Me.piccartao)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(752, 494)
        Me.GroupBox2.TabIndex = 606
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DETALHES"
        '
        'txtconta
        '
        Me.txtconta.BackColor = System.Drawing.Color.Ivory
        Me.txtconta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtconta.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtconta.ForeColor = System.Drawing.Color.Black
        Me.txtconta.Location = New System.Drawing.Point(22, 85)
        Me.txtconta.Name = "txtconta"
        Me.txtconta.Size = New System.Drawing.Size(301, 22)
        Me.txtconta.TabIndex = 551
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(22, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(162, 18)
        Me.Label18.TabIndex = 597
        Me.Label18.Text = "Descrição da Receita:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(25, 374)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 18)
        Me.Label21.TabIndex = 600
        Me.Label21.Text = "Centro de receita:"
        '
        'data
        '
        Me.data.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data.CalendarForeColor = System.Drawing.Color.Indigo
        Me.data.CalendarMonthBackground = System.Drawing.Color.White
        Me.data.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.data.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.data.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.data.Location = New System.Drawing.Point(355, 85)
        Me.data.Name = "data"
        Me.data.Size = New System.Drawing.Size(149, 21)
        Me.data.TabIndex = 550
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(25, 149)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 18)
        Me.Label20.TabIndex = 599
        Me.Label20.Text = "Valor:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(355, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(142, 18)
        Me.Label17.TabIndex = 596
        Me.Label17.Text = "Data Recebimento:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(25, 261)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(159, 18)
        Me.Label19.TabIndex = 598
        Me.Label19.Text = "Tipo de recebimento:"
        '
        'cbopag
        '
        Me.cbopag.BackColor = System.Drawing.Color.Ivory
        Me.cbopag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopag.FormattingEnabled = True
        Me.cbopag.Items.AddRange(New Object() {"DINHEIRO", "CHEQUE", "BOLETO", "CARTÃO DE CRÉDITO", "CARTÃO DE DÉBITO", "DÉBITO AUTOMÁTICO", "DOC / TED", "TRANSFERÊNCIA ELETRÔNICA", "INTERNET (Ex. PayPal)", "PIX", "OUTROS"})
        Me.cbopag.Location = New System.Drawing.Point(25, 292)
        Me.cbopag.Name = "cbopag"
        Me.cbopag.Size = New System.Drawing.Size(245, 24)
        Me.cbopag.TabIndex = 554
        Me.cbopag.Text = "SELECIONE"
        '
        'cbcentrodereceita
        '
        Me.cbcentrodereceita.BackColor = System.Drawing.Color.Ivory
        Me.cbcentrodereceita.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcentrodereceita.FormattingEnabled = True
        Me.cbcentrodereceita.Location = New System.Drawing.Point(25, 395)
        Me.cbcentrodereceita.Name = "cbcentrodereceita"
        Me.cbcentrodereceita.Size = New System.Drawing.Size(245, 24)
        Me.cbcentrodereceita.TabIndex = 555
        Me.cbcentrodereceita.Text = "SELECIONE"
        '
        'cbocartao
        '
        Me.cbocartao.BackColor = System.Drawing.Color.Ivory
        Me.cbocartao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocartao.FormattingEnabled = True
        Me.cbocartao.Items.AddRange(New Object() {"MASTERCARD", "REDESHOP", "VISA", "VISA ELECTRON", "DINNERS", "AMERICAN EXPRESS", "ELO", "MERCADO LIVRE", "OUTROS"})
        Me.cbocartao.Location = New System.Drawing.Point(299, 288)
        Me.cbocartao.Name = "cbocartao"
        Me.cbocartao.Size = New System.Drawing.Size(143, 24)
        Me.cbocartao.TabIndex = 552
        Me.cbocartao.Text = "SELECIONE"
        '
        'txtvalor
        '
        Me.txtvalor.BackColor = System.Drawing.Color.Ivory
        Me.txtvalor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtvalor.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.ForeColor = System.Drawing.Color.Red
        Me.txtvalor.Location = New System.Drawing.Point(25, 183)
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(145, 22)
        Me.txtvalor.TabIndex = 553
        '
        'piccartao
        '
        Me.piccartao.BackgroundImage = My.Resources.Resources.fundocontas2
        Me.piccartao.Location = New System.Drawing.Point(296, 261)
        Me.piccartao.Name = "piccartao"
        Me.piccartao.Size = New System.Drawing.Size(147, 55)
        Me.piccartao.TabIndex = 566
        Me.piccartao.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbunico)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtvezes)
        Me.GroupBox1.Controls.Add(Me.txtvezesparcelado)
        Me.GroupBox1.Controls.Add(Me.txtvalorparcela)
        Me.GroupBox1.Controls.Add(Me.cbfrequencia)
        Me.GroupBox1.Controls.Add(Me.rbsera)
        Me.GroupBox1.Controls.Add(Me.rbparcelado)
        Me.GroupBox1.Location = New System.Drawing.Point(872, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(479, 502)
        Me.GroupBox1.TabIndex = 605
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PREFERÊNCIAS"
        '
        'rbunico
        '
        Me.rbunico.AutoSize = True
        Me.rbunico.BackColor = System.Drawing.Color.Transparent
        Me.rbunico.Checked = True
        Me.rbunico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbunico.Location = New System.Drawing.Point(19, 107)
        Me.rbunico.Name = "rbunico"
        Me.rbunico.Size = New System.Drawing.Size(105, 20)
        Me.rbunico.TabIndex = 557
        Me.rbunico.TabStop = True
        Me.rbunico.Text = "Único (1 Vez)"
        Me.rbunico.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label24.Location = New System.Drawing.Point(10, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(422, 32)
        Me.Label24.TabIndex = 603
        Me.Label24.Text = "FREQUÊNCIA DE PAGAMENTO"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label25.Location = New System.Drawing.Point(10, 301)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(409, 32)
        Me.Label25.TabIndex = 604
        Me.Label25.Text = "FREQUÊNCIA DA REPETIÇÃO"
        '
        'txtvezes
        '
        Me.txtvezes.BackColor = System.Drawing.Color.Ivory
        Me.txtvezes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtvezes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvezes.ForeColor = System.Drawing.Color.Indigo
        Me.txtvezes.Location = New System.Drawing.Point(214, 159)
        Me.txtvezes.Multiline = True
        Me.txtvezes.Name = "txtvezes"
        Me.txtvezes.Size = New System.Drawing.Size(36, 20)
        Me.txtvezes.TabIndex = 559
        '
        'txtvezesparcelado
        '
        Me.txtvezesparcelado.BackColor = System.Drawing.Color.Ivory
        Me.txtvezesparcelado.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtvezesparcelado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvezesparcelado.ForeColor = System.Drawing.Color.Indigo
        Me.txtvezesparcelado.Location = New System.Drawing.Point(131, 208)
        Me.txtvezesparcelado.Multiline = True
        Me.txtvezesparcelado.Name = "txtvezesparcelado"
        Me.txtvezesparcelado.Size = New System.Drawing.Size(36, 20)
        Me.txtvezesparcelado.TabIndex = 561
        '
        'txtvalorparcela
        '
        Me.txtvalorparcela.BackColor = System.Drawing.Color.Ivory
        Me.txtvalorparcela.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtvalorparcela.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalorparcela.ForeColor = System.Drawing.Color.Indigo
        Me.txtvalorparcela.Location = New System.Drawing.Point(288, 209)
        Me.txtvalorparcela.Multiline = True
        Me.txtvalorparcela.Name = "txtvalorparcela"
        Me.txtvalorparcela.Size = New System.Drawing.Size(68, 20)
        Me.txtvalorparcela.TabIndex = 562
        '
        'cbfrequencia
        '
        Me.cbfrequencia.Enabled = False
        Me.cbfrequencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbfrequencia.FormattingEnabled = True
        Me.cbfrequencia.Items.AddRange(New Object() {"Semanal", "Mensal", "Quinzenal", "Bimenstral", "Trimestral", "Semestral", "Anual"})
        Me.cbfrequencia.Location = New System.Drawing.Point(17, 373)
        Me.cbfrequencia.Name = "cbfrequencia"
        Me.cbfrequencia.Size = New System.Drawing.Size(309, 24)
        Me.cbfrequencia.TabIndex = 564
        Me.cbfrequencia.Text = "Mensal"
        '
        'rbsera
        '
        Me.rbsera.AutoSize = True
        Me.rbsera.BackColor = System.Drawing.Color.Transparent
        Me.rbsera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbsera.Location = New System.Drawing.Point(19, 158)
        Me.rbsera.Name = "rbsera"
        Me.rbsera.Size = New System.Drawing.Size(278, 20)
        Me.rbsera.TabIndex = 558
        Me.rbsera.Text = "Será repetido (mesmo valor)               vezes"
        Me.rbsera.UseVisualStyleBackColor = False
        '
        'rbparcelado
        '
        Me.rbparcelado.AutoSize = True
        Me.rbparcelado.BackColor = System.Drawing.Color.Transparent
        Me.rbparcelado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbparcelado.Location = New System.Drawing.Point(19, 208)
        Me.rbparcelado.Name = "rbparcelado"
        Me.rbparcelado.Size = New System.Drawing.Size(270, 20)
        Me.rbparcelado.TabIndex = 560
        Me.rbparcelado.Text = "Parcelado em                 Valor parcelas R$"
        Me.rbparcelado.UseVisualStyleBackColor = False
        '
        'rbrecorrente
        '
        Me.rbrecorrente.AutoSize = True
        Me.rbrecorrente.BackColor = System.Drawing.Color.Transparent
        Me.rbrecorrente.Enabled = False
        Me.rbrecorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbrecorrente.Location = New System.Drawing.Point(1029, 524)
        Me.rbrecorrente.Name = "rbrecorrente"
        Me.rbrecorrente.Size = New System.Drawing.Size(329, 20)
        Me.rbrecorrente.TabIndex = 563
        Me.rbrecorrente.Text = "Recorrente, várias vezes, sem previsão de término"
        Me.rbrecorrente.UseVisualStyleBackColor = False
        Me.rbrecorrente.Visible = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(8, 546)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(1350, 44)
        Me.Button3.TabIndex = 565
        Me.Button3.Text = "Gravar Receita"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'contas_receber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1412, 630)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "contas_receber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONTAS A RECEBER"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridcontas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.piccartao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
