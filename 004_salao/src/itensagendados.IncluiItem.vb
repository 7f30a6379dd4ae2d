' Adds a service or product to an appointment or to a point-of-sale (PDV) sale, keeps each grid
' row's total in step with its price and quantity, and switches the payment controls when a
' courtesy sale is ticked. Button3_Click takes one of three paths. When vemdatroca is set, it
' rewrites an existing itens_pedidos row in the database. When from is "pdv", it appends rows to
' the in-memory datatable bound to dgdgrade2. Otherwise it hands the item to frmfuncionario. The
' two edit handlers share temp, and the adding and editing paths finish by calling somaitens.
Imports salao.Module1
Imports MySql.Data.MySqlClient

Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click


        ' An empty quantity shows a warning and is reset to 1. An empty product code only shows a
        ' warning. somaitens still runs afterwards.
        If txtqtd.Text.Trim = "" Then
            MessageBox.Show("Voce deve colocar a quantidade do Serviço/Produto", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtqtd.Text = 1
        ElseIf txtdesc.Text.Trim = "" Then
            MessageBox.Show("Voce deve colocar o codigo do Serviço/Produto", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else


            Dim produto = txtdesc.Text
            Dim TS As String = "M"
            ' These implicit conversions parse the label and text box text with the current
            ' culture, so non-numeric text throws here.
            Dim preco As Single = lblpreco.Text
            Dim qtd As Integer = txtqtd.Text
            Dim subto As Single = lblsub2.Text
            Dim codagenda As Integer

            If vemdatroca Then
                codagenda = idagendagrade.Text
                If MessageBox.Show("DESEJA TROCAR O SERVICO| " + servicograde.Text + " | por | " + txtdescricao.Text + " | ?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Replace swaps the culture's decimal comma for a period. For example, a
                    ' Single 12.5 that converts to "12,5" is written as 12.5. The update touches
                    ' only the row with this agenda and the product held in idproduto.
                    sqlstring = " update itens_pedidos set preco     = '" & Replace(preco, ",", ".") & "'" &
                            " , subtotal     = '" & Replace(subto, ",", ".") & "'" &
                            ",idproduto     = '" & MySqlHelper.EscapeString(produto) & "'" &
                            " where idagenda   = '" & codagenda & "'" &
                            " and idproduto ='" & idproduto & "'"

                    banco.EXECUTAR_COMANDO(sqlstring)


                    'voltar ao pedir
                    agenda.Consulta()
                    ' The inputs are emptied before the appointment is reloaded, so the form is
                    ' ready for the next item on the same comanda.
                    dgdgrade2.Columns.Clear()
                    txtdesc.Text = ""
                    txtdescricao.Text = ""
                    lblpreco.Text = ""
                    lblest.Text = ""
                    txtqtd.Text = ""
                    lblsub2.Text = ""

                    'mantem na tela de inserir pedido
                    carregaagendamento(codagenda, "N")
                End If
            Else
                If from = "pdv" Then
                    ' A disabled finish button blocks adding PDV items. The message ties this to
                    ' the cash register being opened with today's date.
                    If btnfinaliza.Enabled = False Then
                        MessageBox.Show("Você deve abrir o caixa com a Data de Hoje")
                        Exit Sub
                    End If
                    Dim da As Date
                    Dim he As String
                    ' An empty txtagendamento marks the first item of the sale. An agenda row is
                    ' created, and the client and PDV controls are disabled so every later item
                    ' stays on that client.
                    If txtagendamento.Text = "" Then
                        Dim agor As DateTime
                        agor = DateTime.Now
                        ' Format yields a padded string, but assigning it to an Integer drops the
                        ' padding. At 09:05 the stored hour is therefore "9:5".
                        Dim h As Integer = Format(agor.Hour, "00")
                        agor = DateTime.Now
                        Dim mi As Integer = agor.Minute
                        agor = Date.Now
                        Dim d = agor.Date.ToShortDateString
                        ' The short date string is parsed back into a Date with the current
                        ' culture and later written as yyyy-MM-dd.
                        da = d
                        he = h & ":" & mi
                        txtcliente.Enabled = False
                        nomecli.Enabled = False
                        btpdv.Enabled = False

                        'cria uma agenda
                        sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1              ) " &
                                        "values ('" & MySqlHelper.EscapeString(txtcliente.Text) & "','" & MySqlHelper.EscapeString(txtfuncionario.Text) & "','" & MySqlHelper.EscapeString(nomecli.Text) & "','" & he & "','" & Format(da, "yyyy-MM-dd") & "')"
                        banco.EXECUTAR_COMANDO(sqlstring)

                        'pega a ultima agenda
                        Dim agendamento = mostrar_ultimo_agendamento()
                        ' The new agenda id is stored in txtagendamento, so the next item takes
                        ' the Else branch and reuses it.
                        txtagendamento.Text = agendamento
                        ' Columns are added only when the first item is added. Their order fixes
                        ' the indices used below and in the edit handlers: 7 price, 8 quantity, 9
                        ' subtotal, 10 ValorVerdadeiro, 11 sessao.
                        datatable.Columns.Add("Agenda")
                        datatable.Columns.Add("Data")
                        datatable.Columns.Add("Profissional")
                        datatable.Columns.Add("Hora")
                        datatable.Columns.Add("Produto")
                        datatable.Columns.Add("Servico")
                        datatable.Columns.Add("TS")
                        datatable.Columns.Add("Preco")

                        datatable.Columns.Add("Quantidade")
                        datatable.Columns.Add("SubTotal")
                        datatable.Columns.Add("ValorVerdadeiro")

                        datatable.Columns.Add("sessao")
                        datatable.Columns.Add("gift")

                        datatable.Columns.Add("identradaproduto")
                        datatable.Columns.Add("idpacoteservico")
                        datatable.Columns.Add("dn")
                        datatable.Columns.Add("idfunconario")
                        datatable.Columns.Add("codigo")
                        datatable.Columns.Add("os")

                        ' Each row gets 19 values in column order. ValorVerdadeiro starts as the
                        ' unit price, sessao and gift start as "False", idpacoteservico is "0", dn
                        ' is "N", and codigo and os are empty.
                        datatable.Rows.Add(agendamento, da, nomefunc.Text, he, txtdesc.Text, txtdescricao.Text, TS, lblpreco.Text, txtqtd.Text, lblsub2.Text, lblpreco.Text, "False", "False", identradaproduto.Text, "0", "N", txtfuncionario.Text, "", "")
                        dgdgrade2.DataSource = datatable
                    Else
                        ' Later items use the current date and an unpadded hour:minute, the same
                        ' as the first item.
                        Dim agor2 As DateTime = DateTime.Now
                        da = agor2.Date
                        he = agor2.Hour & ":" & agor2.Minute
                        datatable.Rows.Add(txtagendamento.Text, da, nomefunc.Text, he, txtdesc.Text, txtdescricao.Text, TS, lblpreco.Text, txtqtd.Text, lblsub2.Text, lblpreco.Text, "False", "False", identradaproduto.Text, "0", "N", txtfuncionario.Text, "", "")
                        dgdgrade2.DataSource = datatable
                    End If
                    Dim fun = txtfuncionario.Text


                    ' Only Data, Servico, Preco, Quantidade and SubTotal stay visible.
                    dgdgrade2.Columns(0).Visible = False
                    dgdgrade2.Columns(2).Visible = False
                    dgdgrade2.Columns(3).Visible = False
                    dgdgrade2.Columns(4).Visible = False
                    dgdgrade2.Columns(6).Visible = False

                    dgdgrade2.Columns(10).Visible = False
                    dgdgrade2.Columns(11).Visible = False
                    dgdgrade2.Columns(12).Visible = False
                    dgdgrade2.Columns(13).Visible = False
                    dgdgrade2.Columns(14).Visible = False
                    dgdgrade2.Columns(15).Visible = False
                    dgdgrade2.Columns(16).Visible = False
                    dgdgrade2.Columns(17).Visible = False
                    dgdgrade2.Columns(18).Visible = False

                    ' Preco is left editable and Quantidade is not locked here. CellEndEdit then
                    ' recomputes SubTotal from them.
                    dgdgrade2.Columns(1).ReadOnly = True
                    dgdgrade2.Columns(2).ReadOnly = True
                    dgdgrade2.Columns(3).ReadOnly = True
                    dgdgrade2.Columns(5).ReadOnly = True
                    dgdgrade2.Columns(7).ReadOnly = False

                    txtdesc.Text = ""
                    txtdescricao.Text = ""
                    lblpreco.Text = ""
                    lblest.Text = ""
                    txtqtd.Text = ""
                    lblsub2.Text = ""

                Else
                    ' Outside the PDV the item goes through frmfuncionario. The professional can
                    ' be changed only in servico mode and is locked in the other modes.
                    ' frmfuncionario opens the comanda anew once the item is written, on the
                    ' comanda's date (its rows' Data: dataconsulta is emptied once they are loaded)
                    ' and with its hour.
                    frmfuncionario.hora = txthora.Text
                    If modoos = "servico" Then
                        frmfuncionario.dataconsulta = dgdgrade2.Item(1, 0).Value
                        frmfuncionario.Show()
                        frmfuncionario.cbopro.Text = nomefunc.Text
                        frmfuncionario.cbopro.Enabled = True
                        frmfuncionario.idproduto = txtdesc.Text
                    Else
                        ' Reading row 0 needs the grid to hold at least one row, or this throws.
                        frmfuncionario.dataconsulta = dgdgrade2.Item(1, 0).Value
                        frmfuncionario.Show()
                        ' Modes other than servico, aditivo and produto leave cbopro and idproduto
                        ' untouched.
                        If modoos = "aditivo" Or modoos = "produto" Or from = "pdv" Then

                            frmfuncionario.cbopro.Text = nomefunc.Text
                            frmfuncionario.cbopro.Enabled = False
                            frmfuncionario.idproduto = txtdesc.Text

                        End If
                    End If

                End If
            End If

        End If
        ' This runs after every click, including failed validation and a declined swap.
        somaitens()

    End Sub

    Private Sub dgdgrade2_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgdgrade2.CellBeginEdit
        ' The current row's price is saved before editing starts so CellEndEdit can restore it.
        temp = dgdgrade2(7, dgdgrade2.CurrentRow.Index).Value
    End Sub

    Private Sub dgdgrade2_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade2.CellEndEdit
        ' Any conversion error, such as text in a numeric cell, is swallowed. Totals are then left
        ' as they were and somaitens is skipped.
        Try
            If from = "pdv" Then
                ' In PDV mode the current row's price is always put back to the saved value.
                ' SubTotal is then rebuilt for every row as price times quantity, for example 20 ×
                ' 3 = 60.
                dgdgrade2(7, dgdgrade2.CurrentRow.Index).Value = temp
                For I As Integer = 0 To dgdgrade2.Rows.Count - 1
                    ' The negative test checks row I, but the restore always targets the current
                    ' row.
                    If (dgdgrade2(7, I).Value) < 0 Then
                        dgdgrade2(7, dgdgrade2.CurrentRow.Index).Value = temp
                    End If
                    dgdgrade2(9, I).Value = dgdgrade2(7, I).Value * dgdgrade2(8, I).Value
                Next
            Else
                For I As Integer = 0 To dgdgrade2.Rows.Count - 1
                    ' Outside the PDV, a row whose column 11 is True gets 0 in column 10. Any
                    ' other row gets price times quantity, for example 15 × 2 = 30.
                    If dgdgrade2(11, I).Value = True Then
                        dgdgrade2(10, I).Value = 0
                    Else
                        If (dgdgrade2(7, I).Value) < 0 Then
                            dgdgrade2(7, dgdgrade2.CurrentRow.Index).Value = temp
                        End If
                        dgdgrade2(10, I).Value = dgdgrade2(7, I).Value * dgdgrade2(8, I).Value
                    End If
                Next
            End If

            somaitens()
        Catch
        End Try

    End Sub


    Private Sub ckcortesia_CheckedChanged(sender As Object, e As EventArgs) Handles ckcortesia.CheckedChanged
        ' A courtesy sale clears and focuses TextBox1, unticks and disables every payment option,
        ' and disables Button1 and EXCLUIR. Finishing the sale stays possible.
        If ckcortesia.Checked Then
            TextBox1.Text = ""
            TextBox1.Focus()
            ckbox1.Checked = False
            ckbox2.Checked = False
            ckbox3.Checked = False
            fidelidade.Checked = False
            ckgiftcard.Checked = False

            ckgiftcard.Enabled = False
            ckbox1.Checked = False
            ckbox1.Enabled = False
            ckbox2.Enabled = False
            ckbox3.Enabled = False
            fidelidade.Enabled = False
            btnfinaliza.Enabled = True
            Button1.Enabled = False
            EXCLUIR.Enabled = False
            panelcard.Visible = False
            lbldesc.ReadOnly = False
        Else
            ' Unticking restores the default state: ckbox1 is ticked, the payment panels are
            ' hidden, the missing amount is cleared, and all payment options are enabled again.
            ckgiftcard.Checked = False
            ckbox1.Checked = True
            txtreceber.ReadOnly = False
            panelcard.Visible = False
            panelpagamento.Visible = False
            txtgranafalta.Text = ""
            btnfinaliza.Enabled = True
            Button1.Enabled = True
            EXCLUIR.Enabled = True
            txttroco.ReadOnly = True
            lbldesc.ReadOnly = False
            ckbox1.Enabled = True
            ckbox1.Enabled = True
            ckbox2.Enabled = True
            ckbox3.Enabled = True
            fidelidade.Enabled = True
            ckgiftcard.Enabled = True
        End If
    End Sub
End Class
