Partial Public Class briritraDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("abrircaixa")) Is Nothing) Then
                MyBase.Tables.Add(New abrircaixaDataTable(ds.Tables("abrircaixa")))
            End If
            If (Not (ds.Tables("agenda")) Is Nothing) Then
                MyBase.Tables.Add(New agendaDataTable(ds.Tables("agenda")))
            End If
            If (Not (ds.Tables("artigos")) Is Nothing) Then
                MyBase.Tables.Add(New artigosDataTable(ds.Tables("artigos")))
            End If
            If (Not (ds.Tables("caixa")) Is Nothing) Then
                MyBase.Tables.Add(New caixaDataTable(ds.Tables("caixa")))
            End If
            If (Not (ds.Tables("categoria")) Is Nothing) Then
                MyBase.Tables.Add(New categoriaDataTable(ds.Tables("categoria")))
            End If
            If (Not (ds.Tables("cheques")) Is Nothing) Then
                MyBase.Tables.Add(New chequesDataTable(ds.Tables("cheques")))
            End If
            If (Not (ds.Tables("clientes")) Is Nothing) Then
                MyBase.Tables.Add(New clientesDataTable(ds.Tables("clientes")))
            End If
            If (Not (ds.Tables("contaspag")) Is Nothing) Then
                MyBase.Tables.Add(New contaspagDataTable(ds.Tables("contaspag")))
            End If
            If (Not (ds.Tables("despesa")) Is Nothing) Then
                MyBase.Tables.Add(New despesaDataTable(ds.Tables("despesa")))
            End If
            If (Not (ds.Tables("emails")) Is Nothing) Then
                MyBase.Tables.Add(New emailsDataTable(ds.Tables("emails")))
            End If
            If (Not (ds.Tables("especialidades")) Is Nothing) Then
                MyBase.Tables.Add(New especialidadesDataTable(ds.Tables("especialidades")))
            End If
            If (Not (ds.Tables("fidelidade")) Is Nothing) Then
                MyBase.Tables.Add(New fidelidadeDataTable(ds.Tables("fidelidade")))
            End If
            If (Not (ds.Tables("fornecedores")) Is Nothing) Then
                MyBase.Tables.Add(New fornecedoresDataTable(ds.Tables("fornecedores")))
            End If
            If (Not (ds.Tables("galeriafotos")) Is Nothing) Then
                MyBase.Tables.Add(New galeriafotosDataTable(ds.Tables("galeriafotos")))
            End If
            If (Not (ds.Tables("horaagenda")) Is Nothing) Then
                MyBase.Tables.Add(New horaagendaDataTable(ds.Tables("horaagenda")))
            End If
            If (Not (ds.Tables("itens_pedidos")) Is Nothing) Then
                MyBase.Tables.Add(New itens_pedidosDataTable(ds.Tables("itens_pedidos")))
            End If
            If (Not (ds.Tables("listas")) Is Nothing) Then
                MyBase.Tables.Add(New listasDataTable(ds.Tables("listas")))
            End If
            If (Not (ds.Tables("markenting")) Is Nothing) Then
                MyBase.Tables.Add(New markentingDataTable(ds.Tables("markenting")))
            End If
            If (Not (ds.Tables("paramfidelis")) Is Nothing) Then
                MyBase.Tables.Add(New paramfidelisDataTable(ds.Tables("paramfidelis")))
            End If
            If (Not (ds.Tables("pedidos")) Is Nothing) Then
                MyBase.Tables.Add(New pedidosDataTable(ds.Tables("pedidos")))
            End If
            If (Not (ds.Tables("produtos")) Is Nothing) Then
                MyBase.Tables.Add(New produtosDataTable(ds.Tables("produtos")))
            End If
            If (Not (ds.Tables("profissional")) Is Nothing) Then
                MyBase.Tables.Add(New profissionalDataTable(ds.Tables("profissional")))
            End If
            If (Not (ds.Tables("retiradafuncionario")) Is Nothing) Then
                MyBase.Tables.Add(New retiradafuncionarioDataTable(ds.Tables("retiradafuncionario")))
            End If
            If (Not (ds.Tables("site")) Is Nothing) Then
                MyBase.Tables.Add(New siteDataTable(ds.Tables("site")))
            End If
            If (Not (ds.Tables("sitepagina")) Is Nothing) Then
                MyBase.Tables.Add(New sitepaginaDataTable(ds.Tables("sitepagina")))
            End If
            If (Not (ds.Tables("usuario")) Is Nothing) Then
                MyBase.Tables.Add(New usuarioDataTable(ds.Tables("usuario")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableabrircaixa = CType(MyBase.Tables("abrircaixa"),abrircaixaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableabrircaixa) Is Nothing) Then
                Me.tableabrircaixa.InitVars
            End If
        End If
        Me.tableagenda = CType(MyBase.Tables("agenda"),agendaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableagenda) Is Nothing) Then
                Me.tableagenda.InitVars
            End If
        End If
        Me.tableartigos = CType(MyBase.Tables("artigos"),artigosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableartigos) Is Nothing) Then
                Me.tableartigos.InitVars
            End If
        End If
        Me.tablecaixa = CType(MyBase.Tables("caixa"),caixaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecaixa) Is Nothing) Then
                Me.tablecaixa.InitVars
            End If
        End If
        Me.tablecategoria = CType(MyBase.Tables("categoria"),categoriaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecategoria) Is Nothing) Then
                Me.tablecategoria.InitVars
            End If
        End If
        Me.tablecheques = CType(MyBase.Tables("cheques"),chequesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecheques) Is Nothing) Then
                Me.tablecheques.InitVars
            End If
        End If
        Me.tableclientes = CType(MyBase.Tables("clientes"),clientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableclientes) Is Nothing) Then
                Me.tableclientes.InitVars
            End If
        End If
        Me.tablecontaspag = CType(MyBase.Tables("contaspag"),contaspagDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecontaspag) Is Nothing) Then
                Me.tablecontaspag.InitVars
            End If
        End If
        Me.tabledespesa = CType(MyBase.Tables("despesa"),despesaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledespesa) Is Nothing) Then
                Me.tabledespesa.InitVars
            End If
        End If
        Me.tableemails = CType(MyBase.Tables("emails"),emailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableemails) Is Nothing) Then
                Me.tableemails.InitVars
            End If
        End If
        Me.tableespecialidades = CType(MyBase.Tables("especialidades"),especialidadesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableespecialidades) Is Nothing) Then
                Me.tableespecialidades.InitVars
            End If
        End If
        Me.tablefidelidade = CType(MyBase.Tables("fidelidade"),fidelidadeDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefidelidade) Is Nothing) Then
                Me.tablefidelidade.InitVars
            End If
        End If
        Me.tablefornecedores = CType(MyBase.Tables("fornecedores"),fornecedoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefornecedores) Is Nothing) Then
                Me.tablefornecedores.InitVars
            End If
        End If
        Me.tablegaleriafotos = CType(MyBase.Tables("galeriafotos"),galeriafotosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegaleriafotos) Is Nothing) Then
                Me.tablegaleriafotos.InitVars
            End If
        End If
        Me.tablehoraagenda = CType(MyBase.Tables("horaagenda"),horaagendaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablehoraagenda) Is Nothing) Then
                Me.tablehoraagenda.InitVars
            End If
        End If
        Me.tableitens_pedidos = CType(MyBase.Tables("itens_pedidos"),itens_pedidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableitens_pedidos) Is Nothing) Then
                Me.tableitens_pedidos.InitVars
            End If
        End If
        Me.tablelistas = CType(MyBase.Tables("listas"),listasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelistas) Is Nothing) Then
                Me.tablelistas.InitVars
            End If
        End If
        Me.tablemarkenting = CType(MyBase.Tables("markenting"),markentingDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemarkenting) Is Nothing) Then
                Me.tablemarkenting.InitVars
            End If
        End If
        Me.tableparamfidelis = CType(MyBase.Tables("paramfidelis"),paramfidelisDataTable)
        If (initTable = true) Then
            If (Not (Me.tableparamfidelis) Is Nothing) Then
                Me.tableparamfidelis.InitVars
            End If
        End If
        Me.tablepedidos = CType(MyBase.Tables("pedidos"),pedidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepedidos) Is Nothing) Then
                Me.tablepedidos.InitVars
            End If
        End If
        Me.tableprodutos = CType(MyBase.Tables("produtos"),produtosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprodutos) Is Nothing) Then
                Me.tableprodutos.InitVars
            End If
        End If
        Me.tableprofissional = CType(MyBase.Tables("profissional"),profissionalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprofissional) Is Nothing) Then
                Me.tableprofissional.InitVars
            End If
        End If
        Me.tableretiradafuncionario = CType(MyBase.Tables("retiradafuncionario"),retiradafuncionarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableretiradafuncionario) Is Nothing) Then
                Me.tableretiradafuncionario.InitVars
            End If
        End If
        Me.tablesite = CType(MyBase.Tables("site"),siteDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesite) Is Nothing) Then
                Me.tablesite.InitVars
            End If
        End If
        Me.tablesitepagina = CType(MyBase.Tables("sitepagina"),sitepaginaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesitepagina) Is Nothing) Then
                Me.tablesitepagina.InitVars
            End If
        End If
        Me.tableusuario = CType(MyBase.Tables("usuario"),usuarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableusuario) Is Nothing) Then
                Me.tableusuario.InitVars
            End If
        End If
        Me.relationfk_itens_pedidos = Me.Relations("fk_itens_pedidos")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "briritraDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/briritraDataSet2.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableabrircaixa = New abrircaixaDataTable
        MyBase.Tables.Add(Me.tableabrircaixa)
        Me.tableagenda = New agendaDataTable
        MyBase.Tables.Add(Me.tableagenda)
        Me.tableartigos = New artigosDataTable
        MyBase.Tables.Add(Me.tableartigos)
        Me.tablecaixa = New caixaDataTable
        MyBase.Tables.Add(Me.tablecaixa)
        Me.tablecategoria = New categoriaDataTable
        MyBase.Tables.Add(Me.tablecategoria)
        Me.tablecheques = New chequesDataTable
        MyBase.Tables.Add(Me.tablecheques)
        Me.tableclientes = New clientesDataTable
        MyBase.Tables.Add(Me.tableclientes)
        Me.tablecontaspag = New contaspagDataTable
        MyBase.Tables.Add(Me.tablecontaspag)
        Me.tabledespesa = New despesaDataTable
        MyBase.Tables.Add(Me.tabledespesa)
        Me.tableemails = New emailsDataTable
        MyBase.Tables.Add(Me.tableemails)
        Me.tableespecialidades = New especialidadesDataTable
        MyBase.Tables.Add(Me.tableespecialidades)
        Me.tablefidelidade = New fidelidadeDataTable
        MyBase.Tables.Add(Me.tablefidelidade)
        Me.tablefornecedores = New fornecedoresDataTable
        MyBase.Tables.Add(Me.tablefornecedores)
        Me.tablegaleriafotos = New galeriafotosDataTable
        MyBase.Tables.Add(Me.tablegaleriafotos)
        Me.tablehoraagenda = New horaagendaDataTable
        MyBase.Tables.Add(Me.tablehoraagenda)
        Me.tableitens_pedidos = New itens_pedidosDataTable
        MyBase.Tables.Add(Me.tableitens_pedidos)
        Me.tablelistas = New listasDataTable
        MyBase.Tables.Add(Me.tablelistas)
        Me.tablemarkenting = New markentingDataTable
        MyBase.Tables.Add(Me.tablemarkenting)
        Me.tableparamfidelis = New paramfidelisDataTable
        MyBase.Tables.Add(Me.tableparamfidelis)
        Me.tablepedidos = New pedidosDataTable
        MyBase.Tables.Add(Me.tablepedidos)
        Me.tableprodutos = New produtosDataTable
        MyBase.Tables.Add(Me.tableprodutos)
        Me.tableprofissional = New profissionalDataTable
        MyBase.Tables.Add(Me.tableprofissional)
        Me.tableretiradafuncionario = New retiradafuncionarioDataTable
        MyBase.Tables.Add(Me.tableretiradafuncionario)
        Me.tablesite = New siteDataTable
        MyBase.Tables.Add(Me.tablesite)
        Me.tablesitepagina = New sitepaginaDataTable
        MyBase.Tables.Add(Me.tablesitepagina)
        Me.tableusuario = New usuarioDataTable
        MyBase.Tables.Add(Me.tableusuario)
        Me.relationfk_itens_pedidos = New Global.System.Data.DataRelation("fk_itens_pedidos", New Global.System.Data.DataColumn() {Me.tableagenda.idagendaColumn}, New Global.System.Data.DataColumn() {Me.tableitens_pedidos.idagendaColumn}, false)
        Me.Relations.Add(Me.relationfk_itens_pedidos)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeabrircaixa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeagenda() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeartigos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecaixa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecategoria() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecheques() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeclientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecontaspag() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedespesa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeemails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeespecialidades() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefidelidade() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefornecedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegaleriafotos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializehoraagenda() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeitens_pedidos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelistas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializemarkenting() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeparamfidelis() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializepedidos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeprodutos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeprofissional() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeretiradafuncionario() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializesite() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializesitepagina() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeusuario() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As briritraDataSet = New briritraDataSet
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class abrircaixaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncaixa_aberto As Global.System.Data.DataColumn
        
        Private columndata As Global.System.Data.DataColumn
        
        Private columntroco As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "abrircaixa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property caixa_abertoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaixa_aberto
            End Get
        End Property
        
    End Class
    
End Class
