''' <summary>
''' Lets the user pick a professional who is not on vacation, then turns an item being added on
''' itensagendados into a saved booking. On Button1 the chosen name is resolved to an id. For
''' products, stock is read with valorestoque and deducted with baixarestoque, in that order.
''' Depending on itensagendados.modoos, the booking is either reused or newly written, and then the
''' items are saved. The latest log event is linked to the booking, and itensagendados is reopened
''' with the date and hour that the caller left in the public fields.
''' </summary>
Public Class frmfuncionario
    ''' <summary>
    ''' Shared by several queries, and each query result replaces it.
    ''' </summary>
    Dim var As New DataTable
    Dim clsban As New Clsbanco
    Dim idpro As Integer
    Dim numeroagendamento As Integer
    Dim marcacao As New Clsmarcacao
    ''' <summary>
    ''' Quantity on hand, filled by valorestoque or estoque_atual and reduced by baixarestoque.
    ''' </summary>
    Dim estoque As Integer
    Dim dt As New DataTable
    Dim numerolog As Integer
    ''' <summary>
    ''' Set by the caller before the form is shown, and handed back to itensagendados after saving.
    ''' </summary>
    Public dataconsulta As DateTime
    ''' <summary>
    ''' Must be set before Button1 so that valorestoque reads the right product.
    ''' </summary>
    Public idproduto As Integer
    Public hora As String
    Dim var2 As DataTable

    Private Sub frmfuncionario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carrega_combo()
    End Sub

    Sub carrega_combo()
        var.Clear()
        Dim scombo As String

        ' Only professionals whose ferias is 'N' are listed, in name order.
        scombo = "select nome from profissional where ferias='N' order by nome"
        var = clsban.Consulta(scombo)

        If var.Rows.Count <> 0 Then
            Dim i As Integer
            Dim dr As DataRow

            For i = 0 To var.Rows.Count - 1
                dr = var.Rows(i)
                cbopro.Items.Add(dr("nome"))
            Next

            cbopro.Enabled = True
            cbopro.Items.Add("TODOS")


            cbopro.Text = cbopro.Items(0).ToString
        Else
            ' With no professionals, the placeholder text finds no row in Button1_Click, which
            ' then shows the not-found message.
            cbopro.Items.Add("Selecione")
            cbopro.Text = cbopro.Items(0).ToString
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Quotes and backslashes are doubled before the name goes into the SQL text, so O'Neil
        ' becomes O''Neil.
        Dim nomeseguro As String = Replace(Replace(Me.cbopro.Text, "\", "\\"), "'", "''")
        var = clsban.Consulta("select idfuncionario from profissional where nome = '" & nomeseguro & "'")
        itensagendados.nomepro = Me.cbopro.Text
        If var.Rows.Count = 0 Then
            MessageBox.Show("Profissional não encontrado",
    "Escolha outro Profissional",
    MessageBoxButtons.OK,
    MessageBoxIcon.Information)
            Exit Sub
        End If

        idpro = CInt(var.Rows(0)(0))

        itensagendados.txtfuncionario.Text = idpro

        Dim ver As Integer
        Dim scbarra As Integer
        ' Products deduct stock before the booking is saved; services skip straight to saving.
        If itensagendados.eservico = False Then
            valorestoque()
            ver = baixarestoque()
        Else
            ver = 1
        End If

        If ver = 1 Then
            ' These two modes add to the booking already in txtid instead of writing a new one.
            If itensagendados.modoos = "aditivo" Or itensagendados.modoos = "produto" Then
                numeroagendamento = CInt(itensagendados.txtid.Text)
                itensagendados.txtagendamento.Text = numeroagendamento
            Else
                If itensagendados.modoos = "servico" Then
                    ' The barra counter goes up by one for services, so 4 becomes 5 before the
                    ' booking is written.
                    scbarra = CInt(itensagendados.txtbarra.Text)
                    scbarra += 1
                    itensagendados.barra = scbarra
                End If
                itensagendados.gravar_agendamento()
                ' The highest idagenda is taken as the new booking's id, so this must run right
                ' after gravar_agendamento.
                numeroagendamento = mostrar_ultimo_agendamento()
                ' Its hours, as long as the service lasts, as the booking writes them.
                itensagendados.gravar_horaagenda(numeroagendamento)
                itensagendados.txtid.Text = numeroagendamento
            End If

            itensagendados.gravar_itens()
            itensagendados.Close()
            limpatext()
            Me.Close()
            ' The newest logevento id is stored on the booking through marcacao.alterar.
            numerolog = mostrar_ultimo_idlog()

            marcacao.M_id = numeroagendamento
            marcacao.M_idlog = numerolog
            marcacao.alterar()
            itensagendados.Show()
            itensagendados.dataconsulta = Me.dataconsulta
            itensagendados.txthora.Text = hora
            itensagendados.carregaagendamento(numeroagendamento, "N")
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' If the qtdatu column is null, estoque is set to 1; if no row is found, estoque keeps its
    ''' earlier value.
    ''' </summary>
    Private Function valorestoque() As Integer
        var2 = clsban.Consulta("select qtdatu from produtos where idproduto='" & idproduto & "'")

        If var2.Rows.Count = 0 Then
            Exit Function
        End If

        If Not IsDBNull(var2.Rows(0)(0)) Then
            estoque = CInt(var2.Rows(0)(0))
        Else
            estoque = 1
        End If
    End Function

    ''' <summary>
    ''' Returns 0, the Function default, when logevento is empty or its max is null.
    ''' </summary>
    Private Function mostrar_ultimo_idlog() As Integer
        var.Clear()
        var = clsban.Consulta("select max(idlog) from logevento")
        If var.Rows.Count = 0 OrElse IsDBNull(var.Rows(0)(0)) Then
            Exit Function
        End If
        mostrar_ultimo_idlog = CInt(var.Rows(0)(0))
    End Function

    Private Function mostrar_ultimo_agendamento() As Integer
        var.Clear()
        var = clsban.Consulta("select max(idagenda) from agenda")
        ' The max is cast directly, so the agenda table needs at least one row.
        mostrar_ultimo_agendamento = CInt(var.Rows(0)(0))
    End Function

    ''' <summary>
    ''' The idproduto parameter hides the field of the same name. Products whose codigo is 1 or 2
    ''' leave estoque unchanged.
    ''' </summary>
    Public Sub estoque_atual(idproduto As Integer)

        Dim codigo As Integer
        codigo = verificacodigo()

        If codigo = 1 Or codigo = 2 Then
            Exit Sub
        End If

        dt = clsban.Consulta("select qtdatu from produtos where idproduto = " & idproduto)

        If dt.Rows.Count = 0 Then
            MessageBox.Show("Não Existe o Produto no Estoque", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            estoque = dt.Rows(0)(0).ToString
        End If
    End Sub
    Private Function baixarestoque()
        Dim qtd As Single
        ' Subtracts the quantity typed in from the stock, so 10 minus 3 gives 7, which is sent as
        ' M_qtd.
        qtd = estoque - itensagendados.txtqtd.Text
        estoque = qtd
        marcacao.M_identradaproduto = itensagendados.identradaproduto.Text
        marcacao.M_idproduto = itensagendados.txtdesc.Text
        marcacao.M_qtd = qtd
        marcacao.baixarestoque()
        Return 1
    End Function

    ''' <summary>
    ''' Returns 0 when the product in txtdesc is not found.
    ''' </summary>
    Function verificacodigo() As Integer
        Dim dt As New DataTable
        dt = clsban.Consulta("select codigo from produtos where idproduto='" & Replace(Replace(itensagendados.txtdesc.Text, "\", "\\"), "'", "''") & "'")

        If dt.Rows.Count = 0 Then
            Exit Function
        End If

        verificacodigo = CInt(dt.Rows(0)(0))
    End Function


    ''' <summary>
    ''' Empties the item entry fields on itensagendados so the next item starts blank.
    ''' </summary>
    Public Sub limpatext()
        itensagendados.txtdesc.Text = ""
        itensagendados.txtqtd.Text = ""
        itensagendados.txtdescricao.Text = ""
        itensagendados.lblsub2.Text = ""
        itensagendados.lblpreco.Text = ""
        itensagendados.lblest.Text = ""
    End Sub
End Class
