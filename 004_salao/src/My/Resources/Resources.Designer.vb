Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("salao.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adicionar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("adicionar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property admorcamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("admorcamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendafundo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendafundo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendafundo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendafundo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendaicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendaicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property agendaicon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendaicon1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamarca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamarca", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamento1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamento1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamento2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamento2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamento3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamento3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamentofem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamentofem", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamentofem1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamentofem1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamentofundo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamentofundo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendamentofundooutro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendamentofundooutro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendanovabot1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendanovabot1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendanovabot2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendanovabot2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendanovabot3_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendanovabot3.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendanovabot4_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendanovabot4.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendanovafuncionalidade1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendanovafuncionalidade1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendanovafuncionalidade11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendanovafuncionalidade11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agendaofline() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agendaofline", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aguarde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aguarde", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aguarde1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aguarde1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aguarde2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aguarde2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aguarde21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aguarde21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aguarde3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aguarde3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Aha_Soft_Business_Toolbar_Payment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Aha-Soft-Business-Toolbar-Payment", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Aha_Soft_Business_Toolbar_Payment1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Aha-Soft-Business-Toolbar-Payment1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AJUDANTE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AJUDANTE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alarm_hareketli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("alarm-hareketli", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alarmchat() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("alarmchat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property alianca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("alianca", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property anamnesecorporal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("anamnesecorporal", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aPAGAR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aPAGAR", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aPAGAR2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aPAGAR2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apagar3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apagar3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arradatapng() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arradatapng", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property assno_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("assno.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property assok_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("assok.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ativo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ativo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ativo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ATUALIZA_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ATUALIZA.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avisocentral_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avisocentral.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avisoimportacao_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avisoimportacao.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avisovoz_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avisovoz.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avisovoznot_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avisovoznot.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("back", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barraniver_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barraniver.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barrasms_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barrasms.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barrinhamaior_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barrinhamaior.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barrinhaprodutos_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barrinhaprodutos.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property boneco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("boneco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property boneco1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("boneco1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botao_nao_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botao_nao.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botao_nao_lote_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botao_nao_lote.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botao_sim_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botao_sim.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoabrirosfundoalarme_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoabrirosfundoalarme.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoadd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoadd", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoadd1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoadd1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoagenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoagenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoagenda1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoagenda1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoATUALIZAR_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoATUALIZAR.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaodeletaros_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaodeletaros.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoduvida_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoduvida.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaofaturar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaofaturar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaofechATUALIZA_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaofechATUALIZA.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaofechATUALIZA1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaofechATUALIZA1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaofechATUALIZA2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaofechATUALIZA2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaofoto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaofoto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaofoto2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaofoto2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoLOTEEXISTEMTEr_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoLOTEEXISTEMTEr.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoNOVIDADES_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoNOVIDADES.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaoNOVIDADES1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaoNOVIDADES1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaopesquisar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaopesquisar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaosalvafundoalarme_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaosalvafundoalarme.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botaovoltar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botaovoltar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botevolucao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botevolucao", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botevolucao_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botevolucao.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property botsalva() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("botsalva", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnabrir_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnabrir.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnentraros_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnentraros.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnfechacalenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnfechacalenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnfechapreviagenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnfechapreviagenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnfechar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnfechar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnfolder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnfolder", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnfundoossimples_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnfundoossimples.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btngrafic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btngrafic", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btngrafic2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btngrafic2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnossimplessalvar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnossimplessalvar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property busca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("busca", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bussola() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bussola", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_round_reload_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button-round-reload-icon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_voltar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button-voltar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastro2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastro2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastrocliente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastrocliente", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastroclientenovo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastroclientenovo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastroclientenovo_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastroclientenovo.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastroclientenovo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastroclientenovo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastrode_empresa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastrode_empresa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastroproduto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastroproduto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadastroweb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadastroweb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadcli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadcli", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadcloi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadcloi", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadcloi1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadcloi1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadfornecedor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadfornecedor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadprod() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadprod", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadprod1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadprod1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadprodprotab1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadprodprotab1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadprotab1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadprotab1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadprotab5_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadprotab5.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cadstrofunc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadstrofunc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caixa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caixa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caixa1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixa1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caixavazia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixavazia", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caixavazia1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixavazia1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caixinha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixinha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caixinha1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixinha1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendaicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calendaicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cam() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cam", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cam1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cam1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cam2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cam2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cam3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cam3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cam4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cam4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property camera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("camera", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property camera1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("camera1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property camoff() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("camoff", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property camon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("camon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancela() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancela", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property canecelarfechar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("canecelarfechar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property capturaicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("capturaicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chart", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chart1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chatappoff_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chatappoff.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chatapponn_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chatapponn.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property chatapponn1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chatapponn1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property check_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checklistcarro_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checklistcarro.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checklistcarro1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checklistcarro1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checklistcarroabaixo_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checklistcarroabaixo.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checklistcarroabaixo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checklistcarroabaixo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkno_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkno.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clientesacionafacillote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clientesacionafacillote", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock_animated_gif_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clock-animated-gif-7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clockponto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clockponto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property codigo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("codigo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property comp29() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("comp29", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property compimagem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("compimagem", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property constasapagar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("constasapagar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property constasapagar1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("constasapagar1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consulta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consulta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consulta1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consulta1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consultacheque() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consultacheque", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consultaicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consultaicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consultaorcamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consultaorcamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consultapagamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consultapagamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consultapagos_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consultapagos.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Custom_Icon_Design_Mono_General_1_Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Custom-Icon-Design-Mono-General-1-Back", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Custom_Icon_Design_Mono_General_1_Back1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Custom-Icon-Design-Mono-General-1-Back1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Custom_Icon_Design_Mono_General_1_Back2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Custom-Icon-Design-Mono-General-1-Back2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dadosdebitoemconta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dadosdebitoemconta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dadsocheque() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dadsocheque", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deletA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deletA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DELETEMENOR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DELETEMENOR", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property detalhesagenda_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("detalhesagenda.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down_arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down_arrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down_arrow1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down_arrow1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property driver() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("driver", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property driverfinal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("driverfinal", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property empresa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property empresa1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresa1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property empresa2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresa2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property empresa3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresa3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property empresaperiodo_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresaperiodo.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property empresaperiodo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresaperiodo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property empresaperiodo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresaperiodo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property entrarofrm2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("entrarofrm2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property erroos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("erroos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property escolhapacote_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("escolhapacote.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property escolhaprodutos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("escolhaprodutos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property escolharelatorio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("escolharelatorio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excluicategoria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("excluicategoria", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excluir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("excluir", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property existempagametnos_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("existempagametnos.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property existempagametnos1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("existempagametnos1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FICHAESTETICA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FICHAESTETICA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fichaevolucao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fichaevolucao", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property financeiroicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("financeiroicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folderpic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("folderpic", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property forma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("forma", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fornecedores() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fornecedores", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fornecedores1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fornecedores1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fornecedores2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fornecedores2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fotosetabarra() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fotosetabarra", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property frota_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("frota.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fubdoselecaofechaento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fubdoselecaofechaento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fudoformaspag_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fudoformaspag.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property func() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("func", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property func1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("func1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property funcocontasareceber_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("funcocontasareceber.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundibalanco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundibalanco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundistatusprolote_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundistatusprolote.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundo_pmoc_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_pmoc.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundo11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundo3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundo4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoabapacote_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoabapacote.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoabapacotefinal_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoabapacotefinal.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoabapacotefinal1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoabapacotefinal1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoabastece_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoabastece.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FUNDOAGENDASEMANA_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FUNDOAGENDASEMANA.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FUNDOAGENDASEMANA1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FUNDOAGENDASEMANA1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoalarme33_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoalarme33.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoatualiza2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoatualiza2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoAVISO_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoAVISO.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundobotao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundobotao", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundobtnentrar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundobtnentrar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadastrocategoria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadastrocategoria", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadastrocategoria1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadastrocategoria1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadastroempresa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadastroempresa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadastrofuncionario() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadastrofuncionario", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadastronovo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadastronovo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadastrooperadoras_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadastrooperadoras.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadprofissionalnew_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadprofissionalnew.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadprofissionalnew1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadprofissionalnew1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadrapido() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadrapido", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadrapido1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadrapido1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocadveiculo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocadveiculo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocaixinhamaior() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocaixinhamaior", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocalenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocalenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocancelamento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocancelamento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocaontasapagar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocaontasapagar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocaontasapagar1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocaontasapagar1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundochaecadistanciaagenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundochaecadistanciaagenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundochaecadistanciaagenda_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundochaecadistanciaagenda.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocheck() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocheck", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocheck1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocheck1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocheck2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocheck2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoclose_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoclose.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocombustivel_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocombustivel.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocomissao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocomissao", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property fundocomissao1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocomissao1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocomissao1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocomissao1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocomissao2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocomissao2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocomissao3_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocomissao3.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FUNDOCONDUTORES_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FUNDOCONDUTORES.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconfimapa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconfimapa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconsultaagendamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconsultaagendamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconsultacaixa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconsultacaixa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconsultacaixa1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconsultacaixa1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconsultaos_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconsultaos.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconsultaos1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconsultaos1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconsultaretirada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconsultaretirada", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoconsultaretirada1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoconsultaretirada1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocontas2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocontas2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocontasapagartab3_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocontasapagartab3.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FUNDOCONTROLEMANUTENCAO_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FUNDOCONTROLEMANUTENCAO.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundocorretofr_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundocorretofr.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundodespesadiaria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundodespesadiaria", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundodespesadiaria1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundodespesadiaria1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundodespesadiaria11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundodespesadiaria11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundodespesadiaria12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundodespesadiaria12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundodespesadiaria2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundodespesadiaria2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundodiadanoiva1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundodiadanoiva1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundodianoiva1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundodianoiva1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoemailcliente_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoemailcliente.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoestoque_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoestoque.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoestoque1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoestoque1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoestoque2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoestoque2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoexpress_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoexpress.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundofatura1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundofatura1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundofidelis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundofidelis", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundofidelis1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundofidelis1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundofotogeral() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundofotogeral", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogaleria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogaleria", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogaleria1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogaleria1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogaleria2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogaleria2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogeral() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogeral", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogeral1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogeral1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogeral2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogeral2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogeralmeio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogeralmeio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogeralmeio1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogeralmeio1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogift_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogift.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogift1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogift1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogift2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogift2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogift3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogift3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogift4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogift4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundogiftfinal_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundogiftfinal.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundograficos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundograficos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property fundograficos1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundograficos1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundohidtorico() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundohidtorico", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundolembrete_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundolembrete.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundolembrete1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundolembrete1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundomaipulacao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundomaipulacao", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundomaipulacaonovo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundomaipulacaonovo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundomanutencao_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundomanutencao.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundomarcacaoimporta_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundomarcacaoimporta.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundomulta_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundomulta.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundonoiva_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundonoiva.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundonoiva2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundonoiva2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundonoiva21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundonoiva21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property fundonoivaorcamento2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundonoivaorcamento2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoobersrvacoesjpg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoobersrvacoesjpg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoordemobssimples_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoordemobssimples.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoordemservicocamcelado_fw_png() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoordemservicocamcelado.fw.png", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoordemservioco_entrada_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoordemservioco_entrada.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoordemservioco_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoordemservioco.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoordemserviococancelado_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoordemserviococancelado.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopacotes_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopacotes.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopagamentotab2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopagamentotab2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopagamentotab21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopagamentotab21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopcm_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopcm.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopcm1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopcm1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisAATIVOS_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisAATIVOS.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisacliente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisacliente", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisacliente1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisacliente1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisafuncionario() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisafuncionario", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisafuncionario1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisafuncionario1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisaproduto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisaproduto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisaproduto1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisaproduto1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundopesquisaprodutonovoestoque_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundopesquisaprodutonovoestoque.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoprocedimentos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoprocedimentos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoprodutos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoprodutos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoprodutos1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoprodutos1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoprodutos2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoprodutos2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoprodutospoxa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoprodutospoxa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoreagendamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoreagendamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoreceitas_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoreceitas.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorelatorioprodutos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorelatorioprodutos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorota_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorota.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservico() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservico", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservico_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservico.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservico1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservico1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservico2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservico2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservicoprod_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservicoprod.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservicoprod1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservicoprod1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservicoprod2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservicoprod2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundorpodutoeservicoprod3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundorpodutoeservicoprod3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundosangria_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundosangria.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundosegundavia_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundosegundavia.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoselecaoagenda_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoselecaoagenda.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundoselecaoagenda1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoselecaoagenda1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundostatus_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundostatus.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotab1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotab1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotab11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotab11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotab111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotab111", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotab2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotab2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotab3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotab3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotab4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotab4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotabpro1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotabpro1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotabpro11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotabpro11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotabpro2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotabpro2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotabpro3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotabpro3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotabpro4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotabpro4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotabprodutos_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotabprodutos.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundotira() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundotira", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundouser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundouser", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fundouser1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundouser1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property funfomovimento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("funfomovimento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gasolina_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gasolina.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gear", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property geoiconok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("geoiconok", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property gps() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gps", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property gps2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gps2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gps3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gps3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Graphicloads_100_Flat_2_Arrow_back_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Graphicloads-100-Flat-2-Arrow-back-1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gravar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gravar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property horaioweb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("horaioweb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property horaweb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("horaweb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icocomissa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icocomissa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_loadingBar_trans() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_loadingBar_trans", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconagendamento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconagendamento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconagendamento1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconagendamento1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconagendasemana() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconagendasemana", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconcaixa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconcaixa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconclose() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconclose", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icondeleta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icondeleta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconfalso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconfalso", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconfalso1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconfalso1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconficha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconficha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconfichaexcluior() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconfichaexcluior", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconfoto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconfoto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconlmpadespesadiaria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconlmpadespesadiaria", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconniver_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconniver.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconpagamentos_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconpagamentos.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property iconprevia3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconprevia3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconprodutos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconprodutos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconrefreshagenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconrefreshagenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconreports() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconreports", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icons8_Android_Shopping_card_in_use() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Icons8-Android-Shopping-card-in-use", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconsave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconsave", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icontempo_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icontempo.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imagemindeica() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imagemindeica", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imagemindeica2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imagemindeica2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imagempasta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imagempasta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property individual() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("individual", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property infolamina1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infolamina1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property infolamina2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infolamina2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property infosimplesnotificacaopng_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infosimplesnotificacaopng.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property instrucaoagendaprofissional_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("instrucaoagendaprofissional.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property instrucaoagendasemanal_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("instrucaoagendasemanal.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property intaivo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("intaivo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Item_configuration_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Item-configuration-icon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Item_configuration_icon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Item-configuration-icon1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Item_configuration_icon2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Item-configuration-icon2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Item_configuration_icon3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Item-configuration-icon3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ITEMICON() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ITEMICON", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ITEMICONFINAL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ITEMICONFINAL", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property itensagendados() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("itensagendados", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property itensagendados1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("itensagendados1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property itensagendados2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("itensagendados2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ladodireito() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ladodireito", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lamina3_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lamina3.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lamina5_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lamina5.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property limpa2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("limpa2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property limpa4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("limpa4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property linhahor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("linhahor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property linhahor1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("linhahor1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loading() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loading", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logagedamento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logagedamento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logagedamento1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logagedamento1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logenvio_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logenvio.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logoagendamento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logoagendamento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logorealizado_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logorealizado.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loinha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loinha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lupa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lupa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lupa1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lupa1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lupa2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lupa2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lupamenor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lupamenor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property marcacao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("marcacao", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property marcacao1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("marcacao1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property marcacao2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("marcacao2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property marcacaofundoplusjpg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("marcacaofundoplusjpg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property marcacaoorcamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("marcacaoorcamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property meioinfo_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("meioinfo.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property miolo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("miolo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property moneycash_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moneycash.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property moneycashmini() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moneycashmini", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mostrahora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mostrahora", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mostrahora1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mostrahora1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimento1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimento1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimento11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimento11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimento2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimento2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimento3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimento3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimento4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimento4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimentocidade_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimentocidade.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimentoFIDELIDADE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimentoFIDELIDADE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimentoproduto_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimentoproduto.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimentoservico() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimentoservico", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimentoservico1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimentoservico1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimentotipoaditivos_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimentotipoaditivos.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movimentotipoentrada_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("movimentotipoentrada.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property naoponto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("naoponto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property newbusca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("newbusca", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property newimprimir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("newimprimir", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property newwindow_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("newwindow.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomebanco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomebanco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomecleinte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomecleinte", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomeclienteperiodo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomeclienteperiodo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomeoperadoraperiodo_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomeoperadoraperiodo.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomeoperadoraperiodo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomeoperadoraperiodo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomes", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomes1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomes1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomes2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomes2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomes3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomes3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomesmulheres() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomesmulheres", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nomesmulheres1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nomesmulheres1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notalk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notalk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notalk1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notalk1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notalk2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notalk2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notalk2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notalk2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notalk3_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notalk3.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notalk3jpg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notalk3jpg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property novasatualizacoes_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novasatualizacoes.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property novasatualizacoes1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novasatualizacoes1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property novo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


        Friend ReadOnly Property novo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property novo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property offproximidade_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("offproximidade.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property okbuton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("okbuton", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property okconfirma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("okconfirma", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property okicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("okicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property okicon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("okicon1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property okicon2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("okicon2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property olhos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("olhos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OLHOS_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OLHOS.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oque() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oque", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oque1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oque1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property orcamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("orcamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property outrolado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outrolado", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property outrolado1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outrolado1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pacotes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pacotes", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property painellembrete_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("painellembrete.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property paramfidelis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("paramfidelis", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pdvfundo_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pdvfundo.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pdvfundo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pdvfundo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pesq() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pesq", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pesquisa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pesquisa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pesquisafornecedor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pesquisafornecedor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pesquisafornecedores() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pesquisafornecedores", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pesquisar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pesquisar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picconsultaagendamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picconsultaagendamento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picconsultaagendamento2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picconsultaagendamento2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picfinalizadoagenda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picfinalizadoagenda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picprofissionalpesquisa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picprofissionalpesquisa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pictures() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pictures", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property planodefundo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("planodefundo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property planodefundo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("planodefundo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property planodefundo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("planodefundo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property planodefundo3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("planodefundo3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pontoicon2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pontoicon2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pontoicone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pontoicone", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property porcentagem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("porcentagem", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property priconsulta1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("priconsulta1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property priconsulta2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("priconsulta2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property priconsulta3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("priconsulta3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property priconsulta4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("priconsulta4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property profissionalperiodo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("profissionalperiodo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property profnaweb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("profnaweb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property profnaweb1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("profnaweb1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property proximidade_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proximidade.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quimicaicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quimicaicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quiz_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quiz.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quiz_fwno_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quiz.fwno.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refresh", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refreshiconagenda_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refreshiconagenda.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refreshiconagenda1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refreshiconagenda1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refreshoff() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refreshoff", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refreshon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refreshon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refreshon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refreshon1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property relatorio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("relatorio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property relatoriocombustivel_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("relatoriocombustivel.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property relatorioicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("relatorioicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property relçatorioclientes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("relçatorioclientes", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property relclientes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("relclientes", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property relclientes1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("relclientes1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salvar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salvar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salvar2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salvar2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salvar21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salvar21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salvar3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salvar3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property segundavia2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("segundavia2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selecaoempresa_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selecaoempresa.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selrelatorio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selrelatorio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setadireita() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setadireita", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setaescolhahora_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setaescolhahora.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setaescolhaminuto_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setaescolhaminuto.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setaescolhaoprofi_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setaescolhaoprofi.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setaesquerda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setaesquerda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setamovimento_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setamovimento.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setanoiva() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setanoiva", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setanoiva_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setanoiva.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setaoeradora_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setaoeradora.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setatemqueselecionar_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setatemqueselecionar.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SETORESATIVO_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SETORESATIVO.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SETORESCRIAPCM_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SETORESCRIAPCM.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property skype() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("skype", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sms", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property smsenvio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smsenvio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sobre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sobre", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property staricpon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("staricpon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property statusco1_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("statusco1.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property statusco2_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("statusco2.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property statusco3_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("statusco3.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tab1caxinha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tab1caxinha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tab2caxinha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tab2caxinha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tagpacotes_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tagpacotes.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tempo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tempo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tempo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tempo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuarioicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usuarioicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuarioicon_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usuarioicon.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuarios() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usuarios", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuarios1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usuarios1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuarios2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usuarios2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuarios3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usuarios3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property utilitario() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("utilitario", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vendapdv_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vendapdv.fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volta1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volta1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property voltar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("voltar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property voltar2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("voltar2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property voltar21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("voltar21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w128h1281339252906ShutdownBoxRed2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w128h1281339252906ShutdownBoxRed2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w128h1281339252906ShutdownBoxRed21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w128h1281339252906ShutdownBoxRed21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w128h1281339252906ShutdownBoxRed22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w128h1281339252906ShutdownBoxRed22", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property what_diagram_signals02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("what_diagram_signals02", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property yesfcm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yesfcm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property


    End Module
End Namespace
