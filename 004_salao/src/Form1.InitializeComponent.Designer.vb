'------------------------------------------------------------------------------
' Form1's InitializeComponent: the main window's menu, tray icon, timers, panels
' and controls, laid out anew (the layout of the first commit did not survive).
' Images are the program's own My.Resources names; icons come from Form1.resx.
'------------------------------------------------------------------------------
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolStripMenuItem = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AGENDASEMANALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AGENDAPORPROFISSIONALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONFIGURAÇÕESGERAISToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CORREÇÃODEOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CANCELAMENTODEOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORÇAMENTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORÇAMENTOSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PACOTESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PACOTESDESERVIÇOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DIADANOIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CLUBEFIDELIDADEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GIFTCARDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PCMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GERENCIARQRCODToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHECKLISTVEICULOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RASTREAMENTOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PONTOELETRÔNICOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PRODUTOSEMESTOQUEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DASHBOARDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONTASARECEBERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SANGRIAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FLUXODECAIXAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FATURAMENTOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOTESABERTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTACAIXINHAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ªVIARECIBOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VENDASPDVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAPAOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAPADEOSGOOLEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VISUALZIARNONAVEGADORToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RASTREAMENTOToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONFIGURAÇÕESDEMAPAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOGDEAGENDAMENTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOGDEENVIOSACLIENTESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AVALIAÇÔESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTACOMISSÕESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroAjudanteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CLIENTESACIONAFÁCILToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FORMasDepagamentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SEGURADORAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPERADORASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VEÌCULOSDEFROTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONDUTORESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PROFISSIONAISATIVOSPORLOTEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CADASTRODECENTRODECUSTOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CADASTRODECENTRODERECEITAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CADASTRODEBANCÁRIAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.USUÁRIOSDOSISTEMAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnamneseCorporalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ANAMNESEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FICHADEEVOLUÇÃOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORÇAMENTOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORÇAMENTOSCLÍNICOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GCMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleCLoudMessageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONVERSASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SUPORTEREMOTOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PERGUNTASFREQUENTESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BLOCODENOTASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SistemaEmailMarketingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaximizaBririTraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharProgramaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadstroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgendamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualizaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimentoDiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatoriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgendamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinanceiroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DespesasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistóricoQuimicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TinturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DespesasFixasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuporteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreOMCHairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalançoPorPeríodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FornecedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuárioEPermissõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaChequePréDatadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RetiradaFuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoriaFuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualDoUsuárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtuaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONFIGURAÇÕESWEBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SELEÇÃODEFUNCIONÁRIOPARAWEBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HORÁRIODOFUNCIONÁRIONAWEBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SELEÇÃODESERVIÇOSPARAWEBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.motivo = New System.Windows.Forms.Label()
        Me.mensagem = New System.Windows.Forms.TextBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ostot = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtosfinal = New System.Windows.Forms.Label()
        Me.perfinal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtpendente = New System.Windows.Forms.Label()
        Me.perpendente = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtorca = New System.Windows.Forms.Label()
        Me.percenteorca = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtosdia = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pcmlabel = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.rota = New System.Windows.Forms.Panel()
        Me.origem = New System.Windows.Forms.TextBox()
        Me.destino = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.kilometragem = New System.Windows.Forms.Label()
        Me.tempochegada = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.popup = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.smstext = New System.Windows.Forms.Label()
        Me.lbsms = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.picatualiza = New System.Windows.Forms.PictureBox()
        Me.btnatu2 = New System.Windows.Forms.PictureBox()
        Me.btnatu3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.seta = New System.Windows.Forms.Panel()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCaminho = New System.Windows.Forms.Label()
        Me.lblconexao = New System.Windows.Forms.Label()
        Me.lblconexao2 = New System.Windows.Forms.Label()
        Me.picoff = New System.Windows.Forms.PictureBox()
        Me.motivo2 = New System.Windows.Forms.Label()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolStripMenuItem.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.rota.SuspendLayout()
        Me.popup.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.seta.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picatualiza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnatu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnatu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picoff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripMenuItem
        '
        Me.ToolStripMenuItem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem6, Me.ToolStripMenuItem10, Me.ToolStripMenuItem16, Me.ToolStripMenuItem18, Me.ToolStripMenuItem23, Me.ToolStripMenuItem33, Me.AnamneseCorporalToolStripMenuItem, Me.GCMToolStripMenuItem, Me.CONVERSASToolStripMenuItem, Me.ToolStripMenuItem36})
        Me.ToolStripMenuItem.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMenuItem.Name = "ToolStripMenuItem"
        Me.ToolStripMenuItem.Size = New System.Drawing.Size(1100, 24)
        Me.ToolStripMenuItem.TabIndex = 0
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.AGENDASEMANALToolStripMenuItem, Me.AGENDAPORPROFISSIONALToolStripMenuItem, Me.ToolStripMenuItem4, Me.SMSToolStripMenuItem, Me.CONFIGURAÇÕESGERAISToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem1.Text = "AGENDA"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem2.Text = "VISUALIZAÇÃO"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem3.Text = "AGENDAMENTO"
        '
        'AGENDASEMANALToolStripMenuItem
        '
        Me.AGENDASEMANALToolStripMenuItem.Name = "AGENDASEMANALToolStripMenuItem"
        Me.AGENDASEMANALToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AGENDASEMANALToolStripMenuItem.Text = "AGENDA SEMANAL"
        '
        'AGENDAPORPROFISSIONALToolStripMenuItem
        '
        Me.AGENDAPORPROFISSIONALToolStripMenuItem.Name = "AGENDAPORPROFISSIONALToolStripMenuItem"
        Me.AGENDAPORPROFISSIONALToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.AGENDAPORPROFISSIONALToolStripMenuItem.Text = "AGENDA POR PROFISSIONAL"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem4.Text = "MOVIMENTO"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem5.Text = "MOVIMENTO DO DIA"
        '
        'SMSToolStripMenuItem
        '
        Me.SMSToolStripMenuItem.Name = "SMSToolStripMenuItem"
        Me.SMSToolStripMenuItem.Size = New System.Drawing.Size(64, 22)
        Me.SMSToolStripMenuItem.Text = "SMS"
        '
        'CONFIGURAÇÕESGERAISToolStripMenuItem
        '
        Me.CONFIGURAÇÕESGERAISToolStripMenuItem.Name = "CONFIGURAÇÕESGERAISToolStripMenuItem"
        Me.CONFIGURAÇÕESGERAISToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CONFIGURAÇÕESGERAISToolStripMenuItem.Text = "CONFIGURAÇÕES GERAIS"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.CORREÇÃODEOSToolStripMenuItem, Me.CANCELAMENTODEOSToolStripMenuItem, Me.ORÇAMENTOSToolStripMenuItem, Me.ORÇAMENTOSToolStripMenuItem1, Me.PACOTESToolStripMenuItem, Me.PACOTESDESERVIÇOSToolStripMenuItem, Me.DIADANOIVAToolStripMenuItem, Me.CLUBEFIDELIDADEToolStripMenuItem, Me.CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem, Me.GIFTCARDToolStripMenuItem, Me.PCMToolStripMenuItem, Me.GERENCIARQRCODToolStripMenuItem, Me.CHECKLISTVEICULOSToolStripMenuItem, Me.RASTREAMENTOToolStripMenuItem, Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem, Me.PONTOELETRÔNICOToolStripMenuItem, Me.PRODUTOSEMESTOQUEToolStripMenuItem, Me.DASHBOARDToolStripMenuItem})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem6.Text = "CONSULTAS"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem7.Text = "CLIENTES"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem8.Text = "PRODUTOS"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem9.Text = "FUNCIONÁRIOS"
        '
        'CORREÇÃODEOSToolStripMenuItem
        '
        Me.CORREÇÃODEOSToolStripMenuItem.Name = "CORREÇÃODEOSToolStripMenuItem"
        Me.CORREÇÃODEOSToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CORREÇÃODEOSToolStripMenuItem.Text = "CORREÇÃO DE OS"
        '
        'CANCELAMENTODEOSToolStripMenuItem
        '
        Me.CANCELAMENTODEOSToolStripMenuItem.Name = "CANCELAMENTODEOSToolStripMenuItem"
        Me.CANCELAMENTODEOSToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CANCELAMENTODEOSToolStripMenuItem.Text = "CANCELAMENTO DE OS"
        '
        'ORÇAMENTOSToolStripMenuItem
        '
        Me.ORÇAMENTOSToolStripMenuItem.Name = "ORÇAMENTOSToolStripMenuItem"
        Me.ORÇAMENTOSToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ORÇAMENTOSToolStripMenuItem.Text = "ORÇAMENTOS"
        '
        'ORÇAMENTOSToolStripMenuItem1
        '
        Me.ORÇAMENTOSToolStripMenuItem1.Name = "ORÇAMENTOSToolStripMenuItem1"
        Me.ORÇAMENTOSToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.ORÇAMENTOSToolStripMenuItem1.Text = "ORÇAMENTOS DE PACOTES"
        '
        'PACOTESToolStripMenuItem
        '
        Me.PACOTESToolStripMenuItem.Name = "PACOTESToolStripMenuItem"
        Me.PACOTESToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.PACOTESToolStripMenuItem.Text = "PACOTES"
        '
        'PACOTESDESERVIÇOSToolStripMenuItem
        '
        Me.PACOTESDESERVIÇOSToolStripMenuItem.Name = "PACOTESDESERVIÇOSToolStripMenuItem"
        Me.PACOTESDESERVIÇOSToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PACOTESDESERVIÇOSToolStripMenuItem.Text = "PACOTES DE SERVIÇOS"
        '
        'DIADANOIVAToolStripMenuItem
        '
        Me.DIADANOIVAToolStripMenuItem.Name = "DIADANOIVAToolStripMenuItem"
        Me.DIADANOIVAToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DIADANOIVAToolStripMenuItem.Text = "DIA DA NOIVA"
        '
        'CLUBEFIDELIDADEToolStripMenuItem
        '
        Me.CLUBEFIDELIDADEToolStripMenuItem.Name = "CLUBEFIDELIDADEToolStripMenuItem"
        Me.CLUBEFIDELIDADEToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CLUBEFIDELIDADEToolStripMenuItem.Text = "CLUBE FIDELIDADE"
        '
        'CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem
        '
        Me.CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem.Name = "CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem"
        Me.CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem.Size = New System.Drawing.Size(320, 22)
        Me.CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem.Text = "CONSULTA SAÍDA POR CLUBE FIDELIDADE"
        '
        'GIFTCARDToolStripMenuItem
        '
        Me.GIFTCARDToolStripMenuItem.Name = "GIFTCARDToolStripMenuItem"
        Me.GIFTCARDToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.GIFTCARDToolStripMenuItem.Text = "GIFT CARD"
        '
        'PCMToolStripMenuItem
        '
        Me.PCMToolStripMenuItem.Name = "PCMToolStripMenuItem"
        Me.PCMToolStripMenuItem.Size = New System.Drawing.Size(64, 22)
        Me.PCMToolStripMenuItem.Text = "PCM"
        '
        'GERENCIARQRCODToolStripMenuItem
        '
        Me.GERENCIARQRCODToolStripMenuItem.Name = "GERENCIARQRCODToolStripMenuItem"
        Me.GERENCIARQRCODToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.GERENCIARQRCODToolStripMenuItem.Text = "GERENCIAR QRCOD"
        '
        'CHECKLISTVEICULOSToolStripMenuItem
        '
        Me.CHECKLISTVEICULOSToolStripMenuItem.Name = "CHECKLISTVEICULOSToolStripMenuItem"
        Me.CHECKLISTVEICULOSToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CHECKLISTVEICULOSToolStripMenuItem.Text = "CHECKLIST VEÍCULOS"
        '
        'RASTREAMENTOToolStripMenuItem
        '
        Me.RASTREAMENTOToolStripMenuItem.Name = "RASTREAMENTOToolStripMenuItem"
        Me.RASTREAMENTOToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.RASTREAMENTOToolStripMenuItem.Text = "RASTREAMENTO"
        '
        'ORDEMSERVIÇORASTREAMENTOToolStripMenuItem
        '
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem.Name = "ORDEMSERVIÇORASTREAMENTOToolStripMenuItem"
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem.Text = "ORDEM SERVIÇO RASTREAMENTO"
        '
        'PONTOELETRÔNICOToolStripMenuItem
        '
        Me.PONTOELETRÔNICOToolStripMenuItem.Name = "PONTOELETRÔNICOToolStripMenuItem"
        Me.PONTOELETRÔNICOToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.PONTOELETRÔNICOToolStripMenuItem.Text = "PONTO ELETRÔNICO"
        '
        'PRODUTOSEMESTOQUEToolStripMenuItem
        '
        Me.PRODUTOSEMESTOQUEToolStripMenuItem.Name = "PRODUTOSEMESTOQUEToolStripMenuItem"
        Me.PRODUTOSEMESTOQUEToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PRODUTOSEMESTOQUEToolStripMenuItem.Text = "PRODUTOS EM ESTOQUE"
        '
        'DASHBOARDToolStripMenuItem
        '
        Me.DASHBOARDToolStripMenuItem.Name = "DASHBOARDToolStripMenuItem"
        Me.DASHBOARDToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.DASHBOARDToolStripMenuItem.Text = "DASHBOARD"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.CONTASARECEBERToolStripMenuItem, Me.ToolStripMenuItem13, Me.SANGRIAToolStripMenuItem, Me.CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem, Me.ToolStripMenuItem14, Me.FLUXODECAIXAToolStripMenuItem, Me.ToolStripMenuItem15, Me.CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem, Me.FATURAMENTOToolStripMenuItem, Me.LOTESABERTOSToolStripMenuItem, Me.CONSULTACAIXINHAToolStripMenuItem, Me.ªVIARECIBOToolStripMenuItem, Me.VENDASPDVToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripMenuItem10.Text = "FINANCEIRO"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem11.Text = "DESPESAS"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem12.Text = "CONTAS A PAGAR"
        '
        'CONTASARECEBERToolStripMenuItem
        '
        Me.CONTASARECEBERToolStripMenuItem.Name = "CONTASARECEBERToolStripMenuItem"
        Me.CONTASARECEBERToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CONTASARECEBERToolStripMenuItem.Text = "CONTAS A RECEBER"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripMenuItem13.Text = "CAIXA"
        '
        'SANGRIAToolStripMenuItem
        '
        Me.SANGRIAToolStripMenuItem.Name = "SANGRIAToolStripMenuItem"
        Me.SANGRIAToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.SANGRIAToolStripMenuItem.Text = "SANGRIA"
        '
        'CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem
        '
        Me.CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem.Name = "CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem"
        Me.CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem.Text = "CONSULTA ABERTURA/FECHAMENTO DE CAIXA"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem14.Text = "BALANÇO POR PERÍODO"
        '
        'FLUXODECAIXAToolStripMenuItem
        '
        Me.FLUXODECAIXAToolStripMenuItem.Name = "FLUXODECAIXAToolStripMenuItem"
        Me.FLUXODECAIXAToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FLUXODECAIXAToolStripMenuItem.Text = "FLUXO DE CAIXA"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(248, 22)
        Me.ToolStripMenuItem15.Text = "CONSULTA CHEQUE PRÉ-DATADO"
        '
        'CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem
        '
        Me.CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem.Name = "CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem"
        Me.CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem.Text = "CONSULTA VENCIMENTOS CARTÃO"
        '
        'FATURAMENTOToolStripMenuItem
        '
        Me.FATURAMENTOToolStripMenuItem.Name = "FATURAMENTOToolStripMenuItem"
        Me.FATURAMENTOToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.FATURAMENTOToolStripMenuItem.Text = "FATURAMENTO"
        '
        'LOTESABERTOSToolStripMenuItem
        '
        Me.LOTESABERTOSToolStripMenuItem.Name = "LOTESABERTOSToolStripMenuItem"
        Me.LOTESABERTOSToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.LOTESABERTOSToolStripMenuItem.Text = "LOTES ABERTOS"
        '
        'CONSULTACAIXINHAToolStripMenuItem
        '
        Me.CONSULTACAIXINHAToolStripMenuItem.Name = "CONSULTACAIXINHAToolStripMenuItem"
        Me.CONSULTACAIXINHAToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CONSULTACAIXINHAToolStripMenuItem.Text = "CONSULTA CAIXINHA"
        '
        'ªVIARECIBOToolStripMenuItem
        '
        Me.ªVIARECIBOToolStripMenuItem.Name = "ªVIARECIBOToolStripMenuItem"
        Me.ªVIARECIBOToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ªVIARECIBOToolStripMenuItem.Text = "2ª VIA RECIBO"
        '
        'VENDASPDVToolStripMenuItem
        '
        Me.VENDASPDVToolStripMenuItem.Name = "VENDASPDVToolStripMenuItem"
        Me.VENDASPDVToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.VENDASPDVToolStripMenuItem.Text = "VENDAS PDV"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem17, Me.MAPAOSToolStripMenuItem, Me.MAPADEOSGOOLEToolStripMenuItem, Me.VISUALZIARNONAVEGADORToolStripMenuItem, Me.RASTREAMENTOToolStripMenuItem1, Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1, Me.CONFIGURAÇÕESDEMAPAToolStripMenuItem})
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripMenuItem16.Text = "MAPAS"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem17.Text = "MAPA GOOGLE"
        '
        'MAPAOSToolStripMenuItem
        '
        Me.MAPAOSToolStripMenuItem.Name = "MAPAOSToolStripMenuItem"
        Me.MAPAOSToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.MAPAOSToolStripMenuItem.Text = "MAPA OS"
        '
        'MAPADEOSGOOLEToolStripMenuItem
        '
        Me.MAPADEOSGOOLEToolStripMenuItem.Name = "MAPADEOSGOOLEToolStripMenuItem"
        Me.MAPADEOSGOOLEToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.MAPADEOSGOOLEToolStripMenuItem.Text = "MAPA DE OS GOOGLE"
        '
        'VISUALZIARNONAVEGADORToolStripMenuItem
        '
        Me.VISUALZIARNONAVEGADORToolStripMenuItem.Name = "VISUALZIARNONAVEGADORToolStripMenuItem"
        Me.VISUALZIARNONAVEGADORToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.VISUALZIARNONAVEGADORToolStripMenuItem.Text = "VISUALIZAR NO NAVEGADOR"
        '
        'RASTREAMENTOToolStripMenuItem1
        '
        Me.RASTREAMENTOToolStripMenuItem1.Name = "RASTREAMENTOToolStripMenuItem1"
        Me.RASTREAMENTOToolStripMenuItem1.Size = New System.Drawing.Size(136, 22)
        Me.RASTREAMENTOToolStripMenuItem1.Text = "RASTREAMENTO"
        '
        'ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1
        '
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1.Name = "ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1"
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1.Size = New System.Drawing.Size(248, 22)
        Me.ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1.Text = "ORDEM SERVIÇO RASTREAMENTO"
        '
        'CONFIGURAÇÕESDEMAPAToolStripMenuItem
        '
        Me.CONFIGURAÇÕESDEMAPAToolStripMenuItem.Name = "CONFIGURAÇÕESDEMAPAToolStripMenuItem"
        Me.CONFIGURAÇÕESDEMAPAToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.CONFIGURAÇÕESDEMAPAToolStripMenuItem.Text = "CONFIGURAÇÕES DE MAPA"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem22, Me.LOGDEAGENDAMENTOSToolStripMenuItem, Me.LOGDEENVIOSACLIENTESToolStripMenuItem, Me.AVALIAÇÔESToolStripMenuItem, Me.CONSULTACOMISSÕESToolStripMenuItem})
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripMenuItem18.Text = "RELATÓRIOS"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem19.Text = "CLIENTES"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem20.Text = "AGENDAMENTOS"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItem22.Text = "RETIRADA FUNCIONÁRIO"
        '
        'LOGDEAGENDAMENTOSToolStripMenuItem
        '
        Me.LOGDEAGENDAMENTOSToolStripMenuItem.Name = "LOGDEAGENDAMENTOSToolStripMenuItem"
        Me.LOGDEAGENDAMENTOSToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.LOGDEAGENDAMENTOSToolStripMenuItem.Text = "LOG DE AGENDAMENTOS"
        '
        'LOGDEENVIOSACLIENTESToolStripMenuItem
        '
        Me.LOGDEENVIOSACLIENTESToolStripMenuItem.Name = "LOGDEENVIOSACLIENTESToolStripMenuItem"
        Me.LOGDEENVIOSACLIENTESToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.LOGDEENVIOSACLIENTESToolStripMenuItem.Text = "LOG DE ENVIOS A CLIENTES"
        '
        'AVALIAÇÔESToolStripMenuItem
        '
        Me.AVALIAÇÔESToolStripMenuItem.Name = "AVALIAÇÔESToolStripMenuItem"
        Me.AVALIAÇÔESToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.AVALIAÇÔESToolStripMenuItem.Text = "AVALIAÇÕES"
        '
        'CONSULTACOMISSÕESToolStripMenuItem
        '
        Me.CONSULTACOMISSÕESToolStripMenuItem.Name = "CONSULTACOMISSÕESToolStripMenuItem"
        Me.CONSULTACOMISSÕESToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CONSULTACOMISSÕESToolStripMenuItem.Text = "CONSULTA COMISSÕES"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27, Me.ToolStripMenuItem28, Me.CadastroAjudanteToolStripMenuItem, Me.CLIENTESACIONAFÁCILToolStripMenuItem, Me.FORMasDepagamentToolStripMenuItem, Me.SEGURADORAToolStripMenuItem, Me.OPERADORASToolStripMenuItem, Me.VEÌCULOSDEFROTAToolStripMenuItem, Me.CONDUTORESToolStripMenuItem, Me.PROFISSIONAISATIVOSPORLOTEToolStripMenuItem, Me.CADASTRODECENTRODECUSTOToolStripMenuItem, Me.CADASTRODECENTRODERECEITAToolStripMenuItem, Me.CADASTRODEBANCÁRIAToolStripMenuItem, Me.ToolStripMenuItem35, Me.ToolStripMenuItem29})
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem23.Text = "CADASTRO"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem24.Text = "CATEGORIA FUNCIONÁRIO"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem25.Text = "PRODUTO"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem26.Text = "FUNCIONÁRIO"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem27.Text = "CLIENTE"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem28.Text = "FORNECEDORES"
        '
        'CadastroAjudanteToolStripMenuItem
        '
        Me.CadastroAjudanteToolStripMenuItem.Name = "CadastroAjudanteToolStripMenuItem"
        Me.CadastroAjudanteToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CadastroAjudanteToolStripMenuItem.Text = "CADASTRO DE AJUDANTE"
        '
        'CLIENTESACIONAFÁCILToolStripMenuItem
        '
        Me.CLIENTESACIONAFÁCILToolStripMenuItem.Name = "CLIENTESACIONAFÁCILToolStripMenuItem"
        Me.CLIENTESACIONAFÁCILToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.CLIENTESACIONAFÁCILToolStripMenuItem.Text = "CLIENTES ACIONA FÁCIL"
        '
        'FORMasDepagamentToolStripMenuItem
        '
        Me.FORMasDepagamentToolStripMenuItem.Name = "FORMasDepagamentToolStripMenuItem"
        Me.FORMasDepagamentToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.FORMasDepagamentToolStripMenuItem.Text = "FORMAS DE PAGAMENTO"
        '
        'SEGURADORAToolStripMenuItem
        '
        Me.SEGURADORAToolStripMenuItem.Name = "SEGURADORAToolStripMenuItem"
        Me.SEGURADORAToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.SEGURADORAToolStripMenuItem.Text = "SEGURADORA"
        '
        'OPERADORASToolStripMenuItem
        '
        Me.OPERADORASToolStripMenuItem.Name = "OPERADORASToolStripMenuItem"
        Me.OPERADORASToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.OPERADORASToolStripMenuItem.Text = "OPERADORAS"
        '
        'VEÌCULOSDEFROTAToolStripMenuItem
        '
        Me.VEÌCULOSDEFROTAToolStripMenuItem.Name = "VEÌCULOSDEFROTAToolStripMenuItem"
        Me.VEÌCULOSDEFROTAToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.VEÌCULOSDEFROTAToolStripMenuItem.Text = "VEÍCULOS DE FROTA"
        '
        'CONDUTORESToolStripMenuItem
        '
        Me.CONDUTORESToolStripMenuItem.Name = "CONDUTORESToolStripMenuItem"
        Me.CONDUTORESToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.CONDUTORESToolStripMenuItem.Text = "CONDUTORES"
        '
        'PROFISSIONAISATIVOSPORLOTEToolStripMenuItem
        '
        Me.PROFISSIONAISATIVOSPORLOTEToolStripMenuItem.Name = "PROFISSIONAISATIVOSPORLOTEToolStripMenuItem"
        Me.PROFISSIONAISATIVOSPORLOTEToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.PROFISSIONAISATIVOSPORLOTEToolStripMenuItem.Text = "PROFISSIONAIS ATIVOS POR LOTE"
        '
        'CADASTRODECENTRODECUSTOToolStripMenuItem
        '
        Me.CADASTRODECENTRODECUSTOToolStripMenuItem.Name = "CADASTRODECENTRODECUSTOToolStripMenuItem"
        Me.CADASTRODECENTRODECUSTOToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.CADASTRODECENTRODECUSTOToolStripMenuItem.Text = "CADASTRO DE CENTRO DE CUSTO"
        '
        'CADASTRODECENTRODERECEITAToolStripMenuItem
        '
        Me.CADASTRODECENTRODERECEITAToolStripMenuItem.Name = "CADASTRODECENTRODERECEITAToolStripMenuItem"
        Me.CADASTRODECENTRODERECEITAToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.CADASTRODECENTRODERECEITAToolStripMenuItem.Text = "CADASTRO DE CENTRO DE RECEITA"
        '
        'CADASTRODEBANCÁRIAToolStripMenuItem
        '
        Me.CADASTRODEBANCÁRIAToolStripMenuItem.Name = "CADASTRODEBANCÁRIAToolStripMenuItem"
        Me.CADASTRODEBANCÁRIAToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CADASTRODEBANCÁRIAToolStripMenuItem.Text = "CADASTRO DE BANCÁRIA"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem35.Text = "CLUBE FIDELIDADE"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem30, Me.ToolStripMenuItem31, Me.ToolStripMenuItem32})
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem29.Text = "CONFIGURAÇÕES WEB"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(288, 22)
        Me.ToolStripMenuItem30.Text = "SELEÇÃO DE FUNCIONÁRIO PARA WEB"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(272, 22)
        Me.ToolStripMenuItem31.Text = "HORÁRIO DO FUNCIONÁRIO NA WEB"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripMenuItem32.Text = "SELEÇÃO DE SERVIÇOS PARA WEB"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem34, Me.USUÁRIOSDOSISTEMAToolStripMenuItem})
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem33.Text = "USUÁRIO"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem34.Text = "USUÁRIOS E PERMISSÕES"
        '
        'USUÁRIOSDOSISTEMAToolStripMenuItem
        '
        Me.USUÁRIOSDOSISTEMAToolStripMenuItem.Name = "USUÁRIOSDOSISTEMAToolStripMenuItem"
        Me.USUÁRIOSDOSISTEMAToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.USUÁRIOSDOSISTEMAToolStripMenuItem.Text = "USUÁRIOS DO SISTEMA"
        '
        'AnamneseCorporalToolStripMenuItem
        '
        Me.AnamneseCorporalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CONSULTAToolStripMenuItem, Me.ANAMNESEToolStripMenuItem, Me.FICHADEEVOLUÇÃOToolStripMenuItem, Me.FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem, Me.ORÇAMENTOToolStripMenuItem, Me.ORÇAMENTOSCLÍNICOSToolStripMenuItem})
        Me.AnamneseCorporalToolStripMenuItem.Name = "AnamneseCorporalToolStripMenuItem"
        Me.AnamneseCorporalToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.AnamneseCorporalToolStripMenuItem.Text = "PRONTUÁRIO"
        '
        'CONSULTAToolStripMenuItem
        '
        Me.CONSULTAToolStripMenuItem.Name = "CONSULTAToolStripMenuItem"
        Me.CONSULTAToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.CONSULTAToolStripMenuItem.Text = "CONSULTA"
        '
        'ANAMNESEToolStripMenuItem
        '
        Me.ANAMNESEToolStripMenuItem.Name = "ANAMNESEToolStripMenuItem"
        Me.ANAMNESEToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.ANAMNESEToolStripMenuItem.Text = "ANAMNESE"
        '
        'FICHADEEVOLUÇÃOToolStripMenuItem
        '
        Me.FICHADEEVOLUÇÃOToolStripMenuItem.Name = "FICHADEEVOLUÇÃOToolStripMenuItem"
        Me.FICHADEEVOLUÇÃOToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.FICHADEEVOLUÇÃOToolStripMenuItem.Text = "FICHA DE EVOLUÇÃO"
        '
        'FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem
        '
        Me.FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem.Name = "FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem"
        Me.FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem.Text = "FICHA DE EVOLUÇÃO ESTÉTICA"
        '
        'ORÇAMENTOToolStripMenuItem
        '
        Me.ORÇAMENTOToolStripMenuItem.Name = "ORÇAMENTOToolStripMenuItem"
        Me.ORÇAMENTOToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.ORÇAMENTOToolStripMenuItem.Text = "ORÇAMENTO"
        '
        'ORÇAMENTOSCLÍNICOSToolStripMenuItem
        '
        Me.ORÇAMENTOSCLÍNICOSToolStripMenuItem.Name = "ORÇAMENTOSCLÍNICOSToolStripMenuItem"
        Me.ORÇAMENTOSCLÍNICOSToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ORÇAMENTOSCLÍNICOSToolStripMenuItem.Text = "ORÇAMENTOS CLÍNICOS"
        '
        'GCMToolStripMenuItem
        '
        Me.GCMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoogleCLoudMessageToolStripMenuItem1, Me.GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem})
        Me.GCMToolStripMenuItem.Name = "GCMToolStripMenuItem"
        Me.GCMToolStripMenuItem.Size = New System.Drawing.Size(64, 22)
        Me.GCMToolStripMenuItem.Text = "GCM"
        '
        'GoogleCLoudMessageToolStripMenuItem1
        '
        Me.GoogleCLoudMessageToolStripMenuItem1.Name = "GoogleCLoudMessageToolStripMenuItem1"
        Me.GoogleCLoudMessageToolStripMenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.GoogleCLoudMessageToolStripMenuItem1.Text = "GOOGLE CLOUD MESSAGE"
        '
        'GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem
        '
        Me.GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem.Name = "GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem"
        Me.GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem.Size = New System.Drawing.Size(296, 22)
        Me.GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem.Text = "GOOGLE CLOUD MESSAGE FOR ANDROID"
        '
        'CONVERSASToolStripMenuItem
        '
        Me.CONVERSASToolStripMenuItem.Name = "CONVERSASToolStripMenuItem"
        Me.CONVERSASToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.CONVERSASToolStripMenuItem.Text = "CONVERSAS"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem37, Me.SUPORTEREMOTOToolStripMenuItem, Me.PERGUNTASFREQUENTESToolStripMenuItem, Me.ToolStripMenuItem39, Me.INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem, Me.ToolStripMenuItem40, Me.ToolStripMenuItem38, Me.BLOCODENOTASToolStripMenuItem, Me.SistemaEmailMarketingToolStripMenuItem})
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripMenuItem36.Text = "AJUDA"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem37.Text = "SUPORTE"
        '
        'SUPORTEREMOTOToolStripMenuItem
        '
        Me.SUPORTEREMOTOToolStripMenuItem.Name = "SUPORTEREMOTOToolStripMenuItem"
        Me.SUPORTEREMOTOToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SUPORTEREMOTOToolStripMenuItem.Text = "SUPORTE REMOTO"
        '
        'PERGUNTASFREQUENTESToolStripMenuItem
        '
        Me.PERGUNTASFREQUENTESToolStripMenuItem.Name = "PERGUNTASFREQUENTESToolStripMenuItem"
        Me.PERGUNTASFREQUENTESToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PERGUNTASFREQUENTESToolStripMenuItem.Text = "PERGUNTAS FREQUENTES"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem39.Text = "MANUAL DO USUÁRIO"
        '
        'INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem
        '
        Me.INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem.Name = "INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem"
        Me.INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem.Text = "INFORMAÇÕES SOBRE A VERSÃO"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem40.Text = "ATUALIZAR"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripMenuItem38.Text = "SOBRE"
        '
        'BLOCODENOTASToolStripMenuItem
        '
        Me.BLOCODENOTASToolStripMenuItem.Name = "BLOCODENOTASToolStripMenuItem"
        Me.BLOCODENOTASToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.BLOCODENOTASToolStripMenuItem.Text = "BLOCO DE NOTAS"
        '
        'SistemaEmailMarketingToolStripMenuItem
        '
        Me.SistemaEmailMarketingToolStripMenuItem.Name = "SistemaEmailMarketingToolStripMenuItem"
        Me.SistemaEmailMarketingToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.SistemaEmailMarketingToolStripMenuItem.Text = "SISTEMA E-MAIL MARKETING"
        '
        'MaximizaBririTraToolStripMenuItem
        '
        Me.MaximizaBririTraToolStripMenuItem.Name = "MaximizaBririTraToolStripMenuItem"
        Me.MaximizaBririTraToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.MaximizaBririTraToolStripMenuItem.Text = "MAXIMIZAR"
        '
        'FecharProgramaToolStripMenuItem
        '
        Me.FecharProgramaToolStripMenuItem.Name = "FecharProgramaToolStripMenuItem"
        Me.FecharProgramaToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.FecharProgramaToolStripMenuItem.Text = "FECHAR PROGRAMA"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "OS Admin"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaximizaBririTraToolStripMenuItem, Me.FecharProgramaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 48)
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'Timer2
        '
        Me.Timer2.Interval = 60000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PictureBox9)
        Me.Panel5.Controls.Add(Me.PictureBox8)
        Me.Panel5.Location = New System.Drawing.Point(1, 25)
        Me.Panel5.Size = New System.Drawing.Size(261, 120)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Name = "Panel5"
        Me.Panel5.TabIndex = 1
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = Global.salao.My.Resources.Resources.aPAGAR
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox8.Size = New System.Drawing.Size(226, 110)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabIndex = 2
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = Global.salao.My.Resources.Resources.iconclose
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.Location = New System.Drawing.Point(235, 3)
        Me.PictureBox9.Size = New System.Drawing.Size(21, 24)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabIndex = 3
        Me.PictureBox9.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.PictureBox14)
        Me.Panel7.Controls.Add(Me.PictureBox13)
        Me.Panel7.Location = New System.Drawing.Point(1, 150)
        Me.Panel7.Size = New System.Drawing.Size(261, 120)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Name = "Panel7"
        Me.Panel7.TabIndex = 4
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = Global.salao.My.Resources.Resources.infolamina1_fw
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox13.Size = New System.Drawing.Size(200, 110)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabIndex = 5
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = Global.salao.My.Resources.Resources.infosimplesnotificacaopng_fw
        Me.PictureBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox14.Location = New System.Drawing.Point(209, 3)
        Me.PictureBox14.Size = New System.Drawing.Size(47, 54)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabIndex = 6
        Me.PictureBox14.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.PictureBox12)
        Me.Panel8.Controls.Add(Me.mensagem)
        Me.Panel8.Controls.Add(Me.motivo)
        Me.Panel8.Location = New System.Drawing.Point(1, 25)
        Me.Panel8.Size = New System.Drawing.Size(261, 520)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Visible = False
        Me.Panel8.Name = "Panel8"
        Me.Panel8.TabIndex = 7
        '
        'motivo
        '
        Me.motivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.motivo.Location = New System.Drawing.Point(3, 3)
        Me.motivo.Size = New System.Drawing.Size(226, 40)
        Me.motivo.Text = "INFORMAÇÕES"
        Me.motivo.Name = "motivo"
        Me.motivo.TabIndex = 8
        '
        'mensagem
        '
        Me.mensagem.Multiline = True
        Me.mensagem.ReadOnly = True
        Me.mensagem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.mensagem.Location = New System.Drawing.Point(3, 46)
        Me.mensagem.Size = New System.Drawing.Size(252, 465)
        Me.mensagem.Name = "mensagem"
        Me.mensagem.TabIndex = 9
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = Global.salao.My.Resources.Resources.iconclose
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.Location = New System.Drawing.Point(235, 3)
        Me.PictureBox12.Size = New System.Drawing.Size(21, 24)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Location = New System.Drawing.Point(1, 275)
        Me.Panel1.Size = New System.Drawing.Size(261, 330)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 11
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.TabIndex = 12
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pic3)
        Me.Panel4.Controls.Add(Me.Button7)
        Me.Panel4.Controls.Add(Me.Button9)
        Me.Panel4.Controls.Add(Me.Button10)
        Me.Panel4.Controls.Add(Me.Button8)
        Me.Panel4.Controls.Add(Me.Button6)
        Me.Panel4.Controls.Add(Me.Button4)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Controls.Add(Me.Button5)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Location = New System.Drawing.Point(270, 25)
        Me.Panel4.Size = New System.Drawing.Size(148, 580)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(270, 25)
        Me.Panel2.Size = New System.Drawing.Size(148, 580)
        Me.Panel2.Visible = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 14
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(4, 5)
        Me.Button1.Size = New System.Drawing.Size(139, 42)
        Me.Button1.Text = "AGENDA"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 15
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(4, 53)
        Me.Button5.Size = New System.Drawing.Size(139, 42)
        Me.Button5.Text = "AGENDAMENTO"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 16
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(4, 101)
        Me.Button3.Size = New System.Drawing.Size(139, 42)
        Me.Button3.Text = "CLIENTES"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 17
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(4, 149)
        Me.Button2.Size = New System.Drawing.Size(139, 42)
        Me.Button2.Text = "FUNCIONÁRIOS"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 18
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(4, 197)
        Me.Button4.Size = New System.Drawing.Size(139, 42)
        Me.Button4.Text = "PRODUTOS"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 19
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(4, 245)
        Me.Button6.Size = New System.Drawing.Size(139, 42)
        Me.Button6.Text = "CAIXA"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Name = "Button6"
        Me.Button6.TabIndex = 20
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(4, 293)
        Me.Button8.Size = New System.Drawing.Size(139, 42)
        Me.Button8.Text = "PDV"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Name = "Button8"
        Me.Button8.TabIndex = 21
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(4, 341)
        Me.Button10.Size = New System.Drawing.Size(139, 42)
        Me.Button10.Text = "CONSULTA OS"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Name = "Button10"
        Me.Button10.TabIndex = 22
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(4, 389)
        Me.Button9.Size = New System.Drawing.Size(139, 42)
        Me.Button9.Text = "FROTA"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Name = "Button9"
        Me.Button9.TabIndex = 23
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(4, 437)
        Me.Button7.Size = New System.Drawing.Size(139, 42)
        Me.Button7.Text = "ROTA"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Name = "Button7"
        Me.Button7.TabIndex = 24
        '
        'pic3
        '
        Me.pic3.Image = Global.salao.My.Resources.Resources.newwindow_fw
        Me.pic3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic3.Location = New System.Drawing.Point(4, 490)
        Me.pic3.Size = New System.Drawing.Size(139, 42)
        Me.pic3.Name = "pic3"
        Me.pic3.TabIndex = 25
        Me.pic3.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.GroupBox2)
        Me.Panel13.Controls.Add(Me.GroupBox1)
        Me.Panel13.Location = New System.Drawing.Point(426, 25)
        Me.Panel13.Size = New System.Drawing.Size(452, 200)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.TabIndex = 26
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.percenteorca)
        Me.GroupBox1.Controls.Add(Me.txtorca)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.perpendente)
        Me.GroupBox1.Controls.Add(Me.txtpendente)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.perfinal)
        Me.GroupBox1.Controls.Add(Me.txtosfinal)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ostot)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(287, 190)
        Me.GroupBox1.Text = "ORDENS DE SERVIÇO DO MÊS"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 27
        '
        'ostot
        '
        Me.ostot.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ostot.Location = New System.Drawing.Point(9, 22)
        Me.ostot.Size = New System.Drawing.Size(261, 30)
        Me.ostot.Text = "0"
        Me.ostot.Name = "ostot"
        Me.ostot.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(9, 60)
        Me.Label6.Size = New System.Drawing.Size(87, 20)
        Me.Label6.Text = "FINALIZADAS"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 29
        '
        'txtosfinal
        '
        Me.txtosfinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtosfinal.Location = New System.Drawing.Point(104, 60)
        Me.txtosfinal.Size = New System.Drawing.Size(70, 20)
        Me.txtosfinal.Text = "0"
        Me.txtosfinal.Name = "txtosfinal"
        Me.txtosfinal.TabIndex = 30
        '
        'perfinal
        '
        Me.perfinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.perfinal.Location = New System.Drawing.Point(183, 60)
        Me.perfinal.Size = New System.Drawing.Size(96, 20)
        Me.perfinal.Text = "0"
        Me.perfinal.Name = "perfinal"
        Me.perfinal.TabIndex = 31
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 95)
        Me.Label7.Size = New System.Drawing.Size(87, 20)
        Me.Label7.Text = "PENDENTES"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 32
        '
        'txtpendente
        '
        Me.txtpendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpendente.Location = New System.Drawing.Point(104, 95)
        Me.txtpendente.Size = New System.Drawing.Size(70, 20)
        Me.txtpendente.Text = "0"
        Me.txtpendente.Name = "txtpendente"
        Me.txtpendente.TabIndex = 33
        '
        'perpendente
        '
        Me.perpendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.perpendente.Location = New System.Drawing.Point(183, 95)
        Me.perpendente.Size = New System.Drawing.Size(96, 20)
        Me.perpendente.Text = "0"
        Me.perpendente.Name = "perpendente"
        Me.perpendente.TabIndex = 34
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(9, 130)
        Me.Label8.Size = New System.Drawing.Size(87, 20)
        Me.Label8.Text = "ORÇAMENTOS"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 35
        '
        'txtorca
        '
        Me.txtorca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtorca.Location = New System.Drawing.Point(104, 130)
        Me.txtorca.Size = New System.Drawing.Size(70, 20)
        Me.txtorca.Text = "0"
        Me.txtorca.Name = "txtorca"
        Me.txtorca.TabIndex = 36
        '
        'percenteorca
        '
        Me.percenteorca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.percenteorca.Location = New System.Drawing.Point(183, 130)
        Me.percenteorca.Size = New System.Drawing.Size(96, 20)
        Me.percenteorca.Text = "0"
        Me.percenteorca.Name = "percenteorca"
        Me.percenteorca.TabIndex = 37
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pcmlabel)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtosdia)
        Me.GroupBox2.Location = New System.Drawing.Point(296, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(152, 190)
        Me.GroupBox2.Text = "HOJE"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 38
        '
        'txtosdia
        '
        Me.txtosdia.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtosdia.Location = New System.Drawing.Point(9, 22)
        Me.txtosdia.Size = New System.Drawing.Size(130, 30)
        Me.txtosdia.Text = "0"
        Me.txtosdia.Name = "txtosdia"
        Me.txtosdia.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 60)
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.Text = "0"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 40
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 95)
        Me.Label10.Size = New System.Drawing.Size(130, 20)
        Me.Label10.Text = "0"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 41
        '
        'pcmlabel
        '
        Me.pcmlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pcmlabel.Location = New System.Drawing.Point(9, 130)
        Me.pcmlabel.Size = New System.Drawing.Size(130, 20)
        Me.pcmlabel.Text = "0"
        Me.pcmlabel.Name = "pcmlabel"
        Me.pcmlabel.TabIndex = 42
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.WebBrowser2)
        Me.Panel6.Controls.Add(Me.Button13)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Location = New System.Drawing.Point(426, 230)
        Me.Panel6.Size = New System.Drawing.Size(452, 330)
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Visible = False
        Me.Panel6.Name = "Panel6"
        Me.Panel6.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Size = New System.Drawing.Size(348, 20)
        Me.Label3.Text = "NOVIDADES DA VERSÃO"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 44
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(418, 1)
        Me.Button13.Size = New System.Drawing.Size(30, 24)
        Me.Button13.Text = "X"
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button13.Name = "Button13"
        Me.Button13.TabIndex = 45
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(3, 28)
        Me.WebBrowser2.Size = New System.Drawing.Size(445, 297)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.TabIndex = 46
        '
        'rota
        '
        Me.rota.Controls.Add(Me.WebBrowser3)
        Me.rota.Controls.Add(Me.Button11)
        Me.rota.Controls.Add(Me.tempochegada)
        Me.rota.Controls.Add(Me.kilometragem)
        Me.rota.Controls.Add(Me.Button12)
        Me.rota.Controls.Add(Me.destino)
        Me.rota.Controls.Add(Me.origem)
        Me.rota.Location = New System.Drawing.Point(426, 230)
        Me.rota.Size = New System.Drawing.Size(452, 330)
        Me.rota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rota.Name = "rota"
        Me.rota.TabIndex = 47
        '
        'origem
        '
        Me.origem.Location = New System.Drawing.Point(70, 8)
        Me.origem.Size = New System.Drawing.Size(296, 20)
        Me.origem.Name = "origem"
        Me.origem.TabIndex = 48
        '
        'destino
        '
        Me.destino.Location = New System.Drawing.Point(70, 36)
        Me.destino.Size = New System.Drawing.Size(296, 20)
        Me.destino.Name = "destino"
        Me.destino.TabIndex = 49
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(374, 6)
        Me.Button12.Size = New System.Drawing.Size(73, 50)
        Me.Button12.Text = "CALCULAR"
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Name = "Button12"
        Me.Button12.TabIndex = 50
        '
        'kilometragem
        '
        Me.kilometragem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kilometragem.Location = New System.Drawing.Point(7, 66)
        Me.kilometragem.Size = New System.Drawing.Size(174, 20)
        Me.kilometragem.Text = "0 km"
        Me.kilometragem.Name = "kilometragem"
        Me.kilometragem.TabIndex = 51
        '
        'tempochegada
        '
        Me.tempochegada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tempochegada.Location = New System.Drawing.Point(191, 66)
        Me.tempochegada.Size = New System.Drawing.Size(174, 20)
        Me.tempochegada.Text = "0 min"
        Me.tempochegada.Name = "tempochegada"
        Me.tempochegada.TabIndex = 52
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(374, 62)
        Me.Button11.Size = New System.Drawing.Size(73, 26)
        Me.Button11.Text = "FECHAR"
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Name = "Button11"
        Me.Button11.TabIndex = 53
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Location = New System.Drawing.Point(3, 92)
        Me.WebBrowser3.Size = New System.Drawing.Size(445, 233)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.TabIndex = 54
        '
        'popup
        '
        Me.popup.Location = New System.Drawing.Point(426, 230)
        Me.popup.Size = New System.Drawing.Size(261, 150)
        Me.popup.Visible = False
        Me.popup.Name = "popup"
        Me.popup.TabIndex = 55
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lbsms)
        Me.Panel9.Controls.Add(Me.smstext)
        Me.Panel9.Controls.Add(Me.PictureBox15)
        Me.Panel9.Location = New System.Drawing.Point(426, 565)
        Me.Panel9.Size = New System.Drawing.Size(452, 40)
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Name = "Panel9"
        Me.Panel9.TabIndex = 56
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = Global.salao.My.Resources.Resources.barrasms_fw
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox15.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox15.Size = New System.Drawing.Size(28, 32)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabIndex = 57
        Me.PictureBox15.TabStop = False
        '
        'smstext
        '
        Me.smstext.Location = New System.Drawing.Point(35, 3)
        Me.smstext.Size = New System.Drawing.Size(348, 32)
        Me.smstext.Text = ""
        Me.smstext.Name = "smstext"
        Me.smstext.TabIndex = 58
        '
        'lbsms
        '
        Me.lbsms.Location = New System.Drawing.Point(387, 3)
        Me.lbsms.Size = New System.Drawing.Size(61, 32)
        Me.lbsms.Text = ""
        Me.lbsms.Visible = False
        Me.lbsms.Name = "lbsms"
        Me.lbsms.TabIndex = 59
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.PictureBox17)
        Me.Panel10.Location = New System.Drawing.Point(887, 25)
        Me.Panel10.Size = New System.Drawing.Size(191, 90)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.TabIndex = 60
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = Global.salao.My.Resources.Resources.iconniver_fw
        Me.PictureBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox17.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox17.Size = New System.Drawing.Size(186, 84)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabIndex = 61
        Me.PictureBox17.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = Global.salao.My.Resources.Resources.barrinhaprodutos_fw
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.Location = New System.Drawing.Point(887, 120)
        Me.PictureBox6.Size = New System.Drawing.Size(157, 50)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabIndex = 62
        Me.PictureBox6.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = Global.salao.My.Resources.Resources.iconprodutos
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.Location = New System.Drawing.Point(1044, 120)
        Me.PictureBox11.Size = New System.Drawing.Size(26, 30)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabIndex = 63
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = Global.salao.My.Resources.Resources.iconclose
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.Location = New System.Drawing.Point(1044, 150)
        Me.PictureBox10.Size = New System.Drawing.Size(17, 20)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabIndex = 64
        Me.PictureBox10.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = Global.salao.My.Resources.Resources.icontempo_fw
        Me.PictureBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox18.Location = New System.Drawing.Point(887, 180)
        Me.PictureBox18.Size = New System.Drawing.Size(52, 60)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabIndex = 65
        Me.PictureBox18.TabStop = False
        '
        'picatualiza
        '
        Me.picatualiza.Image = Global.salao.My.Resources.Resources.ATUALIZA_fw
        Me.picatualiza.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picatualiza.Location = New System.Drawing.Point(887, 250)
        Me.picatualiza.Size = New System.Drawing.Size(52, 60)
        Me.picatualiza.Name = "picatualiza"
        Me.picatualiza.TabIndex = 66
        Me.picatualiza.TabStop = False
        '
        'btnatu2
        '
        Me.btnatu2.Image = Global.salao.My.Resources.Resources.botaoATUALIZAR_fw
        Me.btnatu2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnatu2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnatu2.Location = New System.Drawing.Point(944, 250)
        Me.btnatu2.Size = New System.Drawing.Size(52, 60)
        Me.btnatu2.Name = "btnatu2"
        Me.btnatu2.TabIndex = 67
        Me.btnatu2.TabStop = False
        '
        'btnatu3
        '
        Me.btnatu3.Image = Global.salao.My.Resources.Resources.botaoNOVIDADES_fw
        Me.btnatu3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnatu3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnatu3.Location = New System.Drawing.Point(1000, 250)
        Me.btnatu3.Size = New System.Drawing.Size(52, 60)
        Me.btnatu3.Name = "btnatu3"
        Me.btnatu3.TabIndex = 68
        Me.btnatu3.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = Global.salao.My.Resources.Resources.iconclose
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.Location = New System.Drawing.Point(1057, 250)
        Me.PictureBox7.Size = New System.Drawing.Size(17, 20)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabIndex = 69
        Me.PictureBox7.TabStop = False
        '
        'seta
        '
        Me.seta.Controls.Add(Me.PictureBox16)
        Me.seta.Location = New System.Drawing.Point(887, 315)
        Me.seta.Size = New System.Drawing.Size(104, 60)
        Me.seta.Name = "seta"
        Me.seta.TabIndex = 70
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = Global.salao.My.Resources.Resources.seta
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabIndex = 71
        Me.PictureBox16.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = Global.salao.My.Resources.Resources.logoagendamento_fw
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.Location = New System.Drawing.Point(887, 400)
        Me.PictureBox5.Size = New System.Drawing.Size(191, 120)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabIndex = 72
        Me.PictureBox5.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(887, 530)
        Me.Label1.AutoSize = True
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.Text = "data"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 73
        '
        'txtCaminho
        '
        Me.txtCaminho.Location = New System.Drawing.Point(887, 555)
        Me.txtCaminho.Size = New System.Drawing.Size(200, 20)
        Me.txtCaminho.Text = ""
        Me.txtCaminho.Name = "txtCaminho"
        Me.txtCaminho.TabIndex = 74
        '
        'lblconexao
        '
        Me.lblconexao.Location = New System.Drawing.Point(887, 580)
        Me.lblconexao.Size = New System.Drawing.Size(96, 20)
        Me.lblconexao.Text = "CONECTADO"
        Me.lblconexao.Name = "lblconexao"
        Me.lblconexao.TabIndex = 75
        '
        'lblconexao2
        '
        Me.lblconexao2.Location = New System.Drawing.Point(983, 580)
        Me.lblconexao2.Size = New System.Drawing.Size(96, 20)
        Me.lblconexao2.Text = "SEM CONEXÃO"
        Me.lblconexao2.Name = "lblconexao2"
        Me.lblconexao2.TabIndex = 76
        '
        'picoff
        '
        Me.picoff.Image = Global.salao.My.Resources.Resources.offproximidade_fw
        Me.picoff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picoff.Location = New System.Drawing.Point(1079, 580)
        Me.picoff.Size = New System.Drawing.Size(17, 20)
        Me.picoff.Name = "picoff"
        Me.picoff.TabIndex = 77
        Me.picoff.TabStop = False
        '
        'motivo2
        '
        Me.motivo2.Location = New System.Drawing.Point(426, 610)
        Me.motivo2.Size = New System.Drawing.Size(452, 20)
        Me.motivo2.Text = ""
        Me.motivo2.Name = "motivo2"
        Me.motivo2.TabIndex = 78
        '
        'pBar1
        '
        Me.pBar1.Location = New System.Drawing.Point(1, 610)
        Me.pBar1.Size = New System.Drawing.Size(418, 20)
        Me.pBar1.Step = 3
        Me.pBar1.Name = "pBar1"
        Me.pBar1.TabIndex = 79
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 640)
        Me.Controls.Add(Me.pBar1)
        Me.Controls.Add(Me.motivo2)
        Me.Controls.Add(Me.picoff)
        Me.Controls.Add(Me.lblconexao2)
        Me.Controls.Add(Me.lblconexao)
        Me.Controls.Add(Me.txtCaminho)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.seta)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.btnatu3)
        Me.Controls.Add(Me.btnatu2)
        Me.Controls.Add(Me.picatualiza)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.popup)
        Me.Controls.Add(Me.rota)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.ToolStripMenuItem)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.ToolStripMenuItem
        Me.Name = "Form1"
        Me.Text = "OS Admin"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnatu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnatu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picatualiza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.seta.ResumeLayout(False)
        Me.seta.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.popup.ResumeLayout(False)
        Me.rota.ResumeLayout(False)
        Me.rota.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStripMenuItem.ResumeLayout(False)
        Me.ToolStripMenuItem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PACOTESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHECKLISTVEICULOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RASTREAMENTOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ORDEMSERVIÇORASTREAMENTOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PONTOELETRÔNICOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CONTASARECEBERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FLUXODECAIXAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOTESABERTOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAPAOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAPADEOSGOOLEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VISUALZIARNONAVEGADORToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RASTREAMENTOToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOGDEAGENDAMENTOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOGDEENVIOSACLIENTESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AVALIAÇÔESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CONSULTACOMISSÕESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CLIENTESACIONAFÁCILToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CADASTRODECENTRODECUSTOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CADASTRODECENTRODERECEITAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CADASTRODEBANCÁRIAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents USUÁRIOSDOSISTEMAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ANAMNESEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ORÇAMENTOSCLÍNICOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SistemaEmailMarketingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblconexao As System.Windows.Forms.Label
    Friend WithEvents lblconexao2 As System.Windows.Forms.Label
End Class
