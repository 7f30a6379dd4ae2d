' Drives the billing screen of the faturados form. Button11_Click loads faturamento rows into
' gradeos for a date range and cost center, either rows awaiting payment or rows already received.
' The r1 and r2 radio handlers switch the screen between invoicing mode and filter mode by
' disabling or enabling the filter controls. btacao_Click counts the ticked rows and opens the
' Panel8 confirmation. PictureBox3_Click, its confirm button, then moves each ticked OS between
' faturec states (N to A and back, S to R) or deletes its billing row, while PictureBox4_Click and
' btcancelar_Click close the panel. Button12's text, btacao's text and the shared fields analise,
' faturado and num decide which confirm branch runs.
Imports MySql.Data.MySqlClient
Imports Zen.Barcode.Code128BarcodeDraw
Imports System.Security.Cryptography
Imports agsXMPP
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Threading.Thread


Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills gradeos for the r2 or r3 filter. With r1 checked it returns early, leaving the grid
    ''' with no columns and the totals at zero. It sets num to 2, and PictureBox3_Click compares num
    ''' against 5 and 6 before refreshing through Button5_Click. So a confirmation made after this
    ''' search does not trigger that refresh unless num is changed elsewhere.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click


        i = 0

        ' Of the btxxx flags only btpagamento is set, which marks the payment search as the active
        ' one.
        umavez = True
        btgeral = False
        btinclusao = False
        btpagamento = True
        btcentro = False
        btnf = False
        btlote = False
        btcliente = False


        num = 2

        ' Dropping all columns first also leaves the grid empty when the r1 branch exits below.
        gradeos.Columns.Clear()


        ref = ini4.Text
        ' ref2 and fin2 are the range bounds inserted into the BETWEEN clauses of every query
        ' below. BETWEEN includes both ends.
        ref2 = Format(ref, "yyyyMMdd")

        fin = fin4.Text
        fin2 = Format(fin, "yyyyMMdd")
        labeldesp.Text = "0"
        labelcaixa.Text = "0"
        labelcomi.Text = "0"
        labelacumulado.Text = "0"

        ' With r1 checked nothing is queried; r1_CheckedChanged also disables this button.
        If r1.Checked = True Then
            Exit Sub
        ElseIf r2.Checked = True Then

            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ," _
                                        & "valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote" _
                                        & " from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda" _
                                        & " inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda" _
                                        & " inner join clientes on clientes.id=agenda.idcliente" _
                                        & " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                        & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.centrodecusto='" & MySqlHelper.EscapeString(combocentro.Text) & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='S' group by agenda.os order by numlote")
            Else

                ' Here the filters are appended to the ON clause of the last inner join instead of
                ' a WHERE. For inner joins this keeps the same rows as the query above, with the
                ' client filter added.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , " _
                                         & "valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote" _
                                          & " from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda" _
                                          & " inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda" _
                                          & " inner join clientes on clientes.id=agenda.idcliente" _
                                          & " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                          & " and datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.centrodecusto='" & MySqlHelper.EscapeString(combocentro.Text) & "' and faturamento.faturec='S' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by agenda.os order by numlote")
            End If

            ' The result passes through var to mostrar_faturados, and colorir2 runs only after the
            ' grid has been filled.
            var = varfatu

            Call mostrar_faturados(var)
            colorir2()
        ElseIf r3.Checked = True Then

            ' Received rows are those with faturec='R' and recebido='S', exactly the values the
            ' RECEBER confirmation writes. They are shown through recebidos, without the colorir2
            ' pass.
            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote" _
                                        & " from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda" _
                                        & " inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda" _
                                        & " inner join clientes on clientes.id=agenda.idcliente" _
                                        & " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                        & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.centrodecusto='" & MySqlHelper.EscapeString(combocentro.Text) & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='S' and faturamento.faturec='R' group by agenda.os order by numlote")
            Else

                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote" _
                                        & " from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda" _
                                        & " inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda" _
                                        & " inner join clientes on clientes.id=agenda.idcliente" _
                                        & " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                        & " and datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.centrodecusto='" & MySqlHelper.EscapeString(combocentro.Text) & "' and faturamento.faturec='R' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='S' group by agenda.os order by numlote")
            End If

            var = varfatu

            Call recebidos(var)


        End If

    End Sub

    ''' <summary>
    ''' Only opens the confirmation panel; nothing is written to the database until PictureBox3 is
    ''' clicked. Clearing analise and faturado makes PictureBox3_Click skip its analysis and removal
    ''' branches unless another handler sets these flags again. It then falls to the RECEBER branch
    ''' or to the final branch that shows the invoice entry fields.
    ''' </summary>
    Private Sub btacao_Click(sender As Object, e As EventArgs) Handles btacao.Click

        Label30.Visible = True
        analise = False
        faturado = False


        If btacao.Text = "FATURAR" Then

            Dim countfaturar = 0

            For Each linha As DataGridViewRow In gradeos.Rows
                ' Rows whose checkbox cell is painted Gold are not counted. For example, three
                ' ticked rows with one of them gold make the prompt report 2.
                If linha.Cells("Checkbox").Value = True And linha.Cells("Checkbox").Style.BackColor <> Color.Gold Then
                    countfaturar += 1
                End If

            Next

            If countfaturar > 0 Then

                Panel8.Visible = True
                Label30.Text = ("Você possui " & countfaturar & " " & "OS selecionadas para serem enviadas para Faturamento. Deseja continuar?")

                ' The selected client is copied into cbclientes, one of the entry fields that the
                ' last branch of PictureBox3_Click makes visible.
                cbclientes.Text = cboperadoras.Text

                PictureBox3.Visible = True
                PictureBox4.Visible = True
                Label30.Visible = True


            Else
                MessageBox.Show("Selecione ao menos uma OS")
            End If

        End If

        If btacao.Text = "RECEBER" Then

            Dim countrecebidos = 0

            For Each linha2 As DataGridViewRow In gradeos.Rows
                ' Unlike the FATURAR count, gold rows are counted here as well.
                If linha2.Cells("Checkbox").Value = True Then
                    countrecebidos += 1
                End If

            Next

            If countrecebidos > 0 Then

                Panel8.Visible = True
                Label30.Text = ("Você possui " & countrecebidos & " " & "OS selecionadas para serem enviadas para Recebimento Faturados. Deseja continuar?")

                cbclientes.Text = cboperadoras.Text

                PictureBox3.Visible = True
                PictureBox4.Visible = True

            Else
                MessageBox.Show("Selecione ao menos uma OS")
            End If

        End If


    End Sub

    ''' <summary>
    ''' Acts only when r1 becomes checked; unchecking does nothing here. It puts btacao into FATURAR
    ''' mode and disables the date, lot, invoice, cost-center and search controls, leaving the grid
    ''' as it is.
    ''' </summary>
    Private Sub r1_CheckedChanged(sender As Object, e As EventArgs) Handles r1.CheckedChanged


        If r1.Checked = True Then

            btacao.Text = "FATURAR"

            ' btacao is shown only when the grid already holds rows. Button12 is hidden again
            ' further down, so of the two only btacao can end up visible from this handler.
            If gradeos.Rows.Count > 0 Then
                btacao.Visible = True
                Button12.Visible = True
                Button12.Enabled = True
            End If

            qtd.Text = ""

            nunnf.Enabled = False

            nunlote.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False

            Button2.Enabled = False
            Button1.Enabled = False

            ini3.Enabled = False
            fin3.Enabled = False

            ini4.Enabled = False
            fin4.Enabled = False

            datainicial.Enabled = False
            datafinal.Enabled = False

            Button1.Enabled = False
            Button11.Enabled = False

            Button12.Visible = False

            fin4.Enabled = False

            combocentro.Enabled = False


        End If


    End Sub


    ''' <summary>
    ''' Cancel path of the confirmation: no database change is made and the ticks in the grid stay
    ''' as they were.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click

        Panel8.Visible = False

    End Sub

    ''' <summary>
    ''' Confirm action of Panel8, where the first matching branch wins. Button12's text together
    ''' with the analise or faturado flag picks the analysis, remove-from-billing or
    ''' remove-from-analysis action. Otherwise btacao showing RECEBER picks receiving, and any other
    ''' case opens the invoice entry fields. Each action walks every grid row, acts only on ticked
    ''' ones, and afterwards refreshes through Button5_Click only when num holds one of the values
    ''' tested.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

        Dim os
        Dim varver2 As DataTable
        Dim ordemcheck As Boolean
        Dim idfatu As Integer
        Dim idlote As Integer
        Dim idcontas As Integer

        If Button12.Text = "ANÁLISE" And analise = True Then

            PictureBox3.Visible = True
            PictureBox4.Visible = True

            For k As Integer = 0 To gradeos.Rows.Count - 1

                ' In this layout the tick sits in column 15, and column 10 holds the OS label that
                ' this form's queries build as numos / barra.
                ordemcheck = CBool(gradeos.Item(15, k).Value)
                os = gradeos.Item(10, k).Value

                If ordemcheck = True Then

                    ' The OS label is the only key, so every matching faturamento row with
                    ' faturec='N', unreceived and with a finished item, is moved to 'A', not only
                    ' the row shown in the grid.
                    varver2 = banco.Consulta("select faturamento.idfaturamento" _
                                             & " from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda" _
                                             & " inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda" _
                                             & " inner join clientes on clientes.id=agenda.idcliente" _
                                             & " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                             & " where  faturamento.faturec='N' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' and concat(ordemservico.numos,' / ',ordemservico.barra)= '" & MySqlHelper.EscapeString(Convert.ToString(os)) & "'")

                    For j As Integer = 0 To varver2.Rows.Count - 1
                        ' idfaturamento and sqlstring are not declared in this method. After the
                        ' loop they hold the values of the last row updated.
                        idfaturamento = varver2.Rows(j).Item("idfaturamento")
                        sqlstring = "update faturamento set faturec='A' where idfaturamento='" & idfaturamento & "'"
                        banco.EXECUTAR_COMANDO(sqlstring)

                    Next

                End If
            Next
            Panel8.Visible = False

            If num = 6 Then
                Call Button5_Click(sender, e)
            End If

        ElseIf Button12.Text = "Remover do Faturado" And faturado = True Then

            PictureBox3.Visible = True
            PictureBox4.Visible = True

            For k As Integer = 0 To gradeos.Rows.Count - 1

                ' The removal layout keeps the tick in column 17. Columns 0, 1 and 14 are read as
                ' idfaturamento, lot and idcontas, which matches the order of the select list in
                ' Button11_Click. The three conversions run on every row before the tick is
                ' tested, so each row needs numeric values in those columns.
                ordemcheck = CBool(gradeos.Item(17, k).Value)
                os = gradeos.Item(10, k).Value
                idfatu = CInt(gradeos.Item(0, k).Value)
                idlote = CInt(gradeos.Item(1, k).Value)
                idcontas = CInt(gradeos.Item(14, k).Value)

                If ordemcheck = True Then

                    ' The billing row is deleted outright, then the receivable that carried it is
                    ' detached from its lot: lote becomes SQL NULL while cordolote receives the
                    ' text '(NULL)'. Both lote and idcontas must match, so a receivable whose lote
                    ' differs from the grid's lot column is left unchanged.
                    sqlstring = "delete from faturamento  where idfaturamento='" & idfatu & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)

                    sqlstring = " update contas_receber set lote   = (NULL)  , cordolote         = '(NULL)'  where lote = '" & idlote & "' and idcontas = '" & idcontas & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)

                End If
            Next
            Panel8.Visible = False

            ' Unlike the other branches, this one also refreshes when num is 5.
            If num = 6 Or num = 5 Then
                Call Button5_Click(sender, e)
            End If

        ElseIf Button12.Text = "Remover da Análise" And analise = True Then

            For k As Integer = 0 To gradeos.Rows.Count - 1

                ' Here the tick is in column 14. This is the reverse of the ANÁLISE branch: rows
                ' with faturec='A' that match the OS label go back to 'N'.
                ordemcheck = CBool(gradeos.Item(14, k).Value)
                os = gradeos.Item(10, k).Value

                If ordemcheck = True Then

                    varver2 = banco.Consulta("select faturamento.idfaturamento" _
                                           & " from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda" _
                                           & " inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda" _
                                           & " inner join clientes on clientes.id=agenda.idcliente" _
                                           & " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                           & " where  faturamento.faturec='A' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' and concat(ordemservico.numos,' / ',ordemservico.barra)= '" & MySqlHelper.EscapeString(Convert.ToString(os)) & "'")

                    For j As Integer = 0 To varver2.Rows.Count - 1
                        idfaturamento = varver2.Rows(j).Item("idfaturamento")
                        sqlstring = "update faturamento set faturec='N' where idfaturamento='" & idfaturamento & "'"
                        banco.EXECUTAR_COMANDO(sqlstring)

                    Next

                End If
            Next
            Panel8.Visible = False

            If num = 6 Then
                Call Button5_Click(sender, e)
            End If

        ElseIf btacao.Text = "RECEBER" Then

            For k As Integer = 0 To gradeos.Rows.Count - 1

                idfaturamento = gradeos.Item(0, k).Value
                ordemcheck = CBool(gradeos.Item(17, k).Value)
                os = gradeos.Item(10, k).Value


                If ordemcheck = True Then
                    ' Only billed, unreceived rows (faturec='S', recebido='N') qualify, and each
                    ' becomes recebido='S' with faturec='R'. That is the state the r3 search of
                    ' Button11_Click lists. Rows already received no longer match, so confirming
                    ' the same OS again updates nothing.
                    varver2 = banco.Consulta("select faturamento.idfaturamento" _
                                           & " from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda" _
                                           & " inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda" _
                                           & " inner join clientes on clientes.id=agenda.idcliente" _
                                           & " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                           & " where  faturamento.faturec='S' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' and concat(ordemservico.numos,' / ',ordemservico.barra)= '" & MySqlHelper.EscapeString(Convert.ToString(os)) & "'")

                    For j As Integer = 0 To varver2.Rows.Count - 1
                        idfaturamento = varver2.Rows(j).Item("idfaturamento")
                        sqlstring = " update faturamento set recebido   = 'S' " _
                                      & " , faturec         = 'R' " _
                                      & " where idfaturamento = " & idfaturamento
                        banco.EXECUTAR_COMANDO(sqlstring)
                    Next

                End If

            Next
            Panel8.Visible = False

            If num = 6 Then
                Call Button5_Click(sender, e)
            End If

        Else

            ' Reached whenever no branch above matches. This includes btacao showing FATURAR after
            ' btacao_Click has cleared analise and faturado. The question and its buttons are
            ' hidden and the invoice entry fields are shown inside Panel8, which stays open.
            PictureBox3.Visible = False
            PictureBox4.Visible = False
            Label30.Visible = False
            l1.Visible = True
            l2.Visible = True
            l3.Visible = True
            l4.Visible = True
            l5.Visible = True
            btfaturar.Visible = True
            btcancelar.Visible = True
            btexixstente.Visible = True
            datain.Visible = True
            datafim.Visible = True
            txtlote.Visible = True
            txtnota.Visible = True
            ComboBox1.Visible = True
            cbclientes.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Undoes the entry view opened by the last branch of PictureBox3_Click. Both dates go back to
    ''' the current time, lot and note text are emptied and the fields hidden, and combocentro is
    ''' reset to Selecione. Panel8 is then closed without writing anything to the database.
    ''' </summary>
    Private Sub btcancelar_Click(sender As Object, e As EventArgs) Handles btcancelar.Click
        datain.Value = System.DateTime.Now
        datafim.Value = System.DateTime.Now
        Label1.Visible = True

        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True

        l1.Visible = False
        l2.Visible = False
        l3.Visible = False
        l4.Visible = False
        l5.Visible = False

        datain.Visible = False
        datafim.Visible = False
        txtlote.Visible = False
        txtnota.Visible = False
        ComboBox1.Visible = False
        combocentro.Text = ("Selecione")
        cbclientes.Visible = False
        btfaturar.Visible = False
        btcancelar.Visible = False
        btexixstente.Visible = False

        txtlote.Text = ""
        txtnota.Text = ""


        Panel8.Visible = False

    End Sub

    ''' <summary>
    ''' Has no Checked test, so it runs both when r2 is checked and when it is unchecked. Either way
    ''' the grid loses its columns and the money labels return to R$0,00. It re-enables every
    ''' control that r1_CheckedChanged disabled, including Button11 and combocentro.
    ''' </summary>
    Private Sub r2_CheckedChanged(sender As Object, e As EventArgs) Handles r2.CheckedChanged

        gradeos.Columns.Clear()
        labeldesp.Text = "R$0,00"
        labelcaixa.Text = "R$0,00"
        labelcomi.Text = "R$0,00"
        txtvalor.Text = "0"
        labelacumulado.Text = "R$0,00"
        qtd.Text = ""
        Button12.Visible = False
        nunnf.Enabled = True
        nunlote.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button2.Enabled = True
        Button1.Enabled = True
        ini3.Enabled = True
        fin3.Enabled = True
        ini4.Enabled = True
        fin4.Enabled = True
        datainicial.Enabled = True
        datafinal.Enabled = True

        Button1.Enabled = True
        Button11.Enabled = True

        fin4.Enabled = True

        combocentro.Enabled = True


    End Sub

End Class
