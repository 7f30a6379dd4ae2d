Partial Class pcmbase
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pcmbase))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtclisetores = New System.Windows.Forms.TextBox
        Me.txtidclisetor = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.idsetor = New System.Windows.Forms.TextBox
        Me.txteletronico = New System.Windows.Forms.TextBox
        Me.txtcarga = New System.Windows.Forms.TextBox
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.txtarea = New System.Windows.Forms.TextBox
        Me.txtocupantes = New System.Windows.Forms.TextBox
        Me.txtinputdepartamento = New System.Windows.Forms.TextBox
        Me.txtinputsetores = New System.Windows.Forms.TextBox
        Me.gradesetores = New System.Windows.Forms.DataGridView
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtidcadastro = New System.Windows.Forms.TextBox
        Me.txtclicadastro = New System.Windows.Forms.TextBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.cblocal2 = New System.Windows.Forms.ComboBox
        Me.necessidadeativo = New System.Windows.Forms.TextBox
        Me.cbcriticidade = New System.Windows.Forms.ComboBox
        Me.idativo = New System.Windows.Forms.TextBox
        Me.tagativo = New System.Windows.Forms.TextBox
        Me.manutencaoativo = New System.Windows.Forms.TextBox
        Me.origemativo = New System.Windows.Forms.TextBox
        Me.compraativo = New System.Windows.Forms.TextBox
        Me.armazenagemativo = New System.Windows.Forms.TextBox
        Me.transporteativo = New System.Windows.Forms.TextBox
        Me.operacaoativo = New System.Windows.Forms.TextBox
        Me.serieativo = New System.Windows.Forms.TextBox
        Me.numeroativo = New System.Windows.Forms.TextBox
        Me.nomeativo = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.cbelaboracao = New System.Windows.Forms.ComboBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbempresa = New System.Windows.Forms.ComboBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.cbdepto = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.cbbusca = New System.Windows.Forms.ComboBox
        Me.dgdpcm = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idativogrid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ids = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn7 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn8 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn9 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn10 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn11 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn12 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn13 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn14 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn15 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn16 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn17 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn18 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn19 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn20 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn21 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn22 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn23 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn24 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn25 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn26 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn27 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn28 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn29 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn30 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn31 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn32 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn33 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn34 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn35 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn36 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn37 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn38 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn39 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn40 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn41 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn42 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn43 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn44 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn45 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn46 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn47 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn48 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn49 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn50 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn51 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn52 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.elaboracao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.aprovacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.local = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.periodicidade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button18 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.idec = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btlogo = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cblocal = New System.Windows.Forms.ComboBox
        Me.txtsetor = New System.Windows.Forms.TextBox
        Me.txtcli = New System.Windows.Forms.TextBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.idcli = New System.Windows.Forms.TextBox
        Me.txtidativo = New System.Windows.Forms.TextBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.labeldomingo = New System.Windows.Forms.Label
        Me.labelsegunda = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.numsem = New System.Windows.Forms.NumericUpDown
        Me.labelsemana = New System.Windows.Forms.Label
        Me.txtelaboracao = New System.Windows.Forms.TextBox
        Me.numfre = New System.Windows.Forms.NumericUpDown
        Me.txtaprovacao = New System.Windows.Forms.TextBox
        Me.calendapcm = New System.Windows.Forms.DateTimePicker
        Me.gridcpm = New System.Windows.Forms.DataGridView
        Me.idcpm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dep = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.equipamento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbequipocpm = New System.Windows.Forms.ComboBox
        Me.selecionar = New System.Windows.Forms.OpenFileDialog
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtidpcm = New System.Windows.Forms.TextBox
        Me.labeldatainfo = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.btimprimir = New System.Windows.Forms.Button
        Me.labeltag = New System.Windows.Forms.Label
        Me.s3s = New System.Windows.Forms.CheckBox
        Me.s2s = New System.Windows.Forms.CheckBox
        Me.s1s = New System.Windows.Forms.CheckBox
        Me.r3r = New System.Windows.Forms.CheckBox
        Me.r2r = New System.Windows.Forms.CheckBox
        Me.r1r = New System.Windows.Forms.CheckBox
        Me.q3q = New System.Windows.Forms.CheckBox
        Me.q2q = New System.Windows.Forms.CheckBox
        Me.q1q = New System.Windows.Forms.CheckBox
        Me.p3p = New System.Windows.Forms.CheckBox
        Me.p2p = New System.Windows.Forms.CheckBox
        Me.p1p = New System.Windows.Forms.CheckBox
        Me.o3o = New System.Windows.Forms.CheckBox
        Me.o2o = New System.Windows.Forms.CheckBox
        Me.o1o = New System.Windows.Forms.CheckBox
        Me.n3n = New System.Windows.Forms.CheckBox
        Me.n2n = New System.Windows.Forms.CheckBox
        Me.n1n = New System.Windows.Forms.CheckBox
        Me.m3m = New System.Windows.Forms.CheckBox
        Me.m2m = New System.Windows.Forms.CheckBox
        Me.m1m = New System.Windows.Forms.CheckBox
        Me.l3l = New System.Windows.Forms.CheckBox
        Me.l2l = New System.Windows.Forms.CheckBox
        Me.l1l = New System.Windows.Forms.CheckBox
        Me.k3k = New System.Windows.Forms.CheckBox
        Me.k2k = New System.Windows.Forms.CheckBox
        Me.k1k = New System.Windows.Forms.CheckBox
        Me.j3j = New System.Windows.Forms.CheckBox
        Me.j2j = New System.Windows.Forms.CheckBox
        Me.j1j = New System.Windows.Forms.CheckBox
        Me.i3i = New System.Windows.Forms.CheckBox
        Me.i2i = New System.Windows.Forms.CheckBox
        Me.i1i = New System.Windows.Forms.CheckBox
        Me.h3h = New System.Windows.Forms.CheckBox
        Me.h2h = New System.Windows.Forms.CheckBox
        Me.h1h = New System.Windows.Forms.CheckBox
        Me.g3g = New System.Windows.Forms.CheckBox
        Me.g2g = New System.Windows.Forms.CheckBox
        Me.g1g = New System.Windows.Forms.CheckBox
        Me.f3f = New System.Windows.Forms.CheckBox
        Me.f2f = New System.Windows.Forms.CheckBox
        Me.f1f = New System.Windows.Forms.CheckBox
        Me.e3e = New System.Windows.Forms.CheckBox
        Me.e2e = New System.Windows.Forms.CheckBox
        Me.e1e = New System.Windows.Forms.CheckBox
        Me.d3d = New System.Windows.Forms.CheckBox
        Me.d2d = New System.Windows.Forms.CheckBox
        Me.d1d = New System.Windows.Forms.CheckBox
        Me.c3c = New System.Windows.Forms.CheckBox
        Me.c2c = New System.Windows.Forms.CheckBox
        Me.c1c = New System.Windows.Forms.CheckBox
        Me.b3b = New System.Windows.Forms.CheckBox
        Me.b2b = New System.Windows.Forms.CheckBox
        Me.b1b = New System.Windows.Forms.CheckBox
        Me.labelequipamento = New System.Windows.Forms.Label
        Me.labelcarga = New System.Windows.Forms.Label
        Me.labelareaclimatizada = New System.Windows.Forms.Label
        Me.labelocupantes = New System.Windows.Forms.Label
        Me.labelambiente = New System.Windows.Forms.Label
        Me.labelresponsavel = New System.Windows.Forms.Label
        Me.labelcliente = New System.Windows.Forms.Label
        Me.a3a = New System.Windows.Forms.CheckBox
        Me.a2a = New System.Windows.Forms.CheckBox
        Me.a1a = New System.Windows.Forms.CheckBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.idfuncionario = New System.Windows.Forms.TextBox
        Me.txtlinha = New System.Windows.Forms.TextBox
        Me.txtcoluna = New System.Windows.Forms.TextBox
        Me.id18 = New System.Windows.Forms.TextBox
        Me.id17 = New System.Windows.Forms.TextBox
        Me.id16 = New System.Windows.Forms.TextBox
        Me.id15 = New System.Windows.Forms.TextBox
        Me.id14 = New System.Windows.Forms.TextBox
        Me.id13 = New System.Windows.Forms.TextBox
        Me.id12 = New System.Windows.Forms.TextBox
        Me.id11 = New System.Windows.Forms.TextBox
        Me.id10 = New System.Windows.Forms.TextBox
        Me.id9 = New System.Windows.Forms.TextBox
        Me.id8 = New System.Windows.Forms.TextBox
        Me.id7 = New System.Windows.Forms.TextBox
        Me.id6 = New System.Windows.Forms.TextBox
        Me.id5 = New System.Windows.Forms.TextBox
        Me.id4 = New System.Windows.Forms.TextBox
        Me.id3 = New System.Windows.Forms.TextBox
        Me.id2 = New System.Windows.Forms.TextBox
        Me.id1 = New System.Windows.Forms.TextBox
        Me.txtocorrencia = New System.Windows.Forms.TextBox
        Me.combopro = New System.Windows.Forms.ComboBox
        Me.datamanu = New System.Windows.Forms.DateTimePicker
        Me.btcgravamanu = New System.Windows.Forms.Button
        Me.btcancelamanu = New System.Windows.Forms.Button
        Me.botaomanutencao = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.dataocorrencia = New System.Windows.Forms.DateTimePicker
        Me.btgravaocorrencia = New System.Windows.Forms.Button
        Me.btcancelaocorrencia = New System.Windows.Forms.Button
        Me.btocorrencia = New System.Windows.Forms.Button
        Me.desc10 = New System.Windows.Forms.Label
        Me.data1 = New System.Windows.Forms.Label
        Me.desc9 = New System.Windows.Forms.Label
        Me.data9 = New System.Windows.Forms.Label
        Me.desc8 = New System.Windows.Forms.Label
        Me.data8 = New System.Windows.Forms.Label
        Me.desc18 = New System.Windows.Forms.Label
        Me.data18 = New System.Windows.Forms.Label
        Me.desc17 = New System.Windows.Forms.Label
        Me.data17 = New System.Windows.Forms.Label
        Me.desc16 = New System.Windows.Forms.Label
        Me.data16 = New System.Windows.Forms.Label
        Me.desc15 = New System.Windows.Forms.Label
        Me.data15 = New System.Windows.Forms.Label
        Me.desc7 = New System.Windows.Forms.Label
        Me.data7 = New System.Windows.Forms.Label
        Me.desc6 = New System.Windows.Forms.Label
        Me.data6 = New System.Windows.Forms.Label
        Me.desc14 = New System.Windows.Forms.Label
        Me.data14 = New System.Windows.Forms.Label
        Me.desc13 = New System.Windows.Forms.Label
        Me.data13 = New System.Windows.Forms.Label
        Me.desc12 = New System.Windows.Forms.Label
        Me.data12 = New System.Windows.Forms.Label
        Me.desc11 = New System.Windows.Forms.Label
        Me.data11 = New System.Windows.Forms.Label
        Me.desc5 = New System.Windows.Forms.Label
        Me.data5 = New System.Windows.Forms.Label
        Me.desc4 = New System.Windows.Forms.Label
        Me.data4 = New System.Windows.Forms.Label
        Me.desc3 = New System.Windows.Forms.Label
        Me.data3 = New System.Windows.Forms.Label
        Me.desc2 = New System.Windows.Forms.Label
        Me.data2 = New System.Windows.Forms.Label
        Me.r12 = New System.Windows.Forms.Label
        Me.r11 = New System.Windows.Forms.Label
        Me.r10 = New System.Windows.Forms.Label
        Me.r9 = New System.Windows.Forms.Label
        Me.r8 = New System.Windows.Forms.Label
        Me.r7 = New System.Windows.Forms.Label
        Me.r6 = New System.Windows.Forms.Label
        Me.r5 = New System.Windows.Forms.Label
        Me.r4 = New System.Windows.Forms.Label
        Me.r3 = New System.Windows.Forms.Label
        Me.r2 = New System.Windows.Forms.Label
        Me.t12 = New System.Windows.Forms.Label
        Me.t11 = New System.Windows.Forms.Label
        Me.t10 = New System.Windows.Forms.Label
        Me.t9 = New System.Windows.Forms.Label
        Me.t8 = New System.Windows.Forms.Label
        Me.t7 = New System.Windows.Forms.Label
        Me.t6 = New System.Windows.Forms.Label
        Me.t5 = New System.Windows.Forms.Label
        Me.t4 = New System.Windows.Forms.Label
        Me.t3 = New System.Windows.Forms.Label
        Me.t2 = New System.Windows.Forms.Label
        Me.p12 = New System.Windows.Forms.PictureBox
        Me.p11 = New System.Windows.Forms.PictureBox
        Me.p10 = New System.Windows.Forms.PictureBox
        Me.p9 = New System.Windows.Forms.PictureBox
        Me.p8 = New System.Windows.Forms.PictureBox
        Me.p7 = New System.Windows.Forms.PictureBox
        Me.p6 = New System.Windows.Forms.PictureBox
        Me.p5 = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.desc1 = New System.Windows.Forms.Label
        Me.data10 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.t1 = New System.Windows.Forms.Label
        Me.r1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tabpcm = New System.Windows.Forms.TabControl
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        CType(Me.gradesetores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgdpcm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.numsem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numfre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridcpm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.p12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpcm.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(1, 1)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(984, 649)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.SETORESATIVO_fw
        Me.TabPage3.Controls.Add(Me.txtclisetores)
        Me.TabPage3.Controls.Add(Me.txtidclisetor)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.idsetor)
        Me.TabPage3.Controls.Add(Me.txteletronico)
        Me.TabPage3.Controls.Add(Me.txtcarga)
        Me.TabPage3.Controls.Add(Me.StatusStrip2)
        Me.TabPage3.Controls.Add(Me.txtarea)
        Me.TabPage3.Controls.Add(Me.txtocupantes)
        Me.TabPage3.Controls.Add(Me.txtinputdepartamento)
        Me.TabPage3.Controls.Add(Me.txtinputsetores)
        Me.TabPage3.Controls.Add(Me.gradesetores)
        Me.TabPage3.Location = New System.Drawing.Point(4, 20)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(976, 625)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "  CADASTRO DE SETORES   "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtclisetores
        '
        Me.txtclisetores.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtclisetores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtclisetores.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtclisetores.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtclisetores.Location = New System.Drawing.Point(51, 436)
        Me.txtclisetores.Multiline = True
        Me.txtclisetores.Name = "txtclisetores"
        Me.txtclisetores.Size = New System.Drawing.Size(399, 21)
        Me.txtclisetores.TabIndex = 253
        '
        'txtidclisetor
        '
        Me.txtidclisetor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtidclisetor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtidclisetor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtidclisetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidclisetor.Location = New System.Drawing.Point(529, 565)
        Me.txtidclisetor.Multiline = True
        Me.txtidclisetor.Name = "txtidclisetor"
        Me.txtidclisetor.Size = New System.Drawing.Size(94, 23)
        Me.txtidclisetor.TabIndex = 252
        Me.txtidclisetor.Text = "0"
        Me.txtidclisetor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtidclisetor.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(21, 433)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 27)
        Me.Button1.TabIndex = 251
        Me.Button1.UseVisualStyleBackColor = True
        '
        'idsetor
        '
        Me.idsetor.BackColor = System.Drawing.Color.White
        Me.idsetor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idsetor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.idsetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idsetor.Location = New System.Drawing.Point(337, 386)
        Me.idsetor.Multiline = True
        Me.idsetor.Name = "idsetor"
        Me.idsetor.Size = New System.Drawing.Size(116, 28)
        Me.idsetor.TabIndex = 212
        Me.idsetor.Visible = False
        '
        'txteletronico
        '
        Me.txteletronico.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txteletronico.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txteletronico.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txteletronico.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txteletronico.Location = New System.Drawing.Point(752, 520)
        Me.txteletronico.Multiline = True
        Me.txteletronico.Name = "txteletronico"
        Me.txteletronico.Size = New System.Drawing.Size(90, 19)
        Me.txteletronico.TabIndex = 211
        Me.txteletronico.Text = "0"
        Me.txteletronico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtcarga
        '
        Me.txtcarga.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtcarga.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcarga.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcarga.Location = New System.Drawing.Point(860, 520)
        Me.txtcarga.Multiline = True
        Me.txtcarga.Name = "txtcarga"
        Me.txtcarga.Size = New System.Drawing.Size(96, 19)
        Me.txtcarga.TabIndex = 210
        Me.txtcarga.Text = "0"
        Me.txtcarga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StatusStrip2
        '
        Me.StatusStrip2.AutoSize = False
        Me.StatusStrip2.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip2.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton6, Me.ToolStripSeparator2, Me.ToolStripButton7, Me.ToolStripSeparator3, Me.ToolStripButton8})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 589)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(970, 33)
        Me.StatusStrip2.TabIndex = 209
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
        'txtarea
        '
        Me.txtarea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtarea.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtarea.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtarea.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtarea.Location = New System.Drawing.Point(528, 519)
        Me.txtarea.Multiline = True
        Me.txtarea.Name = "txtarea"
        Me.txtarea.Size = New System.Drawing.Size(94, 19)
        Me.txtarea.TabIndex = 208
        Me.txtarea.Text = "0"
        Me.txtarea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtocupantes
        '
        Me.txtocupantes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtocupantes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtocupantes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtocupantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtocupantes.Location = New System.Drawing.Point(639, 520)
        Me.txtocupantes.Multiline = True
        Me.txtocupantes.Name = "txtocupantes"
        Me.txtocupantes.Size = New System.Drawing.Size(95, 19)
        Me.txtocupantes.TabIndex = 207
        Me.txtocupantes.Text = "0"
        Me.txtocupantes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtinputdepartamento
        '
        Me.txtinputdepartamento.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtinputdepartamento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtinputdepartamento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtinputdepartamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinputdepartamento.Location = New System.Drawing.Point(24, 517)
        Me.txtinputdepartamento.Multiline = True
        Me.txtinputdepartamento.Name = "txtinputdepartamento"
        Me.txtinputdepartamento.Size = New System.Drawing.Size(426, 23)
        Me.txtinputdepartamento.TabIndex = 206
        '
        'txtinputsetores
        '
        Me.txtinputsetores.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtinputsetores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtinputsetores.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtinputsetores.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinputsetores.Location = New System.Drawing.Point(529, 430)
        Me.txtinputsetores.Multiline = True
        Me.txtinputsetores.Name = "txtinputsetores"
        Me.txtinputsetores.Size = New System.Drawing.Size(419, 23)
        Me.txtinputsetores.TabIndex = 205
        '
        'gradesetores
        '
        Me.gradesetores.AllowUserToAddRows = False
        Me.gradesetores.AllowUserToDeleteRows = False
        Me.gradesetores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradesetores.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.gradesetores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradesetores.Location = New System.Drawing.Point(6, 6)
        Me.gradesetores.Name = "gradesetores"
        Me.gradesetores.ReadOnly = True
        Me.gradesetores.Size = New System.Drawing.Size(968, 375)
        Me.gradesetores.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.fundopcm1
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.txtidcadastro)
        Me.TabPage1.Controls.Add(Me.txtclicadastro)
        Me.TabPage1.Controls.Add(Me.Button14)
        Me.TabPage1.Controls.Add(Me.cblocal2)
        Me.TabPage1.Controls.Add(Me.necessidadeativo)
        Me.TabPage1.Controls.Add(Me.cbcriticidade)
        Me.TabPage1.Controls.Add(Me.idativo)
        Me.TabPage1.Controls.Add(Me.tagativo)
        Me.TabPage1.Controls.Add(Me.manutencaoativo)
        Me.TabPage1.Controls.Add(Me.origemativo)
        Me.TabPage1.Controls.Add(Me.compraativo)
        Me.TabPage1.Controls.Add(Me.armazenagemativo)
        Me.TabPage1.Controls.Add(Me.transporteativo)
        Me.TabPage1.Controls.Add(Me.operacaoativo)
        Me.TabPage1.Controls.Add(Me.serieativo)
        Me.TabPage1.Controls.Add(Me.numeroativo)
        Me.TabPage1.Controls.Add(Me.nomeativo)
        Me.TabPage1.Controls.Add(Me.StatusStrip1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(976, 625)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " CADASTRO DE EQUIPAMENTOS  "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.rb3)
        Me.Panel4.Controls.Add(Me.Button17)
        Me.Panel4.Controls.Add(Me.Button9)
        Me.Panel4.Controls.Add(Me.rb2)
        Me.Panel4.Controls.Add(Me.rb1)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Location = New System.Drawing.Point(312, 150)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(406, 254)
        Me.Panel4.TabIndex = 254
        Me.Panel4.Visible = False
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(83, 142)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(209, 17)
        Me.rb3.TabIndex = 5
        Me.rb3.TabStop = True
        Me.rb3.Text = "BASEADO EM TODOS OS CLIENTES"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(66, 195)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(126, 23)
        Me.Button17.TabIndex = 4
        Me.Button17.Text = "CANCELAR"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(218, 195)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(126, 23)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "GERAR RELATÓRIO"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Checked = True
        Me.rb2.Location = New System.Drawing.Point(82, 109)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(263, 17)
        Me.rb2.TabIndex = 2
        Me.rb2.TabStop = True
        Me.rb2.Text = "TODOS BASEADO NO CLIENTE SELECIONADO"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(82, 72)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(152, 17)
        Me.rb1.TabIndex = 1
        Me.rb1.Text = "EQUIPAMENTO NA TELA"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(76, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(254, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "O QUE DESEJA IMPRIMIR"
        '
        'txtidcadastro
        '
        Me.txtidcadastro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtidcadastro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtidcadastro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtidcadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidcadastro.Location = New System.Drawing.Point(379, 9)
        Me.txtidcadastro.Multiline = True
        Me.txtidcadastro.Name = "txtidcadastro"
        Me.txtidcadastro.Size = New System.Drawing.Size(78, 28)
        Me.txtidcadastro.TabIndex = 253
        Me.txtidcadastro.Visible = False
        '
        'txtclicadastro
        '
        Me.txtclicadastro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtclicadastro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtclicadastro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtclicadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtclicadastro.Location = New System.Drawing.Point(554, 328)
        Me.txtclicadastro.Multiline = True
        Me.txtclicadastro.Name = "txtclicadastro"
        Me.txtclicadastro.Size = New System.Drawing.Size(395, 19)
        Me.txtclicadastro.TabIndex = 252
        '
        'Button14
        '
        Me.Button14.BackgroundImage = CType(resources.GetObject("Button14.BackgroundImage"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(522, 324)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(25, 27)
        Me.Button14.TabIndex = 251
        Me.Button14.UseVisualStyleBackColor = True
        '
        'cblocal2
        '
        Me.cblocal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cblocal2.FormattingEnabled = True
        Me.cblocal2.Location = New System.Drawing.Point(524, 396)
        Me.cblocal2.Name = "cblocal2"
        Me.cblocal2.Size = New System.Drawing.Size(426, 28)
        Me.cblocal2.TabIndex = 216
        Me.cblocal2.Text = "SELECIONE"
        '
        'necessidadeativo
        '
        Me.necessidadeativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.necessidadeativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.necessidadeativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.necessidadeativo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.necessidadeativo.Location = New System.Drawing.Point(524, 470)
        Me.necessidadeativo.Multiline = True
        Me.necessidadeativo.Name = "necessidadeativo"
        Me.necessidadeativo.Size = New System.Drawing.Size(426, 80)
        Me.necessidadeativo.TabIndex = 170
        '
        'cbcriticidade
        '
        Me.cbcriticidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcriticidade.FormattingEnabled = True
        Me.cbcriticidade.Items.AddRange(New Object() {"CRITICIDADE NÍVEL A", "CRITICIDADE NÌVEL B", "CRITICIDADE NÍVEL C"})
        Me.cbcriticidade.Location = New System.Drawing.Point(32, 522)
        Me.cbcriticidade.Name = "cbcriticidade"
        Me.cbcriticidade.Size = New System.Drawing.Size(426, 28)
        Me.cbcriticidade.TabIndex = 150
        Me.cbcriticidade.Text = "SELECIONE"
        '
        'idativo
        '
        Me.idativo.BackColor = System.Drawing.Color.White
        Me.idativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idativo.Location = New System.Drawing.Point(183, 4)
        Me.idativo.Multiline = True
        Me.idativo.Name = "idativo"
        Me.idativo.Size = New System.Drawing.Size(125, 28)
        Me.idativo.TabIndex = 215
        Me.idativo.Visible = False
        '
        'tagativo
        '
        Me.tagativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tagativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tagativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tagativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tagativo.Location = New System.Drawing.Point(522, 254)
        Me.tagativo.Multiline = True
        Me.tagativo.Name = "tagativo"
        Me.tagativo.Size = New System.Drawing.Size(426, 28)
        Me.tagativo.TabIndex = 120
        '
        'manutencaoativo
        '
        Me.manutencaoativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.manutencaoativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.manutencaoativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.manutencaoativo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.manutencaoativo.Location = New System.Drawing.Point(32, 425)
        Me.manutencaoativo.Multiline = True
        Me.manutencaoativo.Name = "manutencaoativo"
        Me.manutencaoativo.Size = New System.Drawing.Size(426, 53)
        Me.manutencaoativo.TabIndex = 60
        '
        'origemativo
        '
        Me.origemativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.origemativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.origemativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.origemativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.origemativo.Location = New System.Drawing.Point(521, 183)
        Me.origemativo.Multiline = True
        Me.origemativo.Name = "origemativo"
        Me.origemativo.Size = New System.Drawing.Size(426, 28)
        Me.origemativo.TabIndex = 90
        '
        'compraativo
        '
        Me.compraativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.compraativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.compraativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.compraativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compraativo.Location = New System.Drawing.Point(521, 116)
        Me.compraativo.Multiline = True
        Me.compraativo.Name = "compraativo"
        Me.compraativo.Size = New System.Drawing.Size(426, 28)
        Me.compraativo.TabIndex = 80
        '
        'armazenagemativo
        '
        Me.armazenagemativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.armazenagemativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.armazenagemativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.armazenagemativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.armazenagemativo.Location = New System.Drawing.Point(521, 50)
        Me.armazenagemativo.Multiline = True
        Me.armazenagemativo.Name = "armazenagemativo"
        Me.armazenagemativo.Size = New System.Drawing.Size(426, 28)
        Me.armazenagemativo.TabIndex = 70
        '
        'transporteativo
        '
        Me.transporteativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.transporteativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.transporteativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.transporteativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.transporteativo.Location = New System.Drawing.Point(29, 253)
        Me.transporteativo.Multiline = True
        Me.transporteativo.Name = "transporteativo"
        Me.transporteativo.Size = New System.Drawing.Size(426, 28)
        Me.transporteativo.TabIndex = 40
        '
        'operacaoativo
        '
        Me.operacaoativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.operacaoativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.operacaoativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.operacaoativo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.operacaoativo.Location = New System.Drawing.Point(29, 323)
        Me.operacaoativo.Multiline = True
        Me.operacaoativo.Name = "operacaoativo"
        Me.operacaoativo.Size = New System.Drawing.Size(429, 63)
        Me.operacaoativo.TabIndex = 50
        '
        'serieativo
        '
        Me.serieativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.serieativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.serieativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.serieativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serieativo.Location = New System.Drawing.Point(29, 183)
        Me.serieativo.Multiline = True
        Me.serieativo.Name = "serieativo"
        Me.serieativo.Size = New System.Drawing.Size(426, 28)
        Me.serieativo.TabIndex = 30
        '
        'numeroativo
        '
        Me.numeroativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.numeroativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numeroativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.numeroativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numeroativo.Location = New System.Drawing.Point(31, 116)
        Me.numeroativo.Multiline = True
        Me.numeroativo.Name = "numeroativo"
        Me.numeroativo.Size = New System.Drawing.Size(426, 28)
        Me.numeroativo.TabIndex = 20
        '
        'nomeativo
        '
        Me.nomeativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nomeativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nomeativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.nomeativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomeativo.Location = New System.Drawing.Point(32, 50)
        Me.nomeativo.Multiline = True
        Me.nomeativo.Name = "nomeativo"
        Me.nomeativo.Size = New System.Drawing.Size(426, 28)
        Me.nomeativo.TabIndex = 10
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
