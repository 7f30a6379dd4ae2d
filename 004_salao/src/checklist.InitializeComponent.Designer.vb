Partial Class checklist
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(checklist))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnimprimir = New System.Windows.Forms.ToolStripButton()
        Me.txtcondutor = New System.Windows.Forms.ComboBox()
        Me.txtkm = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtidchecklist = New System.Windows.Forms.Label()
        Me.txtidcondutor = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cbmacaco = New System.Windows.Forms.ComboBox()
        Me.cbchave = New System.Windows.Forms.ComboBox()
        Me.cbpiscadia = New System.Windows.Forms.ComboBox()
        Me.cbtriangulo = New System.Windows.Forms.ComboBox()
        Me.cbpiscatras = New System.Windows.Forms.ComboBox()
        Me.cblanternas = New System.Windows.Forms.ComboBox()
        Me.cbfaroisnebli = New System.Windows.Forms.ComboBox()
        Me.cbfaroisdia = New System.Windows.Forms.ComboBox()
        Me.cbparabrisa = New System.Windows.Forms.ComboBox()
        Me.cbrodastras = New System.Windows.Forms.ComboBox()
        Me.cbcinto = New System.Windows.Forms.ComboBox()
        Me.cbretroex = New System.Windows.Forms.ComboBox()
        Me.cbretroin = New System.Windows.Forms.ComboBox()
        Me.cbtetoex = New System.Windows.Forms.ComboBox()
        Me.cbtetoin = New System.Windows.Forms.ComboBox()
        Me.cbdoc = New System.Windows.Forms.ComboBox()
        Me.cbradio = New System.Windows.Forms.ComboBox()
        Me.cbtapetes = New System.Windows.Forms.ComboBox()
        Me.cbbancostras = New System.Windows.Forms.ComboBox()
        Me.cbrodasdia = New System.Windows.Forms.ComboBox()
        Me.cbbancosdia = New System.Windows.Forms.ComboBox()
        Me.cbextintor = New System.Windows.Forms.ComboBox()
        Me.txtobs = New System.Windows.Forms.TextBox()
        Me.ck32 = New System.Windows.Forms.CheckBox()
        Me.ck28 = New System.Windows.Forms.CheckBox()
        Me.ck27 = New System.Windows.Forms.CheckBox()
        Me.ck26 = New System.Windows.Forms.CheckBox()
        Me.ck25 = New System.Windows.Forms.CheckBox()
        Me.ck31 = New System.Windows.Forms.CheckBox()
        Me.ck30 = New System.Windows.Forms.CheckBox()
        Me.ck29 = New System.Windows.Forms.CheckBox()
        Me.ck24 = New System.Windows.Forms.CheckBox()
        Me.ck23 = New System.Windows.Forms.CheckBox()
        Me.ck22 = New System.Windows.Forms.CheckBox()
        Me.ck18 = New System.Windows.Forms.CheckBox()
        Me.ck17 = New System.Windows.Forms.CheckBox()
        Me.ck16 = New System.Windows.Forms.CheckBox()
        Me.ck21 = New System.Windows.Forms.CheckBox()
        Me.ck9 = New System.Windows.Forms.CheckBox()
        Me.ck8 = New System.Windows.Forms.CheckBox()
        Me.ck20 = New System.Windows.Forms.CheckBox()
        Me.ck15 = New System.Windows.Forms.CheckBox()
        Me.ck19 = New System.Windows.Forms.CheckBox()
        Me.ck13 = New System.Windows.Forms.CheckBox()
        Me.ck14 = New System.Windows.Forms.CheckBox()
        Me.ck12 = New System.Windows.Forms.CheckBox()
        Me.ck10 = New System.Windows.Forms.CheckBox()
        Me.ck11 = New System.Windows.Forms.CheckBox()
        Me.ck7 = New System.Windows.Forms.CheckBox()
        Me.ck6 = New System.Windows.Forms.CheckBox()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.txtcondutor2 = New System.Windows.Forms.Label()
        Me.txtidchecklist2 = New System.Windows.Forms.Label()
        Me.txtobs2 = New System.Windows.Forms.TextBox()
        Me.cbmacaco2 = New System.Windows.Forms.ComboBox()
        Me.cbchave2 = New System.Windows.Forms.ComboBox()
        Me.cbpiscadia2 = New System.Windows.Forms.ComboBox()
        Me.cbtriangulo2 = New System.Windows.Forms.ComboBox()
        Me.cbpiscatras2 = New System.Windows.Forms.ComboBox()
        Me.cblanternas2 = New System.Windows.Forms.ComboBox()
        Me.cbfaroisnebli2 = New System.Windows.Forms.ComboBox()
        Me.cbfaroisdia2 = New System.Windows.Forms.ComboBox()
        Me.cbparabrisa2 = New System.Windows.Forms.ComboBox()
        Me.cbrodastras2 = New System.Windows.Forms.ComboBox()
        Me.cbcinto2 = New System.Windows.Forms.ComboBox()
        Me.cbretroex2 = New System.Windows.Forms.ComboBox()
        Me.cbretroin2 = New System.Windows.Forms.ComboBox()
        Me.cbtetoex2 = New System.Windows.Forms.ComboBox()
        Me.cbtetoin2 = New System.Windows.Forms.ComboBox()
        Me.cbdoc2 = New System.Windows.Forms.ComboBox()
        Me.cbradio2 = New System.Windows.Forms.ComboBox()
        Me.cbtapetes2 = New System.Windows.Forms.ComboBox()
        Me.cbbancostras2 = New System.Windows.Forms.ComboBox()
        Me.cbrodasdia2 = New System.Windows.Forms.ComboBox()
        Me.cbbancosdia2 = New System.Windows.Forms.ComboBox()
        Me.cbextintor2 = New System.Windows.Forms.ComboBox()
        Me.c32 = New System.Windows.Forms.CheckBox()
        Me.c31 = New System.Windows.Forms.CheckBox()
        Me.c30 = New System.Windows.Forms.CheckBox()
        Me.c29 = New System.Windows.Forms.CheckBox()
        Me.c28 = New System.Windows.Forms.CheckBox()
        Me.c27 = New System.Windows.Forms.CheckBox()
        Me.c26 = New System.Windows.Forms.CheckBox()
        Me.c25 = New System.Windows.Forms.CheckBox()
        Me.c24 = New System.Windows.Forms.CheckBox()
        Me.c23 = New System.Windows.Forms.CheckBox()
        Me.c22 = New System.Windows.Forms.CheckBox()
        Me.c21 = New System.Windows.Forms.CheckBox()
        Me.c20 = New System.Windows.Forms.CheckBox()
        Me.c19 = New System.Windows.Forms.CheckBox()
        Me.c18 = New System.Windows.Forms.CheckBox()
        Me.c17 = New System.Windows.Forms.CheckBox()
        Me.c16 = New System.Windows.Forms.CheckBox()
        Me.c15 = New System.Windows.Forms.CheckBox()
        Me.c14 = New System.Windows.Forms.CheckBox()
        Me.c12 = New System.Windows.Forms.CheckBox()
        Me.c13 = New System.Windows.Forms.CheckBox()
        Me.c10 = New System.Windows.Forms.CheckBox()
        Me.c11 = New System.Windows.Forms.CheckBox()
        Me.c9 = New System.Windows.Forms.CheckBox()
        Me.c8 = New System.Windows.Forms.CheckBox()
        Me.c7 = New System.Windows.Forms.CheckBox()
        Me.c6 = New System.Windows.Forms.CheckBox()
        Me.c5 = New System.Windows.Forms.CheckBox()
        Me.c4 = New System.Windows.Forms.CheckBox()
        Me.c3 = New System.Windows.Forms.CheckBox()
        Me.c2 = New System.Windows.Forms.CheckBox()
        Me.c1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.txtkm2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(891, 702)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ck1)
        Me.TabPage1.Controls.Add(Me.StatusStrip2)
        Me.TabPage1.Controls.Add(Me.txtcondutor)
        Me.TabPage1.Controls.Add(Me.txtkm)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtidchecklist)
        Me.TabPage1.Controls.Add(Me.txtidcondutor)
        Me.TabPage1.Controls.Add(Me.DateTimePicker2)
        Me.TabPage1.Controls.Add(Me.DateTimePicker1)
        Me.TabPage1.Controls.Add(Me.cbmacaco)
        Me.TabPage1.Controls.Add(Me.cbchave)
        Me.TabPage1.Controls.Add(Me.cbpiscadia)
        Me.TabPage1.Controls.Add(Me.cbtriangulo)
        Me.TabPage1.Controls.Add(Me.cbpiscatras)
        Me.TabPage1.Controls.Add(Me.cblanternas)
        Me.TabPage1.Controls.Add(Me.cbfaroisnebli)
        Me.TabPage1.Controls.Add(Me.cbfaroisdia)
        Me.TabPage1.Controls.Add(Me.cbparabrisa)
        Me.TabPage1.Controls.Add(Me.cbrodastras)
        Me.TabPage1.Controls.Add(Me.cbcinto)
        Me.TabPage1.Controls.Add(Me.cbretroex)
        Me.TabPage1.Controls.Add(Me.cbretroin)
        Me.TabPage1.Controls.Add(Me.cbtetoex)
        Me.TabPage1.Controls.Add(Me.cbtetoin)
        Me.TabPage1.Controls.Add(Me.cbdoc)
        Me.TabPage1.Controls.Add(Me.cbradio)
        Me.TabPage1.Controls.Add(Me.cbtapetes)
        Me.TabPage1.Controls.Add(Me.cbbancostras)
        Me.TabPage1.Controls.Add(Me.cbrodasdia)
        Me.TabPage1.Controls.Add(Me.cbbancosdia)
        Me.TabPage1.Controls.Add(Me.cbextintor)
        Me.TabPage1.Controls.Add(Me.txtobs)
        Me.TabPage1.Controls.Add(Me.ck32)
        Me.TabPage1.Controls.Add(Me.ck28)
        Me.TabPage1.Controls.Add(Me.ck27)
        Me.TabPage1.Controls.Add(Me.ck26)
        Me.TabPage1.Controls.Add(Me.ck25)
        Me.TabPage1.Controls.Add(Me.ck31)
        Me.TabPage1.Controls.Add(Me.ck30)
        Me.TabPage1.Controls.Add(Me.ck29)
        Me.TabPage1.Controls.Add(Me.ck24)
        Me.TabPage1.Controls.Add(Me.ck23)
        Me.TabPage1.Controls.Add(Me.ck22)
        Me.TabPage1.Controls.Add(Me.ck18)
        Me.TabPage1.Controls.Add(Me.ck17)
        Me.TabPage1.Controls.Add(Me.ck16)
        Me.TabPage1.Controls.Add(Me.ck21)
        Me.TabPage1.Controls.Add(Me.ck9)
        Me.TabPage1.Controls.Add(Me.ck8)
        Me.TabPage1.Controls.Add(Me.ck20)
        Me.TabPage1.Controls.Add(Me.ck15)
        Me.TabPage1.Controls.Add(Me.ck19)
        Me.TabPage1.Controls.Add(Me.ck13)
        Me.TabPage1.Controls.Add(Me.ck14)
        Me.TabPage1.Controls.Add(Me.ck12)
        Me.TabPage1.Controls.Add(Me.ck10)
        Me.TabPage1.Controls.Add(Me.ck11)
        Me.TabPage1.Controls.Add(Me.ck7)
        Me.TabPage1.Controls.Add(Me.ck6)
        Me.TabPage1.Controls.Add(Me.ck3)
        Me.TabPage1.Controls.Add(Me.ck5)
        Me.TabPage1.Controls.Add(Me.ck4)
        Me.TabPage1.Controls.Add(Me.ck2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(883, 676)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CHECKLIST SAÍDA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Location = New System.Drawing.Point(139, 49)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(15, 14)
        Me.ck1.TabIndex = 224
        Me.ck1.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.AutoSize = False
        Me.StatusStrip2.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip2.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton6, Me.ToolStripSeparator2, Me.ToolStripButton7, Me.ToolStripSeparator3, Me.ToolStripButton8, Me.ToolStripSeparator4, Me.btnimprimir})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 640)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(877, 33)
        Me.StatusStrip2.TabIndex = 222
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Image = My.Resources.Resources.busca
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Purple
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(92, 31)
        Me.ToolStripButton1.Text = "&Pesquisar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton6.Image = My.Resources.Resources.gravar
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(69, 31)
        Me.ToolStripButton6.Text = "&Salvar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton7.Image = My.Resources.Resources.remove1
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(72, 31)
        Me.ToolStripButton7.Text = "&Excluir"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton8.Image = My.Resources.Resources.novo2
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(63, 31)
        Me.ToolStripButton8.Text = "&Novo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 33)
        '
        'btnimprimir
        '
        Me.btnimprimir.ForeColor = System.Drawing.Color.Black
        Me.btnimprimir.Image = My.Resources.Resources.newimprimir
        Me.btnimprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnimprimir.Name = "btnimprimir"
        Me.btnimprimir.Size = New System.Drawing.Size(88, 31)
        Me.btnimprimir.Text = "&IMPRIMIR"
        '
        'txtcondutor
        '
        Me.txtcondutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcondutor.FormattingEnabled = True
        Me.txtcondutor.Location = New System.Drawing.Point(100, 3)
        Me.txtcondutor.Name = "txtcondutor"
        Me.txtcondutor.Size = New System.Drawing.Size(252, 24)
        Me.txtcondutor.TabIndex = 221
        Me.txtcondutor.Text = "SELECIONE"
        '
        'txtkm
        '
        Me.txtkm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkm.ForeColor = System.Drawing.Color.Red
        Me.txtkm.Location = New System.Drawing.Point(392, 5)
        Me.txtkm.Name = "txtkm"
        Me.txtkm.Size = New System.Drawing.Size(110, 22)
        Me.txtkm.TabIndex = 1
        Me.txtkm.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(357, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 16)
        Me.Label4.TabIndex = 217
        Me.Label4.Text = "KM:"
        '
        'txtidchecklist
        '
        Me.txtidchecklist.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidchecklist.ForeColor = System.Drawing.Color.Red
        Me.txtidchecklist.Location = New System.Drawing.Point(122, 572)
        Me.txtidchecklist.Name = "txtidchecklist"
        Me.txtidchecklist.Size = New System.Drawing.Size(196, 36)
        Me.txtidchecklist.TabIndex = 216
        '
        'txtidcondutor
        '
        Me.txtidcondutor.Location = New System.Drawing.Point(424, 248)
        Me.txtidcondutor.Name = "txtidcondutor"
        Me.txtidcondutor.Size = New System.Drawing.Size(77, 21)
        Me.txtidcondutor.TabIndex = 215
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.CustomFormat = "hh:mm:ss"
        Me.DateTimePicker2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(766, 3)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(89, 24)
        Me.DateTimePicker2.TabIndex = 3
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(565, 3)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(96, 24)
        Me.DateTimePicker1.TabIndex = 2
        '
        'cbmacaco
        '
        Me.cbmacaco.FormattingEnabled = True
        Me.cbmacaco.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO"})
        Me.cbmacaco.Location = New System.Drawing.Point(615, 527)
        Me.cbmacaco.Name = "cbmacaco"
        Me.cbmacaco.Size = New System.Drawing.Size(256, 21)
        Me.cbmacaco.TabIndex = 212
        Me.cbmacaco.Text = "NORMAL"
        '
        'cbchave
        '
        Me.cbchave.FormattingEnabled = True
        Me.cbchave.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO"})
        Me.cbchave.Location = New System.Drawing.Point(615, 502)
        Me.cbchave.Name = "cbchave"
        Me.cbchave.Size = New System.Drawing.Size(256, 21)
        Me.cbchave.TabIndex = 211
        Me.cbchave.Text = "NORMAL"
        '
        'cbpiscadia
        '
        Me.cbpiscadia.FormattingEnabled = True
        Me.cbpiscadia.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbpiscadia.Location = New System.Drawing.Point(615, 455)
        Me.cbpiscadia.Name = "cbpiscadia"
        Me.cbpiscadia.Size = New System.Drawing.Size(256, 21)
        Me.cbpiscadia.TabIndex = 209
        Me.cbpiscadia.Text = "NORMAL"
        '
        'cbtriangulo
        '
        Me.cbtriangulo.FormattingEnabled = True
        Me.cbtriangulo.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO"})
        Me.cbtriangulo.Location = New System.Drawing.Point(615, 479)
        Me.cbtriangulo.Name = "cbtriangulo"
        Me.cbtriangulo.Size = New System.Drawing.Size(256, 21)
        Me.cbtriangulo.TabIndex = 210
        Me.cbtriangulo.Text = "NORMAL"
        '
        'cbpiscatras
        '
        Me.cbpiscatras.FormattingEnabled = True
        Me.cbpiscatras.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbpiscatras.Location = New System.Drawing.Point(615, 432)
        Me.cbpiscatras.Name = "cbpiscatras"
        Me.cbpiscatras.Size = New System.Drawing.Size(256, 21)
        Me.cbpiscatras.TabIndex = 208
        Me.cbpiscatras.Text = "NORMAL"
        '
        'cblanternas
        '
        Me.cblanternas.FormattingEnabled = True
        Me.cblanternas.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cblanternas.Location = New System.Drawing.Point(615, 409)
        Me.cblanternas.Name = "cblanternas"
        Me.cblanternas.Size = New System.Drawing.Size(256, 21)
        Me.cblanternas.TabIndex = 207
        Me.cblanternas.Text = "NORMAL"
        '
        'cbfaroisnebli
        '
        Me.cbfaroisnebli.FormattingEnabled = True
        Me.cbfaroisnebli.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbfaroisnebli.Location = New System.Drawing.Point(615, 385)
        Me.cbfaroisnebli.Name = "cbfaroisnebli"
        Me.cbfaroisnebli.Size = New System.Drawing.Size(256, 21)
        Me.cbfaroisnebli.TabIndex = 206
        Me.cbfaroisnebli.Text = "NORMAL"
        '
        'cbfaroisdia
        '
        Me.cbfaroisdia.FormattingEnabled = True
        Me.cbfaroisdia.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbfaroisdia.Location = New System.Drawing.Point(615, 362)
        Me.cbfaroisdia.Name = "cbfaroisdia"
        Me.cbfaroisdia.Size = New System.Drawing.Size(256, 21)
        Me.cbfaroisdia.TabIndex = 205
        Me.cbfaroisdia.Text = "NORMAL"
        '
        'cbparabrisa
        '
        Me.cbparabrisa.FormattingEnabled = True
        Me.cbparabrisa.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "RISCADO"})
        Me.cbparabrisa.Location = New System.Drawing.Point(615, 338)
        Me.cbparabrisa.Name = "cbparabrisa"
        Me.cbparabrisa.Size = New System.Drawing.Size(256, 21)
        Me.cbparabrisa.TabIndex = 204
        Me.cbparabrisa.Text = "NORMAL"
        '
        'cbrodastras
        '
        Me.cbrodastras.FormattingEnabled = True
        Me.cbrodastras.Items.AddRange(New Object() {"NORMAL", "TORTA", "AMASSADA", "FALTANDO", "QUEBRADA"})
        Me.cbrodastras.Location = New System.Drawing.Point(615, 315)
        Me.cbrodastras.Name = "cbrodastras"
        Me.cbrodastras.Size = New System.Drawing.Size(256, 21)
        Me.cbrodastras.TabIndex = 203
        Me.cbrodastras.Text = "NORMAL"
        '
        'cbcinto
        '
        Me.cbcinto.FormattingEnabled = True
        Me.cbcinto.Items.AddRange(New Object() {"NORMAL", "CORTADO", "QUEBRADO", "FALTANDO"})
        Me.cbcinto.Location = New System.Drawing.Point(189, 527)
        Me.cbcinto.Name = "cbcinto"
        Me.cbcinto.Size = New System.Drawing.Size(256, 21)
        Me.cbcinto.TabIndex = 201
        Me.cbcinto.Text = "NORMAL"
        '
        'cbretroex
        '
        Me.cbretroex.FormattingEnabled = True
        Me.cbretroex.Items.AddRange(New Object() {"NORMAL DIREITO / ESQUERDO", "QUEBRADO ESQUERDO", "QUEBRADO DIREITO", "FALTANDO ESQUERDO", "FALTANDO DIREITO", "TRINCADO ESQUERDO", "TRINCADO DIREITO", "QUEBRADO DIREITO / ESQUERDO"})
        Me.cbretroex.Location = New System.Drawing.Point(189, 503)
        Me.cbretroex.Name = "cbretroex"
        Me.cbretroex.Size = New System.Drawing.Size(256, 21)
        Me.cbretroex.TabIndex = 200
        Me.cbretroex.Text = "NORMAL"
        '
        'cbretroin
        '
        Me.cbretroin.FormattingEnabled = True
        Me.cbretroin.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO"})
        Me.cbretroin.Location = New System.Drawing.Point(189, 479)
        Me.cbretroin.Name = "cbretroin"
        Me.cbretroin.Size = New System.Drawing.Size(256, 21)
        Me.cbretroin.TabIndex = 199
        Me.cbretroin.Text = "NORMAL"
        '
        'cbtetoex
        '
        Me.cbtetoex.FormattingEnabled = True
        Me.cbtetoex.Items.AddRange(New Object() {"NORMAL", "MANCHADO", "AMASSADO", "RISCADO"})
        Me.cbtetoex.Location = New System.Drawing.Point(189, 456)
        Me.cbtetoex.Name = "cbtetoex"
        Me.cbtetoex.Size = New System.Drawing.Size(256, 21)
        Me.cbtetoex.TabIndex = 198
        Me.cbtetoex.Text = "NORMAL"
        '
        'cbtetoin
        '
        Me.cbtetoin.FormattingEnabled = True
        Me.cbtetoin.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbtetoin.Location = New System.Drawing.Point(189, 433)
        Me.cbtetoin.Name = "cbtetoin"
        Me.cbtetoin.Size = New System.Drawing.Size(256, 21)
        Me.cbtetoin.TabIndex = 197
        Me.cbtetoin.Text = "NORMAL"
        '
        'cbdoc
        '
        Me.cbdoc.FormattingEnabled = True
        Me.cbdoc.Items.AddRange(New Object() {"NORMAL", "ATRASADO", "FALTANDO", "PERDIDO", "RASGADO"})
        Me.cbdoc.Location = New System.Drawing.Point(189, 409)
        Me.cbdoc.Name = "cbdoc"
        Me.cbdoc.Size = New System.Drawing.Size(256, 21)
        Me.cbdoc.TabIndex = 196
        Me.cbdoc.Text = "NORMAL"
        '
        'cbradio
        '
        Me.cbradio.FormattingEnabled = True
        Me.cbradio.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "QUEIMADO", "FALTANDO"})
        Me.cbradio.Location = New System.Drawing.Point(189, 386)
        Me.cbradio.Name = "cbradio"
        Me.cbradio.Size = New System.Drawing.Size(256, 21)
        Me.cbradio.TabIndex = 195
        Me.cbradio.Text = "NORMAL"
        '
        'cbtapetes
        '
        Me.cbtapetes.FormattingEnabled = True
        Me.cbtapetes.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbtapetes.Location = New System.Drawing.Point(189, 362)
        Me.cbtapetes.Name = "cbtapetes"
        Me.cbtapetes.Size = New System.Drawing.Size(256, 21)
        Me.cbtapetes.TabIndex = 194
        Me.cbtapetes.Text = "NORMAL"
        '
        'cbbancostras
        '
        Me.cbbancostras.FormattingEnabled = True
        Me.cbbancostras.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbbancostras.Location = New System.Drawing.Point(189, 339)
        Me.cbbancostras.Name = "cbbancostras"
        Me.cbbancostras.Size = New System.Drawing.Size(256, 21)
        Me.cbbancostras.TabIndex = 193
        Me.cbbancostras.Text = "NORMAL"
        '
        'cbrodasdia
        '
        Me.cbrodasdia.FormattingEnabled = True
        Me.cbrodasdia.Items.AddRange(New Object() {"NORMAL", "TORTA", "AMASSADA", "FALTANDO", "QUEBRADA"})
        Me.cbrodasdia.Location = New System.Drawing.Point(615, 292)
        Me.cbrodasdia.Name = "cbrodasdia"
        Me.cbrodasdia.Size = New System.Drawing.Size(256, 21)
        Me.cbrodasdia.TabIndex = 202
        Me.cbrodasdia.Text = "NORMAL"
        '
        'cbbancosdia
        '
        Me.cbbancosdia.FormattingEnabled = True
        Me.cbbancosdia.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbbancosdia.Location = New System.Drawing.Point(189, 315)
        Me.cbbancosdia.Name = "cbbancosdia"
        Me.cbbancosdia.Size = New System.Drawing.Size(256, 21)
        Me.cbbancosdia.TabIndex = 191
        Me.cbbancosdia.Text = "NORMAL"
        '
        'cbextintor
        '
        Me.cbextintor.FormattingEnabled = True
        Me.cbextintor.Items.AddRange(New Object() {"NORMAL", "EXISTENTE", "NÃO EXISTENTE", "INCOMPLETO", "AVARIADO", "VAZIO", "VAZANDO"})
        Me.cbextintor.Location = New System.Drawing.Point(189, 290)
        Me.cbextintor.Name = "cbextintor"
        Me.cbextintor.Size = New System.Drawing.Size(256, 21)
        Me.cbextintor.TabIndex = 190
        Me.cbextintor.Text = "NORMAL"
        '
        'txtobs
        '
        Me.txtobs.Location = New System.Drawing.Point(465, 562)
        Me.txtobs.Multiline = True
        Me.txtobs.Name = "txtobs"
        Me.txtobs.Size = New System.Drawing.Size(416, 74)
        Me.txtobs.TabIndex = 220
        '
        'ck32
        '
        Me.ck32.AutoSize = True
        Me.ck32.Location = New System.Drawing.Point(817, 265)
        Me.ck32.Name = "ck32"
        Me.ck32.Size = New System.Drawing.Size(15, 14)
        Me.ck32.TabIndex = 80
        Me.ck32.UseVisualStyleBackColor = True
        '
        'ck28
        '
        Me.ck28.AutoSize = True
        Me.ck28.Location = New System.Drawing.Point(844, 190)
        Me.ck28.Name = "ck28"
        Me.ck28.Size = New System.Drawing.Size(15, 14)
        Me.ck28.TabIndex = 72
        Me.ck28.UseVisualStyleBackColor = True
        '
        'ck27
        '
        Me.ck27.AutoSize = True
        Me.ck27.Location = New System.Drawing.Point(817, 173)
        Me.ck27.Name = "ck27"
        Me.ck27.Size = New System.Drawing.Size(15, 14)
        Me.ck27.TabIndex = 70
        Me.ck27.UseVisualStyleBackColor = True
        '
        'ck26
        '
        Me.ck26.AutoSize = True
        Me.ck26.Location = New System.Drawing.Point(770, 166)
        Me.ck26.Name = "ck26"
        Me.ck26.Size = New System.Drawing.Size(15, 14)
        Me.ck26.TabIndex = 68
        Me.ck26.UseVisualStyleBackColor = True
        '
        'ck25
        '
        Me.ck25.AutoSize = True
        Me.ck25.Location = New System.Drawing.Point(734, 163)
        Me.ck25.Name = "ck25"
        Me.ck25.Size = New System.Drawing.Size(15, 14)
        Me.ck25.TabIndex = 66
        Me.ck25.UseVisualStyleBackColor = True
        '
        'ck31
        '
        Me.ck31.AutoSize = True
        Me.ck31.Location = New System.Drawing.Point(705, 265)
        Me.ck31.Name = "ck31"
        Me.ck31.Size = New System.Drawing.Size(15, 14)
        Me.ck31.TabIndex = 78
        Me.ck31.UseVisualStyleBackColor = True
        '
        'ck30
        '
        Me.ck30.AutoSize = True
        Me.ck30.Location = New System.Drawing.Point(650, 265)
        Me.ck30.Name = "ck30"
        Me.ck30.Size = New System.Drawing.Size(15, 14)
        Me.ck30.TabIndex = 76
        Me.ck30.UseVisualStyleBackColor = True
        '
        'ck29
        '
        Me.ck29.AutoSize = True
        Me.ck29.Location = New System.Drawing.Point(558, 265)
        Me.ck29.Name = "ck29"
        Me.ck29.Size = New System.Drawing.Size(15, 14)
        Me.ck29.TabIndex = 74
        Me.ck29.UseVisualStyleBackColor = True
        '
        'ck24
        '
        Me.ck24.AutoSize = True
        Me.ck24.Location = New System.Drawing.Point(550, 206)
        Me.ck24.Name = "ck24"
        Me.ck24.Size = New System.Drawing.Size(15, 14)
        Me.ck24.TabIndex = 64
        Me.ck24.UseVisualStyleBackColor = True
        '
        'ck23
        '
        Me.ck23.AutoSize = True
        Me.ck23.Location = New System.Drawing.Point(833, 144)
        Me.ck23.Name = "ck23"
        Me.ck23.Size = New System.Drawing.Size(15, 14)
        Me.ck23.TabIndex = 62
        Me.ck23.UseVisualStyleBackColor = True
        '
        'ck22
        '
        Me.ck22.AutoSize = True
        Me.ck22.Location = New System.Drawing.Point(705, 144)
        Me.ck22.Name = "ck22"
        Me.ck22.Size = New System.Drawing.Size(15, 14)
        Me.ck22.TabIndex = 60
        Me.ck22.UseVisualStyleBackColor = True
        '
        'ck18
        '
        Me.ck18.AutoSize = True
        Me.ck18.Location = New System.Drawing.Point(829, 75)
        Me.ck18.Name = "ck18"
        Me.ck18.Size = New System.Drawing.Size(15, 14)
        Me.ck18.TabIndex = 50
        Me.ck18.UseVisualStyleBackColor = True
        '
        'ck17
        '
        Me.ck17.AutoSize = True
        Me.ck17.Location = New System.Drawing.Point(774, 63)
        Me.ck17.Name = "ck17"
        Me.ck17.Size = New System.Drawing.Size(15, 14)
        Me.ck17.TabIndex = 48
        Me.ck17.UseVisualStyleBackColor = True
        '
        'ck16
        '
        Me.ck16.AutoSize = True
        Me.ck16.Location = New System.Drawing.Point(734, 41)
        Me.ck16.Name = "ck16"
        Me.ck16.Size = New System.Drawing.Size(15, 14)
        Me.ck16.TabIndex = 46
        Me.ck16.UseVisualStyleBackColor = True
        '
        'ck21
        '
        Me.ck21.AutoSize = True
        Me.ck21.Location = New System.Drawing.Point(650, 144)
        Me.ck21.Name = "ck21"
        Me.ck21.Size = New System.Drawing.Size(15, 14)
        Me.ck21.TabIndex = 58
        Me.ck21.UseVisualStyleBackColor = True
        '
        'ck9
        '
        Me.ck9.AutoSize = True
        Me.ck9.Location = New System.Drawing.Point(209, 129)
        Me.ck9.Name = "ck9"
        Me.ck9.Size = New System.Drawing.Size(15, 14)
        Me.ck9.TabIndex = 29
        Me.ck9.UseVisualStyleBackColor = True
        '
        'ck8
        '
        Me.ck8.AutoSize = True
        Me.ck8.Location = New System.Drawing.Point(209, 92)
        Me.ck8.Name = "ck8"
        Me.ck8.Size = New System.Drawing.Size(15, 14)
        Me.ck8.TabIndex = 26
        Me.ck8.UseVisualStyleBackColor = True
        '
        'ck20
        '
        Me.ck20.AutoSize = True
        Me.ck20.Location = New System.Drawing.Point(570, 144)
        Me.ck20.Name = "ck20"
        Me.ck20.Size = New System.Drawing.Size(15, 14)
        Me.ck20.TabIndex = 55
        Me.ck20.UseVisualStyleBackColor = True
        '
        'ck15
        '
        Me.ck15.AutoSize = True
        Me.ck15.Location = New System.Drawing.Point(570, 54)
        Me.ck15.Name = "ck15"
        Me.ck15.Size = New System.Drawing.Size(15, 14)
        Me.ck15.TabIndex = 45
        Me.ck15.UseVisualStyleBackColor = True
        '
        'ck19
        '
        Me.ck19.AutoSize = True
        Me.ck19.Location = New System.Drawing.Point(541, 109)
        Me.ck19.Name = "ck19"
        Me.ck19.Size = New System.Drawing.Size(15, 14)
        Me.ck19.TabIndex = 53
        Me.ck19.UseVisualStyleBackColor = True
        '
        'ck13
        '
        Me.ck13.AutoSize = True
        Me.ck13.Location = New System.Drawing.Point(212, 223)
        Me.ck13.Name = "ck13"
        Me.ck13.Size = New System.Drawing.Size(15, 14)
        Me.ck13.TabIndex = 38
        Me.ck13.UseVisualStyleBackColor = True
        '
        'ck14
        '
        Me.ck14.AutoSize = True
        Me.ck14.Location = New System.Drawing.Point(373, 255)
        Me.ck14.Name = "ck14"
        Me.ck14.Size = New System.Drawing.Size(15, 14)
        Me.ck14.TabIndex = 44
        Me.ck14.UseVisualStyleBackColor = True
        '
        'ck12
        '
        Me.ck12.AutoSize = True
        Me.ck12.Location = New System.Drawing.Point(373, 206)
        Me.ck12.Name = "ck12"
        Me.ck12.Size = New System.Drawing.Size(15, 14)
        Me.ck12.TabIndex = 42
        Me.ck12.UseVisualStyleBackColor = True
        '
        'ck10
        '
        Me.ck10.AutoSize = True
        Me.ck10.Location = New System.Drawing.Point(373, 179)
        Me.ck10.Name = "ck10"
        Me.ck10.Size = New System.Drawing.Size(15, 14)
        Me.ck10.TabIndex = 40
        Me.ck10.UseVisualStyleBackColor = True
        '
        'ck11
        '
        Me.ck11.AutoSize = True
        Me.ck11.Location = New System.Drawing.Point(209, 188)
        Me.ck11.Name = "ck11"
        Me.ck11.Size = New System.Drawing.Size(15, 14)
        Me.ck11.TabIndex = 35
        Me.ck11.UseVisualStyleBackColor = True
        '
        'ck7
        '
        Me.ck7.AutoSize = True
        Me.ck7.Location = New System.Drawing.Point(373, 75)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(15, 14)
        Me.ck7.TabIndex = 33
        Me.ck7.UseVisualStyleBackColor = True
        '
        'ck6
        '
        Me.ck6.AutoSize = True
        Me.ck6.Location = New System.Drawing.Point(212, 54)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(15, 14)
        Me.ck6.TabIndex = 23
        Me.ck6.UseVisualStyleBackColor = True
        '
        'ck3
        '
        Me.ck3.AutoSize = True
        Me.ck3.Location = New System.Drawing.Point(139, 129)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(15, 14)
        Me.ck3.TabIndex = 15
        Me.ck3.UseVisualStyleBackColor = True
        '
        'ck5
        '
        Me.ck5.AutoSize = True
        Me.ck5.Location = New System.Drawing.Point(139, 233)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(15, 14)
        Me.ck5.TabIndex = 20
        Me.ck5.UseVisualStyleBackColor = True
        '
        'ck4
        '
        Me.ck4.AutoSize = True
        Me.ck4.Location = New System.Drawing.Point(34, 186)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(15, 14)
        Me.ck4.TabIndex = 18
        Me.ck4.UseVisualStyleBackColor = True
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Location = New System.Drawing.Point(34, 77)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(15, 14)
        Me.ck2.TabIndex = 10
        Me.ck2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(663, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "HORA SAÍDA:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(513, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "DATA:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "CONDUTOR:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.checklistcarro_fw
        Me.PictureBox1.Location = New System.Drawing.Point(4, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(877, 261)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.checklistcarroabaixo1
        Me.PictureBox2.Location = New System.Drawing.Point(6, 290)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(877, 352)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.StatusStrip1)
        Me.TabPage2.Controls.Add(Me.txtcondutor2)
        Me.TabPage2.Controls.Add(Me.txtidchecklist2)
        Me.TabPage2.Controls.Add(Me.txtobs2)
        Me.TabPage2.Controls.Add(Me.cbmacaco2)
        Me.TabPage2.Controls.Add(Me.cbchave2)
        Me.TabPage2.Controls.Add(Me.cbpiscadia2)
        Me.TabPage2.Controls.Add(Me.cbtriangulo2)
        Me.TabPage2.Controls.Add(Me.cbpiscatras2)
        Me.TabPage2.Controls.Add(Me.cblanternas2)
        Me.TabPage2.Controls.Add(Me.cbfaroisnebli2)
        Me.TabPage2.Controls.Add(Me.cbfaroisdia2)
        Me.TabPage2.Controls.Add(Me.cbparabrisa2)
        Me.TabPage2.Controls.Add(Me.cbrodastras2)
        Me.TabPage2.Controls.Add(Me.cbcinto2)
        Me.TabPage2.Controls.Add(Me.cbretroex2)
        Me.TabPage2.Controls.Add(Me.cbretroin2)
        Me.TabPage2.Controls.Add(Me.cbtetoex2)
        Me.TabPage2.Controls.Add(Me.cbtetoin2)
        Me.TabPage2.Controls.Add(Me.cbdoc2)
        Me.TabPage2.Controls.Add(Me.cbradio2)
        Me.TabPage2.Controls.Add(Me.cbtapetes2)
        Me.TabPage2.Controls.Add(Me.cbbancostras2)
        Me.TabPage2.Controls.Add(Me.cbrodasdia2)
        Me.TabPage2.Controls.Add(Me.cbbancosdia2)
        Me.TabPage2.Controls.Add(Me.cbextintor2)
        Me.TabPage2.Controls.Add(Me.c32)
        Me.TabPage2.Controls.Add(Me.c31)
        Me.TabPage2.Controls.Add(Me.c30)
        Me.TabPage2.Controls.Add(Me.c29)
        Me.TabPage2.Controls.Add(Me.c28)
        Me.TabPage2.Controls.Add(Me.c27)
        Me.TabPage2.Controls.Add(Me.c26)
        Me.TabPage2.Controls.Add(Me.c25)
        Me.TabPage2.Controls.Add(Me.c24)
        Me.TabPage2.Controls.Add(Me.c23)
        Me.TabPage2.Controls.Add(Me.c22)
        Me.TabPage2.Controls.Add(Me.c21)
        Me.TabPage2.Controls.Add(Me.c20)
        Me.TabPage2.Controls.Add(Me.c19)
        Me.TabPage2.Controls.Add(Me.c18)
        Me.TabPage2.Controls.Add(Me.c17)
        Me.TabPage2.Controls.Add(Me.c16)
        Me.TabPage2.Controls.Add(Me.c15)
        Me.TabPage2.Controls.Add(Me.c14)
        Me.TabPage2.Controls.Add(Me.c12)
        Me.TabPage2.Controls.Add(Me.c13)
        Me.TabPage2.Controls.Add(Me.c10)
        Me.TabPage2.Controls.Add(Me.c11)
        Me.TabPage2.Controls.Add(Me.c9)
        Me.TabPage2.Controls.Add(Me.c8)
        Me.TabPage2.Controls.Add(Me.c7)
        Me.TabPage2.Controls.Add(Me.c6)
        Me.TabPage2.Controls.Add(Me.c5)
        Me.TabPage2.Controls.Add(Me.c4)
        Me.TabPage2.Controls.Add(Me.c3)
        Me.TabPage2.Controls.Add(Me.c2)
        Me.TabPage2.Controls.Add(Me.c1)
        Me.TabPage2.Controls.Add(Me.PictureBox4)
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.txtkm2)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.DateTimePicker3)
        Me.TabPage2.Controls.Add(Me.DateTimePicker4)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(883, 676)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "CHECKLIST CHEGADA"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.ToolStripButton9})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 640)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(877, 33)
        Me.StatusStrip1.TabIndex = 289
        Me.StatusStrip1.Text = "StatusStrip1"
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
        'ToolStripButton9
        '
        Me.ToolStripButton9.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton9.Image = My.Resources.Resources.newimprimir
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(88, 31)
        Me.ToolStripButton9.Text = "&IMPRIMIR"
        '
        'txtcondutor2
        '
        Me.txtcondutor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcondutor2.ForeColor = System.Drawing.Color.Black
        Me.txtcondutor2.Location = New System.Drawing.Point(107, 4)
        Me.txtcondutor2.Name = "txtcondutor2"
        Me.txtcondutor2.Size = New System.Drawing.Size(240, 19)
        Me.txtcondutor2.TabIndex = 288
        '
        'txtidchecklist2
        '
        Me.txtidchecklist2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidchecklist2.ForeColor = System.Drawing.Color.Red
        Me.txtidchecklist2.Location = New System.Drawing.Point(119, 568)
        Me.txtidchecklist2.Name = "txtidchecklist2"
        Me.txtidchecklist2.Size = New System.Drawing.Size(196, 36)
        Me.txtidchecklist2.TabIndex = 286
        '
        'txtobs2
        '
        Me.txtobs2.Location = New System.Drawing.Point(462, 558)
        Me.txtobs2.Multiline = True
        Me.txtobs2.Name = "txtobs2"
        Me.txtobs2.Size = New System.Drawing.Size(416, 74)
        Me.txtobs2.TabIndex = 287
        '
        'cbmacaco2
        '
        Me.cbmacaco2.FormattingEnabled = True
        Me.cbmacaco2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO"})
        Me.cbmacaco2.Location = New System.Drawing.Point(616, 523)
        Me.cbmacaco2.Name = "cbmacaco2"
        Me.cbmacaco2.Size = New System.Drawing.Size(256, 21)
        Me.cbmacaco2.TabIndex = 285
        Me.cbmacaco2.Text = "NORMAL"
        '
        'cbchave2
        '
        Me.cbchave2.FormattingEnabled = True
        Me.cbchave2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO"})
        Me.cbchave2.Location = New System.Drawing.Point(616, 498)
        Me.cbchave2.Name = "cbchave2"
        Me.cbchave2.Size = New System.Drawing.Size(256, 21)
        Me.cbchave2.TabIndex = 284
        Me.cbchave2.Text = "NORMAL"
        '
        'cbpiscadia2
        '
        Me.cbpiscadia2.FormattingEnabled = True
        Me.cbpiscadia2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbpiscadia2.Location = New System.Drawing.Point(616, 451)
        Me.cbpiscadia2.Name = "cbpiscadia2"
        Me.cbpiscadia2.Size = New System.Drawing.Size(256, 21)
        Me.cbpiscadia2.TabIndex = 282
        Me.cbpiscadia2.Text = "NORMAL"
        '
        'cbtriangulo2
        '
        Me.cbtriangulo2.FormattingEnabled = True
        Me.cbtriangulo2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO"})
        Me.cbtriangulo2.Location = New System.Drawing.Point(616, 475)
        Me.cbtriangulo2.Name = "cbtriangulo2"
        Me.cbtriangulo2.Size = New System.Drawing.Size(256, 21)
        Me.cbtriangulo2.TabIndex = 283
        Me.cbtriangulo2.Text = "NORMAL"
        '
        'cbpiscatras2
        '
        Me.cbpiscatras2.FormattingEnabled = True
        Me.cbpiscatras2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbpiscatras2.Location = New System.Drawing.Point(616, 428)
        Me.cbpiscatras2.Name = "cbpiscatras2"
        Me.cbpiscatras2.Size = New System.Drawing.Size(256, 21)
        Me.cbpiscatras2.TabIndex = 281
        Me.cbpiscatras2.Text = "NORMAL"
        '
        'cblanternas2
        '
        Me.cblanternas2.FormattingEnabled = True
        Me.cblanternas2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cblanternas2.Location = New System.Drawing.Point(616, 405)
        Me.cblanternas2.Name = "cblanternas2"
        Me.cblanternas2.Size = New System.Drawing.Size(256, 21)
        Me.cblanternas2.TabIndex = 280
        Me.cblanternas2.Text = "NORMAL"
        '
        'cbfaroisnebli2
        '
        Me.cbfaroisnebli2.FormattingEnabled = True
        Me.cbfaroisnebli2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbfaroisnebli2.Location = New System.Drawing.Point(616, 381)
        Me.cbfaroisnebli2.Name = "cbfaroisnebli2"
        Me.cbfaroisnebli2.Size = New System.Drawing.Size(256, 21)
        Me.cbfaroisnebli2.TabIndex = 279
        Me.cbfaroisnebli2.Text = "NORMAL"
        '
        'cbfaroisdia2
        '
        Me.cbfaroisdia2.FormattingEnabled = True
        Me.cbfaroisdia2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "QUEIMADO"})
        Me.cbfaroisdia2.Location = New System.Drawing.Point(616, 358)
        Me.cbfaroisdia2.Name = "cbfaroisdia2"
        Me.cbfaroisdia2.Size = New System.Drawing.Size(256, 21)
        Me.cbfaroisdia2.TabIndex = 278
        Me.cbfaroisdia2.Text = "NORMAL"
        '
        'cbparabrisa2
        '
        Me.cbparabrisa2.FormattingEnabled = True
        Me.cbparabrisa2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO", "RISCADO"})
        Me.cbparabrisa2.Location = New System.Drawing.Point(616, 334)
        Me.cbparabrisa2.Name = "cbparabrisa2"
        Me.cbparabrisa2.Size = New System.Drawing.Size(256, 21)
        Me.cbparabrisa2.TabIndex = 277
        Me.cbparabrisa2.Text = "NORMAL"
        '
        'cbrodastras2
        '
        Me.cbrodastras2.FormattingEnabled = True
        Me.cbrodastras2.Items.AddRange(New Object() {"NORMAL", "TORTA", "AMASSADA", "FALTANDO", "QUEBRADA"})
        Me.cbrodastras2.Location = New System.Drawing.Point(616, 311)
        Me.cbrodastras2.Name = "cbrodastras2"
        Me.cbrodastras2.Size = New System.Drawing.Size(256, 21)
        Me.cbrodastras2.TabIndex = 276
        Me.cbrodastras2.Text = "NORMAL"
        '
        'cbcinto2
        '
        Me.cbcinto2.FormattingEnabled = True
        Me.cbcinto2.Items.AddRange(New Object() {"NORMAL", "CORTADO", "QUEBRADO", "FALTANDO"})
        Me.cbcinto2.Location = New System.Drawing.Point(190, 523)
        Me.cbcinto2.Name = "cbcinto2"
        Me.cbcinto2.Size = New System.Drawing.Size(256, 21)
        Me.cbcinto2.TabIndex = 274
        Me.cbcinto2.Text = "NORMAL"
        '
        'cbretroex2
        '
        Me.cbretroex2.FormattingEnabled = True
        Me.cbretroex2.Items.AddRange(New Object() {"NORMAL DIREITO / ESQUERDO", "QUEBRADO ESQUERDO", "QUEBRADO DIREITO", "FALTANDO ESQUERDO", "FALTANDO DIREITO", "TRINCADO ESQUERDO", "TRINCADO DIREITO", "QUEBRADO DIREITO / ESQUERDO"})
        Me.cbretroex2.Location = New System.Drawing.Point(190, 499)
        Me.cbretroex2.Name = "cbretroex2"
        Me.cbretroex2.Size = New System.Drawing.Size(256, 21)
        Me.cbretroex2.TabIndex = 273
        Me.cbretroex2.Text = "NORMAL"
        '
        'cbretroin2
        '
        Me.cbretroin2.FormattingEnabled = True
        Me.cbretroin2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "FALTANDO", "TRINCADO"})
        Me.cbretroin2.Location = New System.Drawing.Point(190, 475)
        Me.cbretroin2.Name = "cbretroin2"
        Me.cbretroin2.Size = New System.Drawing.Size(256, 21)
        Me.cbretroin2.TabIndex = 272
        Me.cbretroin2.Text = "NORMAL"
        '
        'cbtetoex2
        '
        Me.cbtetoex2.FormattingEnabled = True
        Me.cbtetoex2.Items.AddRange(New Object() {"NORMAL", "MANCHADO", "AMASSADO", "RISCADO"})
        Me.cbtetoex2.Location = New System.Drawing.Point(190, 452)
        Me.cbtetoex2.Name = "cbtetoex2"
        Me.cbtetoex2.Size = New System.Drawing.Size(256, 21)
        Me.cbtetoex2.TabIndex = 271
        Me.cbtetoex2.Text = "NORMAL"
        '
        'cbtetoin2
        '
        Me.cbtetoin2.FormattingEnabled = True
        Me.cbtetoin2.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbtetoin2.Location = New System.Drawing.Point(190, 429)
        Me.cbtetoin2.Name = "cbtetoin2"
        Me.cbtetoin2.Size = New System.Drawing.Size(256, 21)
        Me.cbtetoin2.TabIndex = 270
        Me.cbtetoin2.Text = "NORMAL"
        '
        'cbdoc2
        '
        Me.cbdoc2.FormattingEnabled = True
        Me.cbdoc2.Items.AddRange(New Object() {"NORMAL", "ATRASADO", "FALTANDO", "PERDIDO", "RASGADO"})
        Me.cbdoc2.Location = New System.Drawing.Point(190, 405)
        Me.cbdoc2.Name = "cbdoc2"
        Me.cbdoc2.Size = New System.Drawing.Size(256, 21)
        Me.cbdoc2.TabIndex = 269
        Me.cbdoc2.Text = "NORMAL"
        '
        'cbradio2
        '
        Me.cbradio2.FormattingEnabled = True
        Me.cbradio2.Items.AddRange(New Object() {"NORMAL", "QUEBRADO", "QUEIMADO", "FALTANDO"})
        Me.cbradio2.Location = New System.Drawing.Point(190, 382)
        Me.cbradio2.Name = "cbradio2"
        Me.cbradio2.Size = New System.Drawing.Size(256, 21)
        Me.cbradio2.TabIndex = 268
        Me.cbradio2.Text = "NORMAL"
        '
        'cbtapetes2
        '
        Me.cbtapetes2.FormattingEnabled = True
        Me.cbtapetes2.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbtapetes2.Location = New System.Drawing.Point(190, 358)
        Me.cbtapetes2.Name = "cbtapetes2"
        Me.cbtapetes2.Size = New System.Drawing.Size(256, 21)
        Me.cbtapetes2.TabIndex = 267
        Me.cbtapetes2.Text = "NORMAL"
        '
        'cbbancostras2
        '
        Me.cbbancostras2.FormattingEnabled = True
        Me.cbbancostras2.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbbancostras2.Location = New System.Drawing.Point(190, 335)
        Me.cbbancostras2.Name = "cbbancostras2"
        Me.cbbancostras2.Size = New System.Drawing.Size(256, 21)
        Me.cbbancostras2.TabIndex = 266
        Me.cbbancostras2.Text = "NORMAL"
        '
        'cbrodasdia2
        '
        Me.cbrodasdia2.FormattingEnabled = True
        Me.cbrodasdia2.Items.AddRange(New Object() {"NORMAL", "TORTA", "AMASSADA", "FALTANDO", "QUEBRADA"})
        Me.cbrodasdia2.Location = New System.Drawing.Point(616, 288)
        Me.cbrodasdia2.Name = "cbrodasdia2"
        Me.cbrodasdia2.Size = New System.Drawing.Size(256, 21)
        Me.cbrodasdia2.TabIndex = 275
        Me.cbrodasdia2.Text = "NORMAL"
        '
        'cbbancosdia2
        '
        Me.cbbancosdia2.FormattingEnabled = True
        Me.cbbancosdia2.Items.AddRange(New Object() {"NORMAL", "MANCHADOS", "RASGADO", "QUEIMADO", "FURADO", "MOLHADO", "FALTANDO"})
        Me.cbbancosdia2.Location = New System.Drawing.Point(190, 311)
        Me.cbbancosdia2.Name = "cbbancosdia2"
        Me.cbbancosdia2.Size = New System.Drawing.Size(256, 21)
        Me.cbbancosdia2.TabIndex = 265
        Me.cbbancosdia2.Text = "NORMAL"
        '
        'cbextintor2
        '
        Me.cbextintor2.FormattingEnabled = True
        Me.cbextintor2.Items.AddRange(New Object() {"NORMAL", "EXISTENTE", "NÃO EXISTENTE", "INCOMPLETO", "AVARIADO", "VAZIO", "VAZANDO"})
        Me.cbextintor2.Location = New System.Drawing.Point(190, 286)
        Me.cbextintor2.Name = "cbextintor2"
        Me.cbextintor2.Size = New System.Drawing.Size(256, 21)
        Me.cbextintor2.TabIndex = 264
        Me.cbextintor2.Text = "NORMAL"
        '
        'c32
        '
        Me.c32.AutoSize = True
        Me.c32.Location = New System.Drawing.Point(814, 260)
        Me.c32.Name = "c32"
        Me.c32.Size = New System.Drawing.Size(15, 14)
        Me.c32.TabIndex = 263
        Me.c32.UseVisualStyleBackColor = True
        '
        'c31
        '
        Me.c31.AutoSize = True
        Me.c31.Location = New System.Drawing.Point(705, 262)
        Me.c31.Name = "c31"
        Me.c31.Size = New System.Drawing.Size(15, 14)
        Me.c31.TabIndex = 262
        Me.c31.UseVisualStyleBackColor = True
        '
        'c30
        '
        Me.c30.AutoSize = True
        Me.c30.Location = New System.Drawing.Point(645, 263)
        Me.c30.Name = "c30"
        Me.c30.Size = New System.Drawing.Size(15, 14)
        Me.c30.TabIndex = 261
        Me.c30.UseVisualStyleBackColor = True
        '
        'c29
        '
        Me.c29.AutoSize = True
        Me.c29.Location = New System.Drawing.Point(567, 263)
        Me.c29.Name = "c29"
        Me.c29.Size = New System.Drawing.Size(15, 14)
        Me.c29.TabIndex = 260
        Me.c29.UseVisualStyleBackColor = True
        '
        'c28
        '
        Me.c28.AutoSize = True
        Me.c28.Location = New System.Drawing.Point(836, 192)
        Me.c28.Name = "c28"
        Me.c28.Size = New System.Drawing.Size(15, 14)
        Me.c28.TabIndex = 259
        Me.c28.UseVisualStyleBackColor = True
        '
        'c27
        '
        Me.c27.AutoSize = True
        Me.c27.Location = New System.Drawing.Point(812, 177)
        Me.c27.Name = "c27"
        Me.c27.Size = New System.Drawing.Size(15, 14)
        Me.c27.TabIndex = 258
        Me.c27.UseVisualStyleBackColor = True
        '
        'c26
        '
        Me.c26.AutoSize = True
        Me.c26.Location = New System.Drawing.Point(767, 164)
        Me.c26.Name = "c26"
        Me.c26.Size = New System.Drawing.Size(15, 14)
        Me.c26.TabIndex = 257
        Me.c26.UseVisualStyleBackColor = True
        '
        'c25
        '
        Me.c25.AutoSize = True
        Me.c25.Location = New System.Drawing.Point(734, 160)
        Me.c25.Name = "c25"
        Me.c25.Size = New System.Drawing.Size(15, 14)
        Me.c25.TabIndex = 256
        Me.c25.UseVisualStyleBackColor = True
        '
        'c24
        '
        Me.c24.AutoSize = True
        Me.c24.Location = New System.Drawing.Point(549, 205)
        Me.c24.Name = "c24"
        Me.c24.Size = New System.Drawing.Size(15, 14)
        Me.c24.TabIndex = 255
        Me.c24.UseVisualStyleBackColor = True
        '
        'c23
        '
        Me.c23.AutoSize = True
        Me.c23.Location = New System.Drawing.Point(836, 137)
        Me.c23.Name = "c23"
        Me.c23.Size = New System.Drawing.Size(15, 14)
        Me.c23.TabIndex = 254
        Me.c23.UseVisualStyleBackColor = True
        '
        'c22
        '
        Me.c22.AutoSize = True
        Me.c22.Location = New System.Drawing.Point(703, 142)
        Me.c22.Name = "c22"
        Me.c22.Size = New System.Drawing.Size(15, 14)
        Me.c22.TabIndex = 253
        Me.c22.UseVisualStyleBackColor = True
        '
        'c21
        '
        Me.c21.AutoSize = True
        Me.c21.Location = New System.Drawing.Point(647, 143)
        Me.c21.Name = "c21"
        Me.c21.Size = New System.Drawing.Size(15, 14)
        Me.c21.TabIndex = 252
        Me.c21.UseVisualStyleBackColor = True
        '
        'c20
        '
        Me.c20.AutoSize = True
        Me.c20.Location = New System.Drawing.Point(564, 145)
        Me.c20.Name = "c20"
        Me.c20.Size = New System.Drawing.Size(15, 14)
        Me.c20.TabIndex = 251
        Me.c20.UseVisualStyleBackColor = True
        '
        'c19
        '
        Me.c19.AutoSize = True
        Me.c19.Location = New System.Drawing.Point(542, 105)
        Me.c19.Name = "c19"
        Me.c19.Size = New System.Drawing.Size(15, 14)
        Me.c19.TabIndex = 250
        Me.c19.UseVisualStyleBackColor = True
        '
        'c18
        '
        Me.c18.AutoSize = True
        Me.c18.Location = New System.Drawing.Point(836, 75)
        Me.c18.Name = "c18"
        Me.c18.Size = New System.Drawing.Size(15, 14)
        Me.c18.TabIndex = 249
        Me.c18.UseVisualStyleBackColor = True
        '
        'c17
        '
        Me.c17.AutoSize = True
        Me.c17.Location = New System.Drawing.Point(781, 64)
        Me.c17.Name = "c17"
        Me.c17.Size = New System.Drawing.Size(15, 14)
        Me.c17.TabIndex = 248
        Me.c17.UseVisualStyleBackColor = True
        '
        'c16
        '
        Me.c16.AutoSize = True
        Me.c16.Location = New System.Drawing.Point(734, 45)
        Me.c16.Name = "c16"
        Me.c16.Size = New System.Drawing.Size(15, 14)
        Me.c16.TabIndex = 247
        Me.c16.UseVisualStyleBackColor = True
        '
        'c15
        '
        Me.c15.AutoSize = True
        Me.c15.Location = New System.Drawing.Point(568, 53)
        Me.c15.Name = "c15"
        Me.c15.Size = New System.Drawing.Size(15, 14)
        Me.c15.TabIndex = 246
        Me.c15.UseVisualStyleBackColor = True
        '
        'c14
        '
        Me.c14.AutoSize = True
        Me.c14.Location = New System.Drawing.Point(371, 253)
        Me.c14.Name = "c14"
        Me.c14.Size = New System.Drawing.Size(15, 14)
        Me.c14.TabIndex = 245
        Me.c14.UseVisualStyleBackColor = True
        '
        'c12
        '
        Me.c12.AutoSize = True
        Me.c12.Location = New System.Drawing.Point(371, 207)
        Me.c12.Name = "c12"
        Me.c12.Size = New System.Drawing.Size(15, 14)
        Me.c12.TabIndex = 244
        Me.c12.UseVisualStyleBackColor = True
        '
        'c13
        '
        Me.c13.AutoSize = True
        Me.c13.Location = New System.Drawing.Point(208, 223)
        Me.c13.Name = "c13"
        Me.c13.Size = New System.Drawing.Size(15, 14)
        Me.c13.TabIndex = 243
        Me.c13.UseVisualStyleBackColor = True
        '
        'c10
        '
        Me.c10.AutoSize = True
        Me.c10.Location = New System.Drawing.Point(371, 177)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(15, 14)
        Me.c10.TabIndex = 242
        Me.c10.UseVisualStyleBackColor = True
        '
        'c11
        '
        Me.c11.AutoSize = True
        Me.c11.Location = New System.Drawing.Point(216, 192)
        Me.c11.Name = "c11"
        Me.c11.Size = New System.Drawing.Size(15, 14)
        Me.c11.TabIndex = 241
        Me.c11.UseVisualStyleBackColor = True
        '
        'c9
        '
        Me.c9.AutoSize = True
        Me.c9.Location = New System.Drawing.Point(208, 128)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(15, 14)
        Me.c9.TabIndex = 240
        Me.c9.UseVisualStyleBackColor = True
        '
        'c8
        '
        Me.c8.AutoSize = True
        Me.c8.Location = New System.Drawing.Point(208, 89)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(15, 14)
        Me.c8.TabIndex = 239
        Me.c8.UseVisualStyleBackColor = True
        '
        'c7
        '
        Me.c7.AutoSize = True
        Me.c7.Location = New System.Drawing.Point(371, 75)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(15, 14)
        Me.c7.TabIndex = 238
        Me.c7.UseVisualStyleBackColor = True
        '
        'c6
        '
        Me.c6.AutoSize = True
        Me.c6.Location = New System.Drawing.Point(208, 46)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(15, 14)
        Me.c6.TabIndex = 237
        Me.c6.UseVisualStyleBackColor = True
        '
        'c5
        '
        Me.c5.AutoSize = True
        Me.c5.Location = New System.Drawing.Point(136, 229)
        Me.c5.Name = "c5"
        Me.c5.Size = New System.Drawing.Size(15, 14)
        Me.c5.TabIndex = 236
        Me.c5.UseVisualStyleBackColor = True
        '
        'c4
        '
        Me.c4.AutoSize = True
        Me.c4.Location = New System.Drawing.Point(35, 186)
        Me.c4.Name = "c4"
        Me.c4.Size = New System.Drawing.Size(15, 14)
        Me.c4.TabIndex = 235
        Me.c4.UseVisualStyleBackColor = True
        '
        'c3
        '
        Me.c3.AutoSize = True
        Me.c3.Location = New System.Drawing.Point(136, 128)
        Me.c3.Name = "c3"
        Me.c3.Size = New System.Drawing.Size(15, 14)
        Me.c3.TabIndex = 234
        Me.c3.UseVisualStyleBackColor = True
        '
        'c2
        '
        Me.c2.AutoSize = True
        Me.c2.Location = New System.Drawing.Point(35, 75)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(15, 14)
        Me.c2.TabIndex = 233
        Me.c2.UseVisualStyleBackColor = True
        '
        'c1
        '
        Me.c1.AutoSize = True
        Me.c1.Location = New System.Drawing.Point(136, 46)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(15, 14)
        Me.c1.TabIndex = 232
        Me.c1.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.checklistcarroabaixo_fw
        Me.PictureBox4.Location = New System.Drawing.Point(3, 286)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(877, 352)
        Me.PictureBox4.TabIndex = 231
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.checklistcarro_fw
        Me.PictureBox3.Location = New System.Drawing.Point(3, 27)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(877, 261)
        Me.PictureBox3.TabIndex = 230
        Me.PictureBox3.TabStop = False
        '
        'txtkm2
        '
        Me.txtkm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkm2.ForeColor = System.Drawing.Color.Red
        Me.txtkm2.Location = New System.Drawing.Point(391, 4)
        Me.txtkm2.Name = "txtkm2"
        Me.txtkm2.Size = New System.Drawing.Size(110, 22)
        Me.txtkm2.TabIndex = 222
        Me.txtkm2.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(353, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 16)
        Me.Label5.TabIndex = 228
        Me.Label5.Text = "KM:"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.CustomFormat = "hh:mm:ss"
        Me.DateTimePicker3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker3.Location = New System.Drawing.Point(767, 2)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(89, 24)
        Me.DateTimePicker3.TabIndex = 224
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(564, 2)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(96, 24)
        Me.DateTimePicker4.TabIndex = 223
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(662, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 227
        Me.Label6.Text = "HORA SAÍDA:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(511, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 16)
        Me.Label7.TabIndex = 226
        Me.Label7.Text = "DATA:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 16)
        Me.Label8.TabIndex = 225
        Me.Label8.Text = "CONDUTOR:"
        '
        'checklist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 700)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "checklist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "checklist"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
