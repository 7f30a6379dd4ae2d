' Searches records between two dates and shows them in the grid grademovimento. In general mode it
' reads orcamento rows filtered by the approved and finished flags. In professional mode it first
' looks up the professional's id by name, then joins agenda, itens_pedidos, produtos, profissional
' and caixa rows for that id. The paired checkbox handlers keep the flag fields in step, and the
' Load handler sets their starting values. After each search, esconder rebuilds the grid's columns
' around the latest result.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Public Class admorcamento
    ''' <summary>
    ''' Holds the most recent query result. Button1_Click fills it and then passes it to esconder.
    ''' </summary>
    Dim var As DataTable
    Dim banco As New Clsbanco
    Dim idpro As Integer
    ''' <summary>
    ''' Each flag holds "S" or "N" and is spliced into the general query as-is.
    ''' </summary>
    Dim finalizado, aprovado As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Both boxes must be non-empty. Text that cannot convert to Date throws inside the Try and
        ' is reported by the Catch.
        If datainicial.Text <> "" And datafinal.Text <> "" Then
            Try

                Dim d1 As Date
                d1 = datainicial.Text
                Dim d1formatada
                ' Turns each date into eight digits, year first, so the BETWEEN range compares in
                ' date order.
                d1formatada = Format(d1, "yyyyMMdd")
                Dim d2 As Date
                d2 = datafinal.Text
                Dim d2formatada
                d2formatada = Format(d2, "yyyyMMdd")
                If geral.Checked = True Then
                    var = banco.Consulta("select idorcamento, nomecliente as Cliente, data as Data, finalizado,aprovado,valor as Valor,idprofissional,nomepro as Profissional" _
                                         & " from orcamento where data BETWEEN  '" & d1formatada & "' and '" & d2formatada & "'" _
                                         & " and aprovado = '" & aprovado & "' and finalizado= '" & finalizado & "' ")
                    grademovimento.DataSource = var

                ElseIf profissional.Checked = True Then
                    ' Doubles single quotes and backslashes so a name with an apostrophe still
                    ' forms a valid string literal.
                    var = banco.Consulta("select idfuncionario from profissional where nome = '" & cbopro.Text.Replace("\", "\\").Replace("'", "''") & "'")
                    ' On no match the method exits at once, so esconder is not called.
                    If var.Rows.Count = 0 Then
                        MessageBox.Show("Profissional não encontrado", "Escolha outro Profissional",
                                                           MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' If several professionals share the name, the first returned row's id is
                    ' used.
                    idpro = var.Rows(0).Item(0)
                    ' Only order items marked finished ('S') are listed. Caixa rows are linked
                    ' through agenda.relacao_caixa.
                    var = banco.Consulta("select agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal, " _
                                         & " agenda.relacao_caixa,  " _
                                         & " itens_pedidos.subtotal as valor_itenspedido, caixa.desconto, caixa.subtotal from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda " _
                                         & " inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa where data1 BETWEEN  '" & d1formatada & "' and '" & d2formatada & "' " _
                                         & " and agenda.idfuncionario = '" & idpro & "' and itens_pedidos.finalizado = 'S' ")
                    grademovimento.DataSource = var

                End If

            Catch ex As Exception

                ' Any failure in either query or in the date conversion lands here.
                MessageBox.Show("Nada encontrado na faixa selecionada")
            End Try
        Else
            MessageBox.Show("Você deve inserir as datas")
        End If

        ' Runs even when the dates were missing or the search failed, passing whatever var held
        ' before: an earlier result or Nothing.
        esconder(var)

    End Sub
    ''' <summary>
    ''' Column order matters: the index-based lines below rely on the AddRange order.
    ''' </summary>
    Public Sub esconder(ByVal dt As Object)
        Dim dcidorcamento As New DataGridViewTextBoxColumn()
        dcidorcamento.DataPropertyName = "idorcamento"
        dcidorcamento.HeaderText = "Idorcamento"
        Dim dccliente As New DataGridViewTextBoxColumn()
        dccliente.DataPropertyName = "idcliente"
        dccliente.HeaderText = "Idcliente"
        Dim dcnomecliente As New DataGridViewTextBoxColumn()
        dcnomecliente.DataPropertyName = "nomecliente"
        dcnomecliente.HeaderText = "Cliente"
        Dim dcdata As New DataGridViewTextBoxColumn()
        dcdata.DataPropertyName = "data"
        dcdata.HeaderText = "Data"
        Dim dcvalor As New DataGridViewTextBoxColumn()
        dcvalor.DataPropertyName = "valor"
        dcvalor.HeaderText = "Valor"
        Dim dcidpro As New DataGridViewTextBoxColumn()
        dcidpro.DataPropertyName = "idprofissional"
        dcidpro.HeaderText = "idprofissional"
        Dim dcnomepro As New DataGridViewTextBoxColumn()
        dcnomepro.DataPropertyName = "nomepro"
        dcnomepro.HeaderText = "Relcaixa"
        Dim dcaprovado As New DataGridViewCheckBoxColumn()
        dcaprovado.DataPropertyName = "aprovado"
        dcaprovado.HeaderText = "Aprocado"

        Dim dcfinalizado As New DataGridViewCheckBoxColumn()
        dcfinalizado.DataPropertyName = "finalizado"
        dcfinalizado.HeaderText = "Finalizado"

        ' Clears the old columns first so repeated searches do not stack duplicate columns.
        grademovimento.Columns.Clear()
        grademovimento.Columns.AddRange(dcidorcamento, dccliente, dcnomecliente, dcdata, dcvalor, dcidpro,
                 dcnomepro, dcfinalizado, dcaprovado)
        grademovimento.DataSource = dt
        ' Index 0 is idorcamento and index 4 is valor, so both IDs and amounts are hidden.
        grademovimento.Columns(0).Visible = False
        grademovimento.Columns(4).Visible = False

        ' Indexes 3, 5 and 6 are data, idprofissional and nomepro.
        grademovimento.Columns(3).ReadOnly = True
        grademovimento.Columns(5).ReadOnly = True
        grademovimento.Columns(6).ReadOnly = True


    End Sub


    Private Sub ckfinalizadosim_CheckedChanged(sender As Object, e As EventArgs) Handles ckfinalizadosim.CheckedChanged
        ' Keeps the pair mutually exclusive. Unchecking "sim" checks "nao", which fires that
        ' handler. It sets finalizado to "N" again and assigns False to "sim", which is already
        ' False, so no further event fires.
        If ckfinalizadosim.Checked = True Then
            finalizado = "S"
            ckfinalizadonao.Checked = False
        Else
            finalizado = "N"
            ckfinalizadonao.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Mirror of the "sim" handler. Either box alone decides finalizado.
    ''' </summary>
    Private Sub ckfinalizadonao_CheckedChanged(sender As Object, e As EventArgs) Handles ckfinalizadonao.CheckedChanged
        If ckfinalizadonao.Checked = True Then
            finalizado = "N"
            ckfinalizadosim.Checked = False
        Else
            finalizado = "S"
            ckfinalizadosim.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Same pairing for the approval flag.
    ''' </summary>
    Private Sub ckaprovadosim_CheckedChanged(sender As Object, e As EventArgs) Handles ckaprovadosim.CheckedChanged
        If ckaprovadosim.Checked = True Then
            aprovado = "S"
            ckaprovadonao.Checked = False
        Else
            aprovado = "N"
            ckaprovadonao.Checked = True
        End If

    End Sub


    ''' <summary>
    ''' Mirror of ckaprovadosim_CheckedChanged.
    ''' </summary>
    Private Sub ckaprovadonao_CheckedChanged(sender As Object, e As EventArgs) Handles ckaprovadonao.CheckedChanged
        If ckaprovadonao.Checked = True Then
            aprovado = "N"
            ckaprovadosim.Checked = False
        Else
            aprovado = "S"
            ckaprovadosim.Checked = True
        End If
    End Sub

    Private Sub admorcamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting filter: approved but not finished, until a checkbox changes it.
        finalizado = "N"
        aprovado = "S"

    End Sub
End Class
