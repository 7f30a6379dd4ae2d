Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Class itensagendados
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(itensagendados))
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label8 = New System.Windows.Forms.Label
        Me.Total = New System.Windows.Forms.Label
        Me.lblest = New System.Windows.Forms.Label
        Me.lblsub2 = New System.Windows.Forms.Label
        Me.txtqtd = New System.Windows.Forms.TextBox
        Me.txtdescricao = New System.Windows.Forms.Label
        Me.txtdesc = New System.Windows.Forms.TextBox
        Me.dgdgrade2 = New System.Windows.Forms.DataGridView
        Me.Button1 = New System.Windows.Forms.Button
        Me.ckbox1 = New System.Windows.Forms.CheckBox
        Me.ckbox2 = New System.Windows.Forms.CheckBox
        Me.ckbox3 = New System.Windows.Forms.CheckBox
        Me.nome2 = New System.Windows.Forms.Label
        Me.nome1 = New System.Windows.Forms.Label
        Me.valor1 = New System.Windows.Forms.TextBox
        Me.valor2 = New System.Windows.Forms.TextBox
        Me.valor3 = New System.Windows.Forms.TextBox
        Me.nome3 = New System.Windows.Forms.Label
        Me.valor4 = New System.Windows.Forms.TextBox
        Me.nome4 = New System.Windows.Forms.Label
        Me.ckbox4 = New System.Windows.Forms.CheckBox
        Me.lbldesc = New System.Windows.Forms.TextBox
        Me.ckbox5 = New System.Windows.Forms.CheckBox
        Me.cartao1 = New System.Windows.Forms.ComboBox
        Me.cartao2 = New System.Windows.Forms.ComboBox
        Me.txtreceber = New System.Windows.Forms.TextBox
        Me.lblreceber = New System.Windows.Forms.Label
        Me.lbltroco = New System.Windows.Forms.Label
        Me.lblsub = New System.Windows.Forms.TextBox
        Me.lblgeral = New System.Windows.Forms.TextBox
        Me.txttroco = New System.Windows.Forms.TextBox
        Me.EXCLUIR = New System.Windows.Forms.Button
        Me.exc = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtfuncionario = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtagendamento = New System.Windows.Forms.Label
        Me.lblpreco = New System.Windows.Forms.Label
        Me.Cachedrelproduto1 = New Cachedrelproduto
        Me.Cachedrelproduto2 = New Cachedrelproduto
        Me.txtid = New System.Windows.Forms.Label
        Me.piccaixinha = New System.Windows.Forms.PictureBox
        Me.txtrettroco = New System.Windows.Forms.TextBox
        Me.btngravacaixinha = New System.Windows.Forms.Button
        Me.rbcaixinha3 = New System.Windows.Forms.RadioButton
        Me.rbcaixinha2 = New System.Windows.Forms.RadioButton
        Me.rbcaixinha1 = New System.Windows.Forms.RadioButton
        Me.gradefuncionario = New System.Windows.Forms.DataGridView
        Me.btngravaprofi = New System.Windows.Forms.Button
        Me.labeloque = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.panelprofissional = New System.Windows.Forms.Panel
        Me.lblexpress = New System.Windows.Forms.Label
        Me.fidelidade = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtnome = New System.Windows.Forms.Label
        Me.consultapagos = New System.Windows.Forms.PictureBox
        Me.ckgiftcard = New System.Windows.Forms.CheckBox
        Me.num1 = New System.Windows.Forms.NumericUpDown
        Me.num2 = New System.Windows.Forms.NumericUpDown
        Me.panelcard = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.panelfinaliza = New System.Windows.Forms.Panel
        Me.labelgift = New System.Windows.Forms.Label
        Me.giftrestante = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.panelpagamento = New System.Windows.Forms.Panel
        Me.txtgranafalta = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.num3 = New System.Windows.Forms.NumericUpDown
        Me.combocard = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.np2 = New System.Windows.Forms.Label
        Me.np1 = New System.Windows.Forms.Label
        Me.identradaproduto = New System.Windows.Forms.TextBox
        Me.ckcortesia = New System.Windows.Forms.CheckBox
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.txtos = New System.Windows.Forms.TextBox
        Me.idagendagrade = New System.Windows.Forms.TextBox
        Me.servicograde = New System.Windows.Forms.TextBox
        Me.datagrade = New System.Windows.Forms.TextBox
        Me.horagrade = New System.Windows.Forms.TextBox
        Me.produtograde = New System.Windows.Forms.TextBox
        Me.txtsabeahora = New System.Windows.Forms.TextBox
        Me.txtbarra = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.rotulo = New System.Windows.Forms.Label
        Me.nomefunc = New System.Windows.Forms.TextBox
        Me.labelagendamento = New System.Windows.Forms.Label
        Me.btpdv = New System.Windows.Forms.Button
        Me.txtcliente = New System.Windows.Forms.TextBox
        Me.nomecli = New System.Windows.Forms.Label
        Me.escolha = New System.Windows.Forms.GroupBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.iditenspedidos = New System.Windows.Forms.Label
        Me.btrecibo = New System.Windows.Forms.Button
        Me.btnfinaliza = New System.Windows.Forms.Button
        Me.faturado = New System.Windows.Forms.CheckBox
        Me.btrecibo2 = New System.Windows.Forms.Button
        Me.txtlongitude = New System.Windows.Forms.TextBox
        Me.txtlatitude = New System.Windows.Forms.TextBox
        Me.txthora = New System.Windows.Forms.TextBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.boneco = New System.Windows.Forms.PictureBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.gravaavatar = New System.Windows.Forms.Button
        Me.gridbonecos = New System.Windows.Forms.DataGridView
        CType(Me.dgdgrade2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccaixinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradefuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelprofissional.SuspendLayout()
        CType(Me.consultapagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelcard.SuspendLayout()
        Me.panelfinaliza.SuspendLayout()
        Me.panelpagamento.SuspendLayout()
        CType(Me.num3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.escolha.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.boneco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridbonecos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(282, 410)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 25)
        Me.Label8.TabIndex = 225
        Me.Label8.Text = "Desc R$:"
        '
        'Total
        '
        Me.Total.AutoSize = True
        Me.Total.BackColor = System.Drawing.Color.Transparent
        Me.Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Black
        Me.Total.Location = New System.Drawing.Point(544, 410)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(89, 25)
        Me.Total.TabIndex = 222
        Me.Total.Text = "Tot. R$:"
        '
        'lblest
        '
        Me.lblest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblest.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblest.ForeColor = System.Drawing.Color.Black
        Me.lblest.Location = New System.Drawing.Point(535, 172)
        Me.lblest.Name = "lblest"
        Me.lblest.Size = New System.Drawing.Size(40, 18)
        Me.lblest.TabIndex = 20
        '
        'lblsub2
        '
        Me.lblsub2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblsub2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsub2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblsub2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsub2.ForeColor = System.Drawing.Color.Black
        Me.lblsub2.Location = New System.Drawing.Point(690, 172)
        Me.lblsub2.Name = "lblsub2"
        Me.lblsub2.Size = New System.Drawing.Size(50, 18)
        Me.lblsub2.TabIndex = 243
        '
        'txtqtd
        '
        Me.txtqtd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtqtd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.ForeColor = System.Drawing.Color.Black
        Me.txtqtd.Location = New System.Drawing.Point(624, 171)
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Size = New System.Drawing.Size(29, 22)
        Me.txtqtd.TabIndex = 30
        '
        'txtdescricao
        '
        Me.txtdescricao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtdescricao.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.txtdescricao.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescricao.ForeColor = System.Drawing.Color.Black
        Me.txtdescricao.Location = New System.Drawing.Point(146, 172)
        Me.txtdescricao.Name = "txtdescricao"
        Me.txtdescricao.Size = New System.Drawing.Size(258, 20)
        Me.txtdescricao.TabIndex = 15
        Me.txtdescricao.Text = "                                                                                " & _
            "              "
        '
        'txtdesc
        '
        Me.txtdesc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtdesc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesc.ForeColor = System.Drawing.Color.Black
        Me.txtdesc.Location = New System.Drawing.Point(19, 171)
        Me.txtdesc.Name = "txtdesc"
        Me.txtdesc.Size = New System.Drawing.Size(47, 22)
        Me.txtdesc.TabIndex = 5
        '
        'dgdgrade2
        '
        Me.dgdgrade2.AllowUserToAddRows = False
        Me.dgdgrade2.AllowUserToDeleteRows = False
        Me.dgdgrade2.AllowUserToOrderColumns = True
        Me.dgdgrade2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdgrade2.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dgdgrade2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdgrade2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Indigo
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdgrade2.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdgrade2.GridColor = System.Drawing.Color.Thistle
        Me.dgdgrade2.Location = New System.Drawing.Point(12, 210)
        Me.dgdgrade2.Name = "dgdgrade2"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdgrade2.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdgrade2.Size = New System.Drawing.Size(776, 193)
        Me.dgdgrade2.TabIndex = 226
        Me.dgdgrade2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.icondeleta
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(492, 562)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(147, 56)
        Me.Button1.TabIndex = 300
        Me.Button1.Text = "CANCELAR OS"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ckbox1
        '
        Me.ckbox1.AutoSize = True
        Me.ckbox1.BackColor = System.Drawing.Color.Transparent
        Me.ckbox1.Checked = True
        Me.ckbox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbox1.ForeColor = System.Drawing.Color.Black
        Me.ckbox1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ckbox1.Location = New System.Drawing.Point(4, 534)
        Me.ckbox1.Name = "ckbox1"
        Me.ckbox1.Size = New System.Drawing.Size(87, 17)
        Me.ckbox1.TabIndex = 279
        Me.ckbox1.Text = "DINHEIRO"
        Me.ckbox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbox1.UseVisualStyleBackColor = False
        '
        'ckbox2
        '
        Me.ckbox2.AutoSize = True
        Me.ckbox2.BackColor = System.Drawing.Color.Transparent
        Me.ckbox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbox2.ForeColor = System.Drawing.Color.Black
        Me.ckbox2.Location = New System.Drawing.Point(101, 534)
        Me.ckbox2.Name = "ckbox2"
        Me.ckbox2.Size = New System.Drawing.Size(76, 17)
        Me.ckbox2.TabIndex = 280
        Me.ckbox2.Text = "CARTÃO"
        Me.ckbox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbox2.UseVisualStyleBackColor = False
        '
        'ckbox3
        '
        Me.ckbox3.AutoSize = True
        Me.ckbox3.BackColor = System.Drawing.Color.Transparent
        Me.ckbox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbox3.ForeColor = System.Drawing.Color.Black
        Me.ckbox3.Location = New System.Drawing.Point(179, 533)
        Me.ckbox3.Name = "ckbox3"
        Me.ckbox3.Size = New System.Drawing.Size(77, 17)
        Me.ckbox3.TabIndex = 281
        Me.ckbox3.Text = "CHEQUE"
        Me.ckbox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbox3.UseVisualStyleBackColor = False
        '
        'nome2
        '
        Me.nome2.AutoSize = True
        Me.nome2.BackColor = System.Drawing.Color.Transparent
        Me.nome2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome2.ForeColor = System.Drawing.Color.Black
        Me.nome2.Location = New System.Drawing.Point(142, 752)
        Me.nome2.Name = "nome2"
        Me.nome2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nome2.Size = New System.Drawing.Size(74, 16)
        Me.nome2.TabIndex = 255
        Me.nome2.Text = "Cartão R$:"
        Me.nome2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nome1
        '
        Me.nome1.AutoSize = True
        Me.nome1.BackColor = System.Drawing.Color.Transparent
        Me.nome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome1.ForeColor = System.Drawing.Color.Black
        Me.nome1.Location = New System.Drawing.Point(304, 491)
        Me.nome1.Name = "nome1"
        Me.nome1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nome1.Size = New System.Drawing.Size(101, 16)
        Me.nome1.TabIndex = 256
        Me.nome1.Text = "  Dinheiro R$:"
        Me.nome1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'valor1
        '
        Me.valor1.BackColor = System.Drawing.Color.GhostWhite
        Me.valor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor1.ForeColor = System.Drawing.Color.Red
        Me.valor1.Location = New System.Drawing.Point(400, 480)
        Me.valor1.Multiline = True
        Me.valor1.Name = "valor1"
        Me.valor1.Size = New System.Drawing.Size(145, 35)
        Me.valor1.TabIndex = 285
        Me.valor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valor2
        '
        Me.valor2.BackColor = System.Drawing.Color.GhostWhite
        Me.valor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor2.ForeColor = System.Drawing.Color.Red
        Me.valor2.Location = New System.Drawing.Point(644, 481)
        Me.valor2.Multiline = True
        Me.valor2.Name = "valor2"
        Me.valor2.Size = New System.Drawing.Size(145, 35)
        Me.valor2.TabIndex = 288
        Me.valor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valor3
        '
        Me.valor3.BackColor = System.Drawing.Color.GhostWhite
        Me.valor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor3.ForeColor = System.Drawing.Color.Red
        Me.valor3.Location = New System.Drawing.Point(400, 517)
        Me.valor3.Multiline = True
        Me.valor3.Name = "valor3"
        Me.valor3.Size = New System.Drawing.Size(145, 35)
        Me.valor3.TabIndex = 286
        Me.valor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nome3
        '
        Me.nome3.AutoSize = True
        Me.nome3.BackColor = System.Drawing.Color.Transparent
        Me.nome3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome3.ForeColor = System.Drawing.Color.Black
        Me.nome3.Location = New System.Drawing.Point(338, 522)
        Me.nome3.Name = "nome3"
        Me.nome3.Size = New System.Drawing.Size(70, 16)
        Me.nome3.TabIndex = 260
        Me.nome3.Text = "Controle:"
        '
        'valor4
        '
        Me.valor4.BackColor = System.Drawing.Color.GhostWhite
        Me.valor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor4.ForeColor = System.Drawing.Color.Red
        Me.valor4.Location = New System.Drawing.Point(644, 518)
        Me.valor4.Multiline = True
        Me.valor4.Name = "valor4"
        Me.valor4.Size = New System.Drawing.Size(145, 35)
        Me.valor4.TabIndex = 289
        Me.valor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nome4
        '
        Me.nome4.AutoSize = True
        Me.nome4.BackColor = System.Drawing.Color.Transparent
        Me.nome4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome4.ForeColor = System.Drawing.Color.Black
        Me.nome4.Location = New System.Drawing.Point(150, 783)
        Me.nome4.Name = "nome4"
        Me.nome4.Size = New System.Drawing.Size(66, 16)
        Me.nome4.TabIndex = 262
        Me.nome4.Text = "Controle:"
        '
        'ckbox4
        '
        Me.ckbox4.AutoSize = True
        Me.ckbox4.BackColor = System.Drawing.Color.Transparent
        Me.ckbox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbox4.ForeColor = System.Drawing.Color.Black
        Me.ckbox4.Location = New System.Drawing.Point(101, 558)
        Me.ckbox4.Name = "ckbox4"
        Me.ckbox4.Size = New System.Drawing.Size(62, 17)
        Me.ckbox4.TabIndex = 282
        Me.ckbox4.Text = "2 CRT"
        Me.ckbox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbox4.UseVisualStyleBackColor = False
        '
        'lbldesc
        '
        Me.lbldesc.BackColor = System.Drawing.Color.GhostWhite
        Me.lbldesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbldesc.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbldesc.Location = New System.Drawing.Point(392, 410)
        Me.lbldesc.Multiline = True
        Me.lbldesc.Name = "lbldesc"
        Me.lbldesc.Size = New System.Drawing.Size(144, 34)
        Me.lbldesc.TabIndex = 37
        Me.lbldesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ckbox5
        '
        Me.ckbox5.AutoSize = True
        Me.ckbox5.BackColor = System.Drawing.Color.Transparent
        Me.ckbox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbox5.ForeColor = System.Drawing.Color.Black
        Me.ckbox5.Location = New System.Drawing.Point(179, 557)
        Me.ckbox5.Name = "ckbox5"
        Me.ckbox5.Size = New System.Drawing.Size(100, 17)
        Me.ckbox5.TabIndex = 283
        Me.ckbox5.Text = "PARCELADO"
        Me.ckbox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbox5.UseVisualStyleBackColor = False
        '
        'cartao1
        '
        Me.cartao1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cartao1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cartao1.FormattingEnabled = True
        Me.cartao1.Location = New System.Drawing.Point(399, 458)
        Me.cartao1.Name = "cartao1"
        Me.cartao1.Size = New System.Drawing.Size(146, 24)
        Me.cartao1.TabIndex = 284
        '
        'cartao2
        '
        Me.cartao2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cartao2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cartao2.FormattingEnabled = True
        Me.cartao2.Location = New System.Drawing.Point(644, 454)
        Me.cartao2.Name = "cartao2"
        Me.cartao2.Size = New System.Drawing.Size(145, 24)
        Me.cartao2.TabIndex = 287
        '
        'txtreceber
        '
        Me.txtreceber.BackColor = System.Drawing.Color.GhostWhite
        Me.txtreceber.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtreceber.ForeColor = System.Drawing.Color.Red
        Me.txtreceber.Location = New System.Drawing.Point(129, 440)
        Me.txtreceber.Multiline = True
        Me.txtreceber.Name = "txtreceber"
        Me.txtreceber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtreceber.Size = New System.Drawing.Size(145, 35)
        Me.txtreceber.TabIndex = 290
        Me.txtreceber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblreceber
        '
        Me.lblreceber.AutoSize = True
        Me.lblreceber.BackColor = System.Drawing.Color.Transparent
        Me.lblreceber.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreceber.ForeColor = System.Drawing.Color.Black
        Me.lblreceber.Location = New System.Drawing.Point(250, 499)
        Me.lblreceber.Name = "lblreceber"
        Me.lblreceber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblreceber.Size = New System.Drawing.Size(102, 18)
        Me.lblreceber.TabIndex = 271
        Me.lblreceber.Text = "Dinheiro R$:"
        Me.lblreceber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltroco
        '
        Me.lbltroco.AutoSize = True
        Me.lbltroco.BackColor = System.Drawing.Color.Transparent
        Me.lbltroco.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltroco.ForeColor = System.Drawing.Color.Black
        Me.lbltroco.Location = New System.Drawing.Point(249, 481)
        Me.lbltroco.Name = "lbltroco"
        Me.lbltroco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbltroco.Size = New System.Drawing.Size(58, 18)
        Me.lbltroco.TabIndex = 273
        Me.lbltroco.Text = "Troco:"
        Me.lbltroco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsub
        '
        Me.lblsub.BackColor = System.Drawing.Color.Ivory
        Me.lblsub.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblsub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblsub.ForeColor = System.Drawing.Color.Red
        Me.lblsub.Location = New System.Drawing.Point(600, -46)
        Me.lblsub.Multiline = True
        Me.lblsub.Name = "lblsub"
        Me.lblsub.ReadOnly = True
        Me.lblsub.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblsub.Size = New System.Drawing.Size(186, 52)
        Me.lblsub.TabIndex = 36
        Me.lblsub.Visible = False
        '
        'lblgeral
        '
        Me.lblgeral.BackColor = System.Drawing.Color.GhostWhite
        Me.lblgeral.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblgeral.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgeral.ForeColor = System.Drawing.Color.Red
        Me.lblgeral.Location = New System.Drawing.Point(642, 409)
        Me.lblgeral.Multiline = True
        Me.lblgeral.Name = "lblgeral"
        Me.lblgeral.ReadOnly = True
        Me.lblgeral.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblgeral.Size = New System.Drawing.Size(144, 34)
        Me.lblgeral.TabIndex = 40
        Me.lblgeral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txttroco
        '
        Me.txttroco.BackColor = System.Drawing.Color.GhostWhite
        Me.txttroco.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttroco.ForeColor = System.Drawing.Color.Red
        Me.txttroco.Location = New System.Drawing.Point(293, 582)
        Me.txttroco.Multiline = True
        Me.txttroco.Name = "txttroco"
        Me.txttroco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttroco.Size = New System.Drawing.Size(145, 35)
        Me.txttroco.TabIndex = 295
        Me.txttroco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EXCLUIR
        '
        Me.EXCLUIR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXCLUIR.Image = My.Resources.Resources.back
        Me.EXCLUIR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EXCLUIR.Location = New System.Drawing.Point(283, 562)
        Me.EXCLUIR.Name = "EXCLUIR"
        Me.EXCLUIR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EXCLUIR.Size = New System.Drawing.Size(155, 56)
        Me.EXCLUIR.TabIndex = 311
        Me.EXCLUIR.Text = "  EXCLUIR OS"
        Me.EXCLUIR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EXCLUIR.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EXCLUIR.UseVisualStyleBackColor = True
        Me.EXCLUIR.Visible = False
        '
        'exc
        '
        Me.exc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.exc.Location = New System.Drawing.Point(321, 534)
        Me.exc.Name = "exc"
        Me.exc.Size = New System.Drawing.Size(40, 38)
        Me.exc.TabIndex = 312
        Me.exc.Text = "EXCLUIR "
        Me.exc.UseVisualStyleBackColor = True
        Me.exc.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.okbuton
        Me.Button3.Location = New System.Drawing.Point(754, 166)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(36, 30)
        Me.Button3.TabIndex = 35
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtfuncionario
        '
        Me.txtfuncionario.BackColor = System.Drawing.Color.Ivory
        Me.txtfuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfuncionario.Location = New System.Drawing.Point(738, 40)
        Me.txtfuncionario.Name = "txtfuncionario"
        Me.txtfuncionario.Size = New System.Drawing.Size(52, 22)
        Me.txtfuncionario.TabIndex = 315
        Me.txtfuncionario.TabStop = False
        Me.txtfuncionario.Visible = False
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(87, 165)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 31)
        Me.Button2.TabIndex = 10
        Me.Button2.TabStop = False
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtagendamento
        '
        Me.txtagendamento.BackColor = System.Drawing.Color.White
        Me.txtagendamento.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtagendamento.Location = New System.Drawing.Point(704, 9)
        Me.txtagendamento.Name = "txtagendamento"
        Me.txtagendamento.Size = New System.Drawing.Size(84, 16)
        Me.txtagendamento.TabIndex = 317
        Me.txtagendamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtagendamento.Visible = False
        '
        'lblpreco
        '
        Me.lblpreco.AutoSize = True
        Me.lblpreco.BackColor = System.Drawing.Color.Transparent
        Me.lblpreco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpreco.ForeColor = System.Drawing.Color.Red
        Me.lblpreco.Location = New System.Drawing.Point(453, 173)
        Me.lblpreco.Name = "lblpreco"
        Me.lblpreco.Size = New System.Drawing.Size(0, 16)
        Me.lblpreco.TabIndex = 318
        '
        'txtid
        '
        Me.txtid.AutoSize = True
        Me.txtid.BackColor = System.Drawing.Color.Transparent
        Me.txtid.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.ForeColor = System.Drawing.Color.Black
        Me.txtid.Location = New System.Drawing.Point(146, 108)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(0, 18)
        Me.txtid.TabIndex = 319
        Me.txtid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'piccaixinha
        '
        Me.piccaixinha.Image = My.Resources.Resources.caixinha
        Me.piccaixinha.Location = New System.Drawing.Point(792, 12)
        Me.piccaixinha.Name = "piccaixinha"
        Me.piccaixinha.Size = New System.Drawing.Size(795, 628)
        Me.piccaixinha.TabIndex = 320
        Me.piccaixinha.TabStop = False
        '
        'txtrettroco
        '
        Me.txtrettroco.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtrettroco.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrettroco.ForeColor = System.Drawing.Color.Red
        Me.txtrettroco.Location = New System.Drawing.Point(522, 143)
        Me.txtrettroco.Multiline = True
        Me.txtrettroco.Name = "txtrettroco"
        Me.txtrettroco.ReadOnly = True
        Me.txtrettroco.Size = New System.Drawing.Size(114, 34)
        Me.txtrettroco.TabIndex = 321
        Me.txtrettroco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btngravacaixinha
        '
        Me.btngravacaixinha.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btngravacaixinha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngravacaixinha.ForeColor = System.Drawing.Color.Black
        Me.btngravacaixinha.Location = New System.Drawing.Point(297, 369)
        Me.btngravacaixinha.Name = "btngravacaixinha"
        Me.btngravacaixinha.Size = New System.Drawing.Size(155, 40)
        Me.btngravacaixinha.TabIndex = 322
        Me.btngravacaixinha.Text = "GRAVAR"
        Me.btngravacaixinha.UseVisualStyleBackColor = True
        '
        'rbcaixinha3
        '
        Me.rbcaixinha3.AutoSize = True
        Me.rbcaixinha3.BackColor = System.Drawing.Color.Transparent
        Me.rbcaixinha3.Checked = True
        Me.rbcaixinha3.Location = New System.Drawing.Point(534, 241)
        Me.rbcaixinha3.Name = "rbcaixinha3"
        Me.rbcaixinha3.Size = New System.Drawing.Size(14, 13)
        Me.rbcaixinha3.TabIndex = 323
        Me.rbcaixinha3.TabStop = True
        Me.rbcaixinha3.UseVisualStyleBackColor = False
        '
        'rbcaixinha2
        '
        Me.rbcaixinha2.AutoSize = True
        Me.rbcaixinha2.BackColor = System.Drawing.Color.Transparent
        Me.rbcaixinha2.Location = New System.Drawing.Point(266, 242)
        Me.rbcaixinha2.Name = "rbcaixinha2"
        Me.rbcaixinha2.Size = New System.Drawing.Size(14, 13)
        Me.rbcaixinha2.TabIndex = 324
        Me.rbcaixinha2.UseVisualStyleBackColor = False
        '
        'rbcaixinha1
        '
        Me.rbcaixinha1.AutoSize = True
        Me.rbcaixinha1.BackColor = System.Drawing.Color.Transparent
        Me.rbcaixinha1.Location = New System.Drawing.Point(93, 241)
        Me.rbcaixinha1.Name = "rbcaixinha1"
        Me.rbcaixinha1.Size = New System.Drawing.Size(14, 13)
        Me.rbcaixinha1.TabIndex = 325
        Me.rbcaixinha1.UseVisualStyleBackColor = False
        '
        'gradefuncionario
        '
        Me.gradefuncionario.AllowUserToAddRows = False
        Me.gradefuncionario.AllowUserToDeleteRows = False
        Me.gradefuncionario.AllowUserToResizeColumns = False
        Me.gradefuncionario.AllowUserToResizeRows = False
        Me.gradefuncionario.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradefuncionario.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradefuncionario.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.gradefuncionario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Indigo
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gradefuncionario.DefaultCellStyle = DataGridViewCellStyle5
        Me.gradefuncionario.Location = New System.Drawing.Point(61, 344)
        Me.gradefuncionario.Name = "gradefuncionario"
        Me.gradefuncionario.Size = New System.Drawing.Size(578, 92)
        Me.gradefuncionario.TabIndex = 326
        '
        'btngravaprofi
        '
        Me.btngravaprofi.Location = New System.Drawing.Point(645, 344)
        Me.btngravaprofi.Name = "btngravaprofi"
        Me.btngravaprofi.Size = New System.Drawing.Size(89, 94)
        Me.btngravaprofi.TabIndex = 327
        Me.btngravaprofi.Text = "GRAVAR"
        Me.btngravaprofi.UseVisualStyleBackColor = True
        '
        'labeloque
        '
        Me.labeloque.AutoSize = True
        Me.labeloque.BackColor = System.Drawing.Color.Transparent
        Me.labeloque.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeloque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labeloque.Location = New System.Drawing.Point(64, 285)
        Me.labeloque.Name = "labeloque"
        Me.labeloque.Size = New System.Drawing.Size(315, 19)
        Me.labeloque.TabIndex = 328
        Me.labeloque.Text = "O que você deseja fazer com a caxinha?"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton1.Location = New System.Drawing.Point(7, 6)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(284, 20)
        Me.RadioButton1.TabIndex = 329
        Me.RadioButton1.Text = "Dividir pelos participantes da Comanda?"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton2.Location = New System.Drawing.Point(388, 5)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(187, 20)
        Me.RadioButton2.TabIndex = 330
        Me.RadioButton2.Text = "Selecionar manualmente"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'panelprofissional
        '
        Me.panelprofissional.BackColor = System.Drawing.Color.GhostWhite
        Me.panelprofissional.Controls.Add(Me.RadioButton1)
        Me.panelprofissional.Controls.Add(Me.RadioButton2)
        Me.panelprofissional.Location = New System.Drawing.Point(61, 309)
        Me.panelprofissional.Name = "panelprofissional"
        Me.panelprofissional.Size = New System.Drawing.Size(673, 30)
        Me.panelprofissional.TabIndex = 331
        '
        'lblexpress
        '
        Me.lblexpress.AutoSize = True
        Me.lblexpress.BackColor = System.Drawing.Color.Transparent
        Me.lblexpress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblexpress.ForeColor = System.Drawing.Color.Black
        Me.lblexpress.Location = New System.Drawing.Point(545, 492)
        Me.lblexpress.Name = "lblexpress"
        Me.lblexpress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblexpress.Size = New System.Drawing.Size(101, 16)
        Me.lblexpress.TabIndex = 332
        Me.lblexpress.Text = "  Dinheiro R$:"
        Me.lblexpress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fidelidade
        '
        Me.fidelidade.AutoSize = True
        Me.fidelidade.BackColor = System.Drawing.Color.Transparent
        Me.fidelidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fidelidade.ForeColor = System.Drawing.Color.Black
        Me.fidelidade.Location = New System.Drawing.Point(226, 590)
        Me.fidelidade.Name = "fidelidade"
        Me.fidelidade.Size = New System.Drawing.Size(99, 17)
        Me.fidelidade.TabIndex = 333
        Me.fidelidade.Text = "FIDELIDADE"
        Me.fidelidade.UseVisualStyleBackColor = False
        Me.fidelidade.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Red
        Me.CheckBox1.Location = New System.Drawing.Point(69, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox1.TabIndex = 335
        Me.CheckBox1.Text = "IMPRIMIR"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.Visible = False
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PrintPreviewControl1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(337, -44)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(238, 67)
        Me.PrintPreviewControl1.TabIndex = 336
        Me.PrintPreviewControl1.Visible = False
        Me.PrintPreviewControl1.Zoom = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(85, 422)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 51)
        Me.Label1.TabIndex = 337
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtnome
        '
        Me.txtnome.AutoSize = True
        Me.txtnome.BackColor = System.Drawing.Color.Transparent
        Me.txtnome.Font = New System.Drawing.Font("Verdana", 13.0!)
        Me.txtnome.ForeColor = System.Drawing.Color.Black
        Me.txtnome.Location = New System.Drawing.Point(290, 105)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(0, 22)
        Me.txtnome.TabIndex = 339
        Me.txtnome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'consultapagos
        '
        Me.consultapagos.Image = My.Resources.Resources.consultapagos_fw
        Me.consultapagos.Location = New System.Drawing.Point(5000, 482)
        Me.consultapagos.Name = "consultapagos"
        Me.consultapagos.Size = New System.Drawing.Size(274, 134)
        Me.consultapagos.TabIndex = 340
        Me.consultapagos.TabStop = False
        '
        'ckgiftcard
        '
        Me.ckgiftcard.AutoSize = True
        Me.ckgiftcard.BackColor = System.Drawing.Color.Transparent
        Me.ckgiftcard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckgiftcard.ForeColor = System.Drawing.Color.Black
        Me.ckgiftcard.Location = New System.Drawing.Point(215, 590)
        Me.ckgiftcard.Name = "ckgiftcard"
        Me.ckgiftcard.Size = New System.Drawing.Size(92, 17)
        Me.ckgiftcard.TabIndex = 341
        Me.ckgiftcard.Text = "GIFT CARD"
        Me.ckgiftcard.UseVisualStyleBackColor = False
        Me.ckgiftcard.Visible = False
        '
        'num1
        '
        Me.num1.Location = New System.Drawing.Point(360, 456)
        Me.num1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num1.Name = "num1"
        Me.num1.Size = New System.Drawing.Size(36, 20)
        Me.num1.TabIndex = 342
        Me.num1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num2
        '
        Me.num2.Location = New System.Drawing.Point(603, 456)
        Me.num2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num2.Name = "num2"
        Me.num2.Size = New System.Drawing.Size(36, 20)
        Me.num2.TabIndex = 343
        Me.num2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'panelcard
        '
        Me.panelcard.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.panelcard.BackgroundImage = My.Resources.Resources.fundogeral
        Me.panelcard.Controls.Add(Me.Label7)
        Me.panelcard.Controls.Add(Me.Button5)
        Me.panelcard.Controls.Add(Me.Button4)
        Me.panelcard.Controls.Add(Me.TextBox1)
        Me.panelcard.Controls.Add(Me.Label2)
        Me.panelcard.Location = New System.Drawing.Point(252, 240)
        Me.panelcard.Name = "panelcard"
        Me.panelcard.Size = New System.Drawing.Size(345, 155)
        Me.panelcard.TabIndex = 344
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(29, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(299, 18)
        Me.Label7.TabIndex = 351
        Me.Label7.Text = "Insira o número do Gift Card ou Senha"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Image = My.Resources.Resources.Custom_Icon_Design_Mono_General_1_Back2
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button5.Location = New System.Drawing.Point(45, 96)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(113, 43)
        Me.Button5.TabIndex = 347
        Me.Button5.Text = "CANCELAR"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = My.Resources.Resources.Icons8_Android_Shopping_card_in_use
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button4.Location = New System.Drawing.Point(186, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 43)
        Me.Button4.TabIndex = 345
        Me.Button4.Text = "CARREGAR"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(139, 50)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(159, 26)
        Me.TextBox1.TabIndex = 346
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(50, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(89, 16)
        Me.Label2.TabIndex = 345
        Me.Label2.Text = "Nº Gift Card"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panelfinaliza
        '
        Me.panelfinaliza.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.panelfinaliza.BackgroundImage = My.Resources.Resources.fundogeral
        Me.panelfinaliza.Controls.Add(Me.labelgift)
        Me.panelfinaliza.Controls.Add(Me.giftrestante)
        Me.panelfinaliza.Controls.Add(Me.Label5)
        Me.panelfinaliza.Controls.Add(Me.Button8)
        Me.panelfinaliza.Controls.Add(Me.Button9)
        Me.panelfinaliza.Location = New System.Drawing.Point(292, 242)
        Me.panelfinaliza.Name = "panelfinaliza"
        Me.panelfinaliza.Size = New System.Drawing.Size(257, 118)
        Me.panelfinaliza.TabIndex = 350
        Me.panelfinaliza.Visible = False
        '
        'labelgift
        '
        Me.labelgift.AutoSize = True
        Me.labelgift.BackColor = System.Drawing.Color.Transparent
        Me.labelgift.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelgift.ForeColor = System.Drawing.Color.Red
        Me.labelgift.Location = New System.Drawing.Point(130, 33)
        Me.labelgift.Name = "labelgift"
        Me.labelgift.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labelgift.Size = New System.Drawing.Size(66, 18)
        Me.labelgift.TabIndex = 351
        Me.labelgift.Text = "labelgift"
        Me.labelgift.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.labelgift.Visible = False
        '
        'giftrestante
        '
        Me.giftrestante.AutoSize = True
        Me.giftrestante.BackColor = System.Drawing.Color.Transparent
        Me.giftrestante.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftrestante.ForeColor = System.Drawing.Color.Black
        Me.giftrestante.Location = New System.Drawing.Point(49, 35)
        Me.giftrestante.Name = "giftrestante"
        Me.giftrestante.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.giftrestante.Size = New System.Drawing.Size(81, 18)
        Me.giftrestante.TabIndex = 350
        Me.giftrestante.Text = "Gift Card:"
        Me.giftrestante.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.giftrestante.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(19, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(227, 20)
        Me.Label5.TabIndex = 348
        Me.Label5.Text = "Finalizando o Recebimento"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Image = My.Resources.Resources.Custom_Icon_Design_Mono_General_1_Back
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(13, 65)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(108, 42)
        Me.Button8.TabIndex = 349
        Me.Button8.Text = "VOLTA"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Image = My.Resources.Resources.Aha_Soft_Business_Toolbar_Payment
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button9.Location = New System.Drawing.Point(136, 65)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(108, 42)
        Me.Button9.TabIndex = 349
        Me.Button9.Text = "RECEBER"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        '
        'panelpagamento
        '
        Me.panelpagamento.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.panelpagamento.BackgroundImage = My.Resources.Resources.fundogeral
        Me.panelpagamento.Controls.Add(Me.txtgranafalta)
        Me.panelpagamento.Controls.Add(Me.Label6)
        Me.panelpagamento.Controls.Add(Me.Label4)
        Me.panelpagamento.Controls.Add(Me.Button7)
        Me.panelpagamento.Controls.Add(Me.Button6)
        Me.panelpagamento.Controls.Add(Me.num3)
        Me.panelpagamento.Controls.Add(Me.combocard)
        Me.panelpagamento.Controls.Add(Me.Label3)
        Me.panelpagamento.Controls.Add(Me.RadioButton5)
        Me.panelpagamento.Controls.Add(Me.RadioButton4)
        Me.panelpagamento.Controls.Add(Me.RadioButton3)
        Me.panelpagamento.Location = New System.Drawing.Point(273, 210)
        Me.panelpagamento.Name = "panelpagamento"
        Me.panelpagamento.Size = New System.Drawing.Size(285, 174)
        Me.panelpagamento.TabIndex = 348
        '
        'txtgranafalta
        '
        Me.txtgranafalta.AutoSize = True
        Me.txtgranafalta.BackColor = System.Drawing.Color.Transparent
        Me.txtgranafalta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgranafalta.ForeColor = System.Drawing.Color.Black
        Me.txtgranafalta.Location = New System.Drawing.Point(189, 38)
        Me.txtgranafalta.Name = "txtgranafalta"
        Me.txtgranafalta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtgranafalta.Size = New System.Drawing.Size(16, 16)
        Me.txtgranafalta.TabIndex = 351
        Me.txtgranafalta.Text = "0"
        Me.txtgranafalta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(232, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(35, 16)
        Me.Label6.TabIndex = 350
        Me.Label6.Text = "Nº P"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(278, 18)
        Me.Label4.TabIndex = 348
        Me.Label4.Text = "Complemento de pagamento Gift Card"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Image = My.Resources.Resources.Custom_Icon_Design_Mono_General_1_Back1
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(38, 125)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(108, 42)
        Me.Button7.TabIndex = 349
        Me.Button7.Text = "VOLTA"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Image = My.Resources.Resources.Aha_Soft_Business_Toolbar_Payment1
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button6.Location = New System.Drawing.Point(165, 125)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(108, 42)
        Me.Button6.TabIndex = 349
        Me.Button6.Text = "RECEBER"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'num3
        '
        Me.num3.Location = New System.Drawing.Point(233, 96)
        Me.num3.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num3.Name = "num3"
        Me.num3.Size = New System.Drawing.Size(42, 20)
        Me.num3.TabIndex = 349
        Me.num3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'combocard
        '
        Me.combocard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combocard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combocard.FormattingEnabled = True
        Me.combocard.Location = New System.Drawing.Point(81, 95)
        Me.combocard.Name = "combocard"
        Me.combocard.Size = New System.Drawing.Size(142, 24)
        Me.combocard.TabIndex = 349
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(122, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 345
        Me.Label3.Text = "Valor R$:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton5.Location = New System.Drawing.Point(13, 66)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(68, 17)
        Me.RadioButton5.TabIndex = 349
        Me.RadioButton5.Text = "Cheque"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton4.Location = New System.Drawing.Point(13, 96)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton4.TabIndex = 348
        Me.RadioButton4.Text = "Cartão"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(13, 38)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton3.TabIndex = 347
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Dinheiro"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'np2
        '
        Me.np2.AutoSize = True
        Me.np2.BackColor = System.Drawing.Color.Transparent
        Me.np2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.np2.ForeColor = System.Drawing.Color.Black
        Me.np2.Location = New System.Drawing.Point(565, 458)
        Me.np2.Name = "np2"
        Me.np2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.np2.Size = New System.Drawing.Size(35, 16)
        Me.np2.TabIndex = 351
        Me.np2.Text = "Nº P"
        Me.np2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'np1
        '
        Me.np1.AutoSize = True
        Me.np1.BackColor = System.Drawing.Color.Transparent
        Me.np1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.np1.ForeColor = System.Drawing.Color.Black
        Me.np1.Location = New System.Drawing.Point(321, 458)
        Me.np1.Name = "np1"
        Me.np1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.np1.Size = New System.Drawing.Size(35, 16)
        Me.np1.TabIndex = 352
        Me.np1.Text = "Nº P"
        Me.np1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'identradaproduto
        '
        Me.identradaproduto.BackColor = System.Drawing.Color.Ivory
        Me.identradaproduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.identradaproduto.Location = New System.Drawing.Point(415, 29)
        Me.identradaproduto.Name = "identradaproduto"
        Me.identradaproduto.Size = New System.Drawing.Size(135, 22)
        Me.identradaproduto.TabIndex = 353
        Me.identradaproduto.TabStop = False
        Me.identradaproduto.Visible = False
        '
        'ckcortesia
        '
        Me.ckcortesia.AutoSize = True
        Me.ckcortesia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckcortesia.ForeColor = System.Drawing.Color.Black
        Me.ckcortesia.Location = New System.Drawing.Point(5, 590)
        Me.ckcortesia.Name = "ckcortesia"
        Me.ckcortesia.Size = New System.Drawing.Size(93, 19)
        Me.ckcortesia.TabIndex = 354
        Me.ckcortesia.Text = "CORTESIA"
        Me.ckcortesia.UseVisualStyleBackColor = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'txtos
        '
        Me.txtos.BackColor = System.Drawing.Color.Ivory
        Me.txtos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtos.Location = New System.Drawing.Point(12, 65)
        Me.txtos.Name = "txtos"
        Me.txtos.Size = New System.Drawing.Size(127, 22)
        Me.txtos.TabIndex = 355
        Me.txtos.TabStop = False
        Me.txtos.Visible = False
        '
        'idagendagrade
        '
        Me.idagendagrade.BackColor = System.Drawing.Color.Ivory
        Me.idagendagrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idagendagrade.Location = New System.Drawing.Point(212, 1)
        Me.idagendagrade.Name = "idagendagrade"
        Me.idagendagrade.Size = New System.Drawing.Size(66, 22)
        Me.idagendagrade.TabIndex = 356
        Me.idagendagrade.TabStop = False
        Me.idagendagrade.Visible = False
        '
        'servicograde
        '
        Me.servicograde.BackColor = System.Drawing.Color.Ivory
        Me.servicograde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servicograde.Location = New System.Drawing.Point(269, -16)
        Me.servicograde.Name = "servicograde"
        Me.servicograde.Size = New System.Drawing.Size(66, 22)
        Me.servicograde.TabIndex = 357
        Me.servicograde.TabStop = False
        Me.servicograde.Visible = False
        '
        'datagrade
        '
        Me.datagrade.BackColor = System.Drawing.Color.Ivory
        Me.datagrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datagrade.Location = New System.Drawing.Point(401, -16)
        Me.datagrade.Name = "datagrade"
        Me.datagrade.Size = New System.Drawing.Size(66, 22)
        Me.datagrade.TabIndex = 358
        Me.datagrade.TabStop = False
        Me.datagrade.Visible = False
        '
        'horagrade
        '
        Me.horagrade.BackColor = System.Drawing.Color.Ivory
        Me.horagrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horagrade.Location = New System.Drawing.Point(476, -16)
        Me.horagrade.Name = "horagrade"
        Me.horagrade.Size = New System.Drawing.Size(66, 22)
        Me.horagrade.TabIndex = 359
        Me.horagrade.TabStop = False
        Me.horagrade.Visible = False
        '
        'produtograde
        '
        Me.produtograde.BackColor = System.Drawing.Color.Ivory
        Me.produtograde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.produtograde.Location = New System.Drawing.Point(558, -17)
        Me.produtograde.Name = "produtograde"
        Me.produtograde.Size = New System.Drawing.Size(66, 22)
        Me.produtograde.TabIndex = 360
        Me.produtograde.TabStop = False
        Me.produtograde.Visible = False
        '
        'txtsabeahora
        '
        Me.txtsabeahora.BackColor = System.Drawing.Color.Ivory
        Me.txtsabeahora.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsabeahora.Location = New System.Drawing.Point(145, -2)
        Me.txtsabeahora.Name = "txtsabeahora"
        Me.txtsabeahora.Size = New System.Drawing.Size(66, 22)
        Me.txtsabeahora.TabIndex = 361
        Me.txtsabeahora.TabStop = False
        Me.txtsabeahora.Visible = False
        '
        'txtbarra
        '
        Me.txtbarra.BackColor = System.Drawing.Color.Ivory
        Me.txtbarra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbarra.Location = New System.Drawing.Point(145, 65)
        Me.txtbarra.Name = "txtbarra"
        Me.txtbarra.Size = New System.Drawing.Size(66, 22)
        Me.txtbarra.TabIndex = 362
        Me.txtbarra.TabStop = False
        Me.txtbarra.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(4, 506)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 363
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'rotulo
        '
        Me.rotulo.AutoSize = True
        Me.rotulo.BackColor = System.Drawing.Color.Transparent
        Me.rotulo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rotulo.ForeColor = System.Drawing.Color.Black
        Me.rotulo.Location = New System.Drawing.Point(19, 504)
        Me.rotulo.Name = "rotulo"
        Me.rotulo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rotulo.Size = New System.Drawing.Size(12, 16)
        Me.rotulo.TabIndex = 364
        Me.rotulo.Text = ":"
        Me.rotulo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nomefunc
        '
        Me.nomefunc.BackColor = System.Drawing.Color.Ivory
        Me.nomefunc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomefunc.Location = New System.Drawing.Point(1, 12)
        Me.nomefunc.Name = "nomefunc"
        Me.nomefunc.Size = New System.Drawing.Size(90, 22)
        Me.nomefunc.TabIndex = 365
        Me.nomefunc.TabStop = False
        Me.nomefunc.Visible = False
        '
        'labelagendamento
        '
        Me.labelagendamento.AutoSize = True
        Me.labelagendamento.BackColor = System.Drawing.Color.Transparent
        Me.labelagendamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelagendamento.ForeColor = System.Drawing.Color.Black
        Me.labelagendamento.Location = New System.Drawing.Point(5, 109)
        Me.labelagendamento.Name = "labelagendamento"
        Me.labelagendamento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labelagendamento.Size = New System.Drawing.Size(133, 16)
        Me.labelagendamento.TabIndex = 366
        Me.labelagendamento.Text = "  Nº Agendamento"
        Me.labelagendamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btpdv
        '
        Me.btpdv.Image = CType(resources.GetObject("btpdv.Image"), System.Drawing.Image)
        Me.btpdv.Location = New System.Drawing.Point(89, 98)
        Me.btpdv.Name = "btpdv"
        Me.btpdv.Size = New System.Drawing.Size(32, 31)
        Me.btpdv.TabIndex = 369
        Me.btpdv.TabStop = False
        Me.btpdv.Text = "..."
        Me.btpdv.UseVisualStyleBackColor = True
        '
        'txtcliente
        '
        Me.txtcliente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtcliente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcliente.ForeColor = System.Drawing.Color.Black
        Me.txtcliente.Location = New System.Drawing.Point(21, 104)
        Me.txtcliente.Name = "txtcliente"
        Me.txtcliente.Size = New System.Drawing.Size(47, 22)
        Me.txtcliente.TabIndex = 368
        '
        'nomecli
        '
        Me.nomecli.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nomecli.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.nomecli.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomecli.ForeColor = System.Drawing.Color.Black
        Me.nomecli.Location = New System.Drawing.Point(178, 107)
        Me.nomecli.Name = "nomecli"
        Me.nomecli.Size = New System.Drawing.Size(498, 20)
        Me.nomecli.TabIndex = 370
        Me.nomecli.Text = "                                                                                " & _
            "              "
        '
        'escolha
        '
        Me.escolha.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.escolha.Controls.Add(Me.Button10)
        Me.escolha.Controls.Add(Me.RadioButton7)
        Me.escolha.Controls.Add(Me.RadioButton6)
        Me.escolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.escolha.ForeColor = System.Drawing.Color.GhostWhite
        Me.escolha.Location = New System.Drawing.Point(264, 229)
        Me.escolha.Name = "escolha"
        Me.escolha.Size = New System.Drawing.Size(316, 152)
        Me.escolha.TabIndex = 352
        Me.escolha.TabStop = False
        Me.escolha.Text = "Selecione a opção desejada"
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button10.Location = New System.Drawing.Point(66, 110)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(180, 29)
        Me.Button10.TabIndex = 2
        Me.Button10.Text = "Fecha / Cancela"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.ForeColor = System.Drawing.Color.White
        Me.RadioButton7.Location = New System.Drawing.Point(29, 67)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(257, 22)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Finalizar somente este item"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.ForeColor = System.Drawing.Color.White
        Me.RadioButton6.Location = New System.Drawing.Point(30, 35)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(200, 22)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Remover selecionado"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'iditenspedidos
        '
        Me.iditenspedidos.BackColor = System.Drawing.Color.White
        Me.iditenspedidos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iditenspedidos.Location = New System.Drawing.Point(581, 18)
        Me.iditenspedidos.Name = "iditenspedidos"
        Me.iditenspedidos.Size = New System.Drawing.Size(84, 16)
        Me.iditenspedidos.TabIndex = 371
        Me.iditenspedidos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.iditenspedidos.Visible = False
        '
        'btrecibo
        '
        Me.btrecibo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btrecibo.ForeColor = System.Drawing.Color.Black
        Me.btrecibo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btrecibo.Location = New System.Drawing.Point(280, 560)
        Me.btrecibo.Name = "btrecibo"
        Me.btrecibo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btrecibo.Size = New System.Drawing.Size(78, 30)
        Me.btrecibo.TabIndex = 372
        Me.btrecibo.Text = "RECIBO A"
        Me.btrecibo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btrecibo.UseVisualStyleBackColor = False
        '
        'btnfinaliza
        '
        Me.btnfinaliza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfinaliza.ForeColor = System.Drawing.Color.Black
        Me.btnfinaliza.Image = My.Resources.Resources.adicionar
        Me.btnfinaliza.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnfinaliza.Location = New System.Drawing.Point(642, 561)
        Me.btnfinaliza.Name = "btnfinaliza"
        Me.btnfinaliza.Size = New System.Drawing.Size(147, 56)
        Me.btnfinaliza.TabIndex = 310
        Me.btnfinaliza.Text = "FINALIZA OS"
        Me.btnfinaliza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfinaliza.UseVisualStyleBackColor = True
        '
        'faturado
        '
        Me.faturado.AutoSize = True
        Me.faturado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.faturado.ForeColor = System.Drawing.Color.Black
        Me.faturado.Location = New System.Drawing.Point(101, 590)
        Me.faturado.Name = "faturado"
        Me.faturado.Size = New System.Drawing.Size(98, 19)
        Me.faturado.TabIndex = 373
        Me.faturado.Text = "FATURADO"
        Me.faturado.UseVisualStyleBackColor = True
        '
        'btrecibo2
        '
        Me.btrecibo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btrecibo2.ForeColor = System.Drawing.Color.Black
        Me.btrecibo2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btrecibo2.Location = New System.Drawing.Point(366, 560)
        Me.btrecibo2.Name = "btrecibo2"
        Me.btrecibo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btrecibo2.Size = New System.Drawing.Size(78, 30)
        Me.btrecibo2.TabIndex = 374
        Me.btrecibo2.Text = "RECIBO B"
        Me.btrecibo2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btrecibo2.UseVisualStyleBackColor = False
        '
        'txtlongitude
        '
        Me.txtlongitude.BackColor = System.Drawing.Color.Ivory
        Me.txtlongitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlongitude.Location = New System.Drawing.Point(367, 65)
        Me.txtlongitude.Name = "txtlongitude"
        Me.txtlongitude.Size = New System.Drawing.Size(153, 22)
        Me.txtlongitude.TabIndex = 376
        Me.txtlongitude.TabStop = False
        Me.txtlongitude.Visible = False
        '
        'txtlatitude
        '
        Me.txtlatitude.BackColor = System.Drawing.Color.Ivory
        Me.txtlatitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlatitude.Location = New System.Drawing.Point(234, 65)
        Me.txtlatitude.Name = "txtlatitude"
        Me.txtlatitude.Size = New System.Drawing.Size(127, 22)
        Me.txtlatitude.TabIndex = 375
        Me.txtlatitude.TabStop = False
        Me.txtlatitude.Visible = False
        '
        'txthora
        '
        Me.txthora.BackColor = System.Drawing.Color.Ivory
        Me.txthora.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthora.Location = New System.Drawing.Point(145, 40)
        Me.txthora.Name = "txthora"
        Me.txthora.Size = New System.Drawing.Size(66, 22)
        Me.txthora.TabIndex = 377
        Me.txthora.TabStop = False
        Me.txthora.Visible = False
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(281, 591)
        Me.Button11.Name = "Button11"
        Me.Button11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button11.Size = New System.Drawing.Size(78, 30)
        Me.Button11.TabIndex = 378
        Me.Button11.Text = "LAUDO"
        Me.Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(366, 592)
        Me.Button12.Name = "Button12"
        Me.Button12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button12.Size = New System.Drawing.Size(78, 30)
        Me.Button12.TabIndex = 379
        Me.Button12.Text = "ORÇA"
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.boneco)
        Me.Panel6.Controls.Add(Me.Button17)
        Me.Panel6.Controls.Add(Me.gravaavatar)
        Me.Panel6.Controls.Add(Me.gridbonecos)
        Me.Panel6.Location = New System.Drawing.Point(65, 109)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(667, 403)
        Me.Panel6.TabIndex = 715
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
        Me.boneco.Visible = False
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(365, 357)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(164, 32)
        Me.Button17.TabIndex = 112
        Me.Button17.Text = "CRIAR HTML"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'gravaavatar
        '
        Me.gravaavatar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gravaavatar.ForeColor = System.Drawing.Color.Black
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
        'itensagendados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.itensagendados2
        Me.ClientSize = New System.Drawing.Size(796, 621)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.txthora)
        Me.Controls.Add(Me.txtlongitude)
        Me.Controls.Add(Me.txtlatitude)
        Me.Controls.Add(Me.btrecibo2)
        Me.Controls.Add(Me.consultapagos)
        Me.Controls.Add(Me.faturado)
        Me.Controls.Add(Me.escolha)
        Me.Controls.Add(Me.btrecibo)
        Me.Controls.Add(Me.piccaixinha)
        Me.Controls.Add(Me.iditenspedidos)
        Me.Controls.Add(Me.nomecli)
        Me.Controls.Add(Me.txtrettroco)
        Me.Controls.Add(Me.labeloque)
        Me.Controls.Add(Me.btngravacaixinha)
        Me.Controls.Add(Me.btngravaprofi)
        Me.Controls.Add(Me.gradefuncionario)
        Me.Controls.Add(Me.rbcaixinha1)
        Me.Controls.Add(Me.rbcaixinha2)
        Me.Controls.Add(Me.rbcaixinha3)
        Me.Controls.Add(Me.panelprofissional)
        Me.Controls.Add(Me.nomefunc)
        Me.Controls.Add(Me.txtbarra)
        Me.Controls.Add(Me.txtsabeahora)
        Me.Controls.Add(Me.produtograde)
        Me.Controls.Add(Me.horagrade)
        Me.Controls.Add(Me.datagrade)
        Me.Controls.Add(Me.servicograde)
        Me.Controls.Add(Me.idagendagrade)
        Me.Controls.Add(Me.txtos)
        Me.Controls.Add(Me.identradaproduto)
        Me.Controls.Add(Me.txtnome)
        Me.Controls.Add(Me.lblpreco)
        Me.Controls.Add(Me.txtagendamento)
        Me.Controls.Add(Me.txtfuncionario)
        Me.Controls.Add(Me.EXCLUIR)
        Me.Controls.Add(Me.txttroco)
        Me.Controls.Add(Me.txtreceber)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnfinaliza)
        Me.Controls.Add(Me.txtdescricao)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtdesc)
        Me.Controls.Add(Me.txtqtd)
        Me.Controls.Add(Me.lblest)
        Me.Controls.Add(Me.lblsub2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.lblgeral)
        Me.Controls.Add(Me.cartao2)
        Me.Controls.Add(Me.valor4)
        Me.Controls.Add(Me.valor2)
        Me.Controls.Add(Me.valor3)
        Me.Controls.Add(Me.cartao1)
        Me.Controls.Add(Me.lbldesc)
        Me.Controls.Add(Me.nome3)
        Me.Controls.Add(Me.valor1)
        Me.Controls.Add(Me.nome1)
        Me.Controls.Add(Me.nome4)
        Me.Controls.Add(Me.nome2)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.lblexpress)
        Me.Controls.Add(Me.lblsub)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.exc)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.num1)
        Me.Controls.Add(Me.num2)
        Me.Controls.Add(Me.np1)
        Me.Controls.Add(Me.np2)
        Me.Controls.Add(Me.ckcortesia)
        Me.Controls.Add(Me.lbltroco)
        Me.Controls.Add(Me.lblreceber)
        Me.Controls.Add(Me.ckbox5)
        Me.Controls.Add(Me.ckbox1)
        Me.Controls.Add(Me.ckbox3)
        Me.Controls.Add(Me.ckbox2)
        Me.Controls.Add(Me.ckbox4)
        Me.Controls.Add(Me.fidelidade)
        Me.Controls.Add(Me.ckgiftcard)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.rotulo)
        Me.Controls.Add(Me.btpdv)
        Me.Controls.Add(Me.txtcliente)
        Me.Controls.Add(Me.dgdgrade2)
        Me.Controls.Add(Me.panelfinaliza)
        Me.Controls.Add(Me.panelcard)
        Me.Controls.Add(Me.panelpagamento)
        Me.Controls.Add(Me.labelagendamento)
        Me.ForeColor = System.Drawing.Color.Indigo
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(806, 660)
        Me.Name = "itensagendados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FECHAMENTO COMANDA"
        CType(Me.dgdgrade2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccaixinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradefuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelprofissional.ResumeLayout(False)
        Me.panelprofissional.PerformLayout()
        CType(Me.consultapagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelcard.ResumeLayout(False)
        Me.panelcard.PerformLayout()
        Me.panelfinaliza.ResumeLayout(False)
        Me.panelfinaliza.PerformLayout()
        Me.panelpagamento.ResumeLayout(False)
        Me.panelpagamento.PerformLayout()
        CType(Me.num3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.escolha.ResumeLayout(False)
        Me.escolha.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.boneco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridbonecos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
