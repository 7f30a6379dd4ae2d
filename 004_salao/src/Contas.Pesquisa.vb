' Searches the contaspag table for a date range, shows the rows in gridcontas, colours their paid
' status and builds the table behind a Crystal report; it also drives the entry form for creating
' or changing one account. Button1_Click fills the shared DataTable var, then calls mostrar_total,
' funcao_cor and array in that order. Because of that order, array copies the label totals as they
' stand afterwards into the rel table, which Button2_Click hands to rel_contas. The radio buttons
' set the munico, msera, mparcelado and mrecorrente flags and enable the matching inputs, and
' mostravalorparcela divides the value by the installment count. btngra_Click_1 validates the form
' and saves through clscaixa, inserting when novo is True and otherwise updating by txtid, then
' reloads through Contas_Load.
Imports salao.info
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Contas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the result table, the grid columns and the count and total labels before each search,
    ''' so an empty result shows zeros rather than the previous figures. Columns are cleared because
    ''' the Status and Info columns are added by hand further down and would otherwise pile up on
    ''' every click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        var.Clear()
        gridcontas.Columns.Clear()

        lbacima.Text = "0"
        lbvencido.Text = "0"
        lbmenor3.Text = "0"
        lbrecebido.Text = "0"
        total.Text = "0.00"
        lbvol2.Text = "0.00"
        lbvol3.Text = "0.00"
        lbvol4.Text = "0.00"
        lbvol5.Text = "0.00"
        ' The combo filters apply only while chkpes is checked, and a combo left at SELECIONE
        ' means no filter on that field, which gives four query shapes. Dates go in as eight-digit
        ' yyyyMMdd strings. Combo text has each backslash doubled and each single quote doubled
        ' before it is placed in quotes, so A'B becomes A''B.
        If chkpes.Checked = True Then
            If cbopes.Text <> "SELECIONE" And cbcentro.Text = "SELECIONE" Then
                var = clsban.Consulta("select idcontas,nomeconta,fornecedor,pagamento,valor,dtlancamento,operadora,centrodecusto,data,chave,pago,idagenda,os from contaspag where data between '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and pagamento = '" & Replace(Replace(cbopes.Text, "\", "\\"), "'", "''") & "'order by data")
            ElseIf cbopes.Text = "SELECIONE" And cbcentro.Text <> "SELECIONE" Then
                var = clsban.Consulta("select idcontas,nomeconta,fornecedor,pagamento,valor,dtlancamento,operadora,centrodecusto,data,chave,pago,idagenda,os from contaspag where data between '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and centrodecusto = '" & Replace(Replace(cbcentro.Text, "\", "\\"), "'", "''") & "'order by data")
            ElseIf cbopes.Text <> "SELECIONE" And cbcentro.Text <> "SELECIONE" Then
                var = clsban.Consulta("select idcontas,nomeconta,fornecedor,pagamento,valor,dtlancamento,operadora,centrodecusto,data,chave,pago,idagenda,os from contaspag where data between '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and centrodecusto = '" & Replace(Replace(cbcentro.Text, "\", "\\"), "'", "''") & "'  and pagamento = '" & Replace(Replace(cbopes.Text, "\", "\\"), "'", "''") & "' order by data")
            Else

                var = clsban.Consulta("select idcontas,nomeconta,fornecedor,pagamento,valor,dtlancamento,operadora,centrodecusto,data,chave,pago,idagenda,os from contaspag where data between '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "'order by data")
            End If
        Else
            var = clsban.Consulta("select idcontas,nomeconta,fornecedor,pagamento,valor,dtlancamento,operadora,centrodecusto,data,chave,pago,idagenda,os  from contaspag where data between '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "'order by data")
        End If

        ' Adds an imagem byte-array column whose default is the first cell of Form1.tablogo, or an
        ' empty array when that table has no rows. Rows already loaded take this default when the
        ' column is added, so array can copy it into every report row.
        Dim imageColumn As Object = New DataColumn()
        imageColumn.dataType = Type.GetType("System.Byte[]")
        imageColumn.AllowDBNull = True
        imageColumn.ColumnName = "imagem"

        If Form1.tablogo.Rows.Count > 0 Then
            imageColumn.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            imageColumn.DefaultValue = New Byte() {}
        End If
        var.Columns.Add(imageColumn)

        gridcontas.DataSource = var
        colunasimagem(gridcontas)


        ' chk is a form-level column reused on every search; since Columns.Clear ran first, it is
        ' added once per search. When the grid generates one column per field (the thirteen
        ' selected fields at 0 to 12, imagem at 13), chk lands at index 14 and Info at 15, the
        ' positions that funcao_cor and the width settings use.
        chk.HeaderText = "Status"
        chk.DataPropertyName = "pag"
        chk.Name = "Checkbox"
        chk.ReadOnly = False

        Me.gridcontas.Columns.AddRange(chk)

        Me.gridcontas.Columns.Add("info", "Info")
        ' Column 0 holds idcontas; columns 1 to 8 follow the select list from nomeconta to data,
        ' the due date shown as Venc.
        Me.gridcontas.Columns(0).Visible = False

        Me.gridcontas.Columns(1).HeaderText = "Despesa"
        Me.gridcontas.Columns(2).HeaderText = "Fornecedor"
        Me.gridcontas.Columns(3).HeaderText = "Forma de Pagamento"
        Me.gridcontas.Columns(4).HeaderText = "Valor"
        Me.gridcontas.Columns(5).HeaderText = "Dt Lanç"
        Me.gridcontas.Columns(6).HeaderText = "Operadora"
        Me.gridcontas.Columns(7).HeaderText = "Centro de Custo"
        Me.gridcontas.Columns(8).HeaderText = "Venc"


        Me.gridcontas.Columns(1).Width = 80
        Me.gridcontas.Columns(2).Width = 110
        Me.gridcontas.Columns(3).Width = 45
        Me.gridcontas.Columns(4).Width = 35
        Me.gridcontas.Columns(5).Width = 30
        Me.gridcontas.Columns(6).Width = 45
        Me.gridcontas.Columns(7).Width = 60
        Me.gridcontas.Columns(8).Width = 30
        Me.gridcontas.Columns(14).Width = 40
        Me.gridcontas.Columns(15).Width = 80



        ' Hides operadora and columns 9 to 13 (chave, pago, idagenda, os, imagem); they stay in
        ' var, where array still reads pago and imagem.
        Me.gridcontas.Columns(6).Visible = False
        Me.gridcontas.Columns(9).Visible = False
        Me.gridcontas.Columns(10).Visible = False
        Me.gridcontas.Columns(11).Visible = False
        Me.gridcontas.Columns(12).Visible = False
        Me.gridcontas.Columns(13).Visible = False


        ' Order matters: funcao_cor reads the grid built above, and array copies lbvol5 and total
        ' into every report row, so it must run after mostrar_total.
        mostrar_total()
        funcao_cor()
        array()

        ' These panels and Label3/Label4 are visible only when Form1.permifinanceiro is exactly
        ' the string "1"; any other value, including empty, hides them.
        If Form1.permifinanceiro = "1" Then
            Panel9.Visible = True
            Panel10.Visible = True
            Panel11.Visible = True
            Panel12.Visible = True
            Panel13.Visible = True
            Label4.Visible = True
            Label3.Visible = True
            Panel14.Visible = True
        Else
            Panel9.Visible = False
            Panel10.Visible = False
            Panel11.Visible = False
            Panel12.Visible = False
            Panel13.Visible = False
            Label4.Visible = False
            Label3.Visible = False
            Panel14.Visible = False
        End If
    End Sub



    ''' <summary>
    ''' Colours only the Status cell (column 14) of each row. It turns green when the flag there is
    ''' True, and red when the flag is False and the due date in column 8 is before today; unpaid
    ''' rows due today or later keep the default colour. For example, an unpaid row due yesterday
    ''' compares negative against Date.Today and turns red. The column 8 text is converted to a date
    ''' implicitly, so a value that does not parse throws.
    ''' </summary>
    Sub funcao_cor()

        Dim a As Integer
        Dim dataatual As Date
        Dim data As Date
        Dim pagou As Boolean
        For a = 0 To gridcontas.Rows.Count - 1
            data = gridcontas.Item(8, a).Value.ToString()
            dataatual = Date.Now.Date

            pagou = gridcontas.Item(14, a).Value

            If pagou = False Then
                Dim hoje As Date = Date.Today
                Dim validadedata As String
                validadedata = (gridcontas.Item(8, a).Value.ToString())
                Select Case DateTime.Compare(validadedata, hoje)
                    Case Is < 0
                        gridcontas.Item(14, a).Style.BackColor = Color.Red
                    Case 0

                End Select
            Else
                gridcontas.Item(14, a).Style.BackColor = Color.Green

            End If

        Next
        ' Invalidate repaints the grid so the new cell colours show at once.
        gridcontas.Invalidate()
    End Sub

    ''' <summary>
    ''' Upper-cases lowercase letters as they are typed: the capital is inserted in place of the
    ''' selection and the key is marked handled, so the lowercase character is not also inserted.
    ''' Other keys pass through unchanged.
    ''' </summary>
    Private Sub txtconta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtconta.KeyPress
        If Char.IsLower(e.KeyChar) = True Then
            Me.txtconta.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The combos' enabled state follows the checkbox, and Button1_Click ignores the combos
    ''' entirely when it is unchecked, whatever they show.
    ''' </summary>
    Private Sub chkpes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkpes.CheckedChanged
        If Me.chkpes.Checked = True Then
            Me.cbopes.Enabled = True
            Me.cbcentro.Enabled = True
        Else
            Me.cbopes.Enabled = False
            Me.cbcentro.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds rel from var, one row per record, for the report, so the positions in row must
    ''' match the column order of rel. One twelve-element array is reused for every row because
    ''' Rows.Add copies its values into a new DataRow. Each DBNull field is replaced by a fixed
    ''' placeholder, so the report receives no DBNull from these fields.
    ''' </summary>
    Sub array()
        rel.Clear()
        Dim row As Object()
        ReDim row(11)
        Dim i As Integer
        For i = 0 To var.Rows.Count - 1

            If Not IsDBNull(var.Rows(i).Item("idcontas")) Then
                row(0) = var.Rows(i).Item("idcontas")
            Else
                row(0) = "'"

            End If

            If Not IsDBNull(var.Rows(i).Item("nomeconta")) Then
                row(1) = var.Rows(i).Item("nomeconta").ToString
            Else
                row(1) = "00:00"
            End If

            If Not IsDBNull(var.Rows(i).Item("pagamento")) Then
                row(2) = var.Rows(i).Item("pagamento")
            Else
                row(2) = ""

            End If

            If Not IsDBNull(var.Rows(i).Item("valor")) Then
                row(3) = var.Rows(i).Item("valor")
            Else
                row(3) = 0
            End If


            If Not IsDBNull(var.Rows(i).Item("dtlancamento")) Then
                row(4) = var.Rows(i).Item("dtlancamento")
            Else
                row(4) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("operadora")) Then
                row(5) = var.Rows(i).Item("operadora")
            Else
                row(5) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("centrodecusto")) Then
                row(6) = var.Rows(i).Item("centrodecusto")
            Else
                row(6) = 0
            End If

            If Not IsDBNull(var.Rows(i).Item("data")) Then
                row(7) = var.Rows(i).Item("data")
            Else
                row(7) = 0
            End If

            If Not IsDBNull(var.Rows(i).Item("pago")) Then
                row(8) = var.Rows(i).Item("pago")
            Else
                row(8) = 0
            End If

            If Not IsDBNull(var.Rows(i).Item("imagem")) Then
                row(9) = var.Rows(i).Item("imagem")
            Else
                row(9) = New Object() {}
            End If


            ' The same label text, the totals last shown on screen, is stored in every row so the
            ' report reads the totals alongside each record.
            row(10) = lbvol5.Text
            row(11) = total.Text
            rel.Rows.Add(row)
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The empty-grid check stops printing before any search has filled the grid.
        If Me.gridcontas.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        frmimp.Show()
        ' The local rel shadows the form's rel table, which is why the data source is written as
        ' Me.rel.
        Dim rel As New rel_contas
        rel.SetDataSource(Me.rel)
        frmimp.CrystalReportViewer1.ReportSource = rel

    End Sub


    ''' <summary>
    ''' Each mode handler sets one of the four mode flags to True and the rest to False. This one
    ''' enables txtvezes and the frequency choice and clears and disables the installment fields.
    ''' </summary>
    Private Sub rbsera_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbsera.CheckedChanged
        If rbsera.Checked = True Then
            munico = False
            msera = True
            mparcelado = False
            mrecorrente = False

            txtvezes.Enabled = True
            txtvezesparcelado.Text = ""
            txtvezesparcelado.Enabled = False
            txtvalorparcela.Text = ""
            txtvalorparcela.Enabled = False
            cbfrequencia.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' In installment mode the per-installment value is derived, so txtvalorparcela is made
    ''' read-only and recalculated at once from the current value and count.
    ''' </summary>
    Private Sub rbparcelado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbparcelado.CheckedChanged
        If rbparcelado.Checked = True Then
            munico = False
            msera = False
            mparcelado = True
            mrecorrente = False
            txtvezes.Text = ""
            txtvezes.Enabled = False
            cbfrequencia.Enabled = True
            txtvezesparcelado.Text = ""
            txtvezesparcelado.Enabled = True
            txtvalorparcela.ReadOnly = True
            mostravalorparcela()
        End If
    End Sub

    ''' <summary>
    ''' Returns the rounded installment value only when both inputs are valid numbers; every other
    ''' branch returns Nothing after clearing or refocusing a field. An empty or "0" value sets the
    ''' installment to "0,00" before the count is even checked.
    ''' </summary>
    Private Function mostravalorparcela()
        If txtvalor.Text = "" Or txtvalor.Text = "0" Then
            txtvalorparcela.Text = "0,00"
        ElseIf txtvezesparcelado.Text = "" Or txtvezesparcelado.Text = "0" Then
            txtvezesparcelado.Focus()
        ElseIf Not IsNumeric(Trim(Me.txtvalor.Text)) Then
            MessageBox.Show("Você deve insere apenas números no VALOR DA DESPESA")
            Me.txtvalor.Text = ""
            Me.txtvalor.Focus()
        ElseIf Not IsNumeric(Trim(Me.txtvezesparcelado.Text)) Then
            MessageBox.Show("Você deve insere apenas números na QUANTIDADE DE PARCELAS")
            Me.txtvezesparcelado.Text = ""
            Me.txtvezesparcelado.Focus()
        ElseIf CDbl(Trim(Me.txtvezesparcelado.Text)) = 0 Then
            txtvezesparcelado.Focus()
        Else
            Dim total As Double
            ' The count is rejected above when it is empty or zero, so this division never divides
            ' by zero.
            total = Trim(Me.txtvalor.Text) / Trim(Me.txtvezesparcelado.Text)
            txtvalorparcela.Text = total.ToString
            ' The quotient is turned into text and back so that Math.Round keeps two decimals: 100
            ' over 3 gives 33.333..., stored as 33.33 with the current culture's decimal
            ' separator.
            txtvalorparcela.Text = Math.Round(CDbl(txtvalorparcela.Text), 2)
            Return txtvalorparcela.Text
        End If
    End Function

    ''' <summary>
    ''' Unlike the other mode handlers, this one has no Checked test, so it runs on every
    ''' CheckedChanged of rbrecorrente. It also sets formarecorrente to True and clears the count
    ''' and installment fields.
    ''' </summary>
    Private Sub rbrecorrente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbrecorrente.CheckedChanged

        munico = False
        msera = False
        mparcelado = False
        mrecorrente = True

        txtvezes.Text = ""
        txtvezes.Enabled = False
        txtvezesparcelado.Text = ""
        txtvezesparcelado.Enabled = False
        txtvalorparcela.Text = ""
        formarecorrente = True
        cbfrequencia.Enabled = True
    End Sub

    Private Sub txtvezesparcelado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvezesparcelado.TextChanged
        ' Empty or "0" counts are skipped because mostravalorparcela would only move focus back to
        ' this box while the user is typing.
        If txtvezesparcelado.Text = "" Or txtvezesparcelado.Text = "0" Then
        Else
            mostravalorparcela()

        End If
    End Sub
    ''' <summary>
    ''' Normalises a numeric value to two decimals, for example 12,5 becomes 12,50 under a
    ''' comma-decimal culture, then recalculates the installment. Non-numeric text is cleared
    ''' without a message.
    ''' </summary>
    Private Sub txtvalor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvalor.LostFocus
        If Me.txtvalor.Text = "" Then
            Exit Sub
        End If
        If IsNumeric(Me.txtvalor.Text) Then
            txtvalor.Text = Format(CDbl(txtvalor.Text), "0.00")
            mostravalorparcela()
        Else
            Me.txtvalor.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' The card picker appears only for CARTÃO and is reset to SELECIONE, which the save routine
    ''' treats as no card chosen. The four other listed methods hide it, and any other text leaves
    ''' its visibility unchanged.
    ''' </summary>
    Private Sub cbopag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbopag.SelectedIndexChanged
        If Me.cbopag.Text = "CARTÃO" Then
            piccartao.Visible = True
            cbocartao.Visible = True
            cbocartao.Text = "SELECIONE"
        End If
        If Me.cbopag.Text = "DINHEIRO" Then
            piccartao.Visible = False
            cbocartao.Visible = False
        End If
        If Me.cbopag.Text = "BOLETO" Then
            piccartao.Visible = False
            cbocartao.Visible = False
        End If
        If Me.cbopag.Text = "CHEQUE" Then
            piccartao.Visible = False
            cbocartao.Visible = False
        End If
        If Me.cbopag.Text = "DÉBITO AUTOMÁTICO" Then
            piccartao.Visible = False
            cbocartao.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Single-payment mode has no installment value, so it is cleared along with switching the
    ''' flags.
    ''' </summary>
    Private Sub rbunico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbunico.CheckedChanged
        If rbunico.Checked = True Then
            txtvalorparcela.Text = ""
            munico = True
            msera = False
            mparcelado = False
            mrecorrente = False
        End If
    End Sub


    ''' <summary>
    ''' Empties the result table, rebinds the grid to it and disables the frequency choice.
    ''' </summary>
    Private Sub btnlimpa_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        var.Clear()
        gridcontas.DataSource = var
        Me.total.Text = Format(Me.total.Text, "R$ 0,00")

        cbfrequencia.Enabled = False
    End Sub


    ''' <summary>
    ''' The new and edit branches run the same checks in the same order: an account name, a value
    ''' other than "0,00", a payment method, and a card when the method is CARTÃO. The first check
    ''' that fails shows a message and focuses its field without saving.
    ''' </summary>
    Private Sub btngra_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        util.Mudanca(Me)
        Try
            If novo = True Then
                If Me.txtconta.Text = "" Then
                    MessageBox.Show("Prencha o Nome da Conta branco!", "Aviso")
                    Me.txtconta.Focus()
                Else
                    If Me.txtvalor.Text = "0,00" Then
                        MessageBox.Show("Você deve escolher um Valor para a Conta ")
                        Me.txtvalor.Focus()
                    Else

                        If Me.cbopag.Text = "SELECIONE" Then
                            MessageBox.Show("Você deve selecionar a Forma de Pagamento")
                            Me.cbopag.Focus()
                        Else
                            If Me.cbopag.Text = "CARTÃO" And Me.cbocartao.Text = "SELECIONE" Then
                                MessageBox.Show("Você deve selecionar o Cartão escolhido")
                                Me.cbocartao.Focus()
                            Else

                                clscaixa.M_nomeconta = Me.txtconta.Text
                                clscaixa.M_pagamento = Me.cbopag.Text
                                ' The decimal comma is swapped for a dot before storing, so 150,00
                                ' is passed on as 150.00.
                                clscaixa.M_valor = Replace(Me.txtvalor.Text, ",", ".")


                                ' A card picker left at SELECIONE is stored as an empty string.
                                If Me.cbocartao.Text = "SELECIONE" Then
                                    Me.cbocartao.Text = ""
                                End If

                                ' CDate throws on an unparseable date; the Catch below shows that
                                ' message, and Incluir is not reached.
                                clscaixa.M_data = CDate(Me.data.Text)
                                clscaixa.M_cartao = Me.cbocartao.Text
                                clscaixa.Incluir()
                                ' The insert path clears var before reloading; the edit path below
                                ' reloads without that step.
                                var.Clear()
                                Contas_Load(sender, e)
                            End If
                        End If

                    End If

                End If

            Else
                If Me.txtconta.Text = "" Then
                    MessageBox.Show("Prencha o Nome da Conta branco!", "Aviso")
                    Me.txtconta.Focus()
                Else
                    If Me.txtvalor.Text = "0,00" Then
                        MessageBox.Show("Você deve escolher um Valor para a Conta ")
                        Me.txtvalor.Focus()
                    Else

                        If Me.cbopag.Text = "SELECIONE" Then
                            MessageBox.Show("Você deve selecionar a Forma de Pagamento")
                            Me.cbopag.Focus()
                        Else
                            If Me.cbopag.Text = "CARTÃO" And Me.cbocartao.Text = "SELECIONE" Then
                                MessageBox.Show("Você deve selecionar o Cartão escolhido")
                                Me.cbocartao.Focus()
                            Else
                                clscaixa.M_nomeconta = Me.txtconta.Text
                                clscaixa.M_pagamento = Me.cbopag.Text
                                clscaixa.M_valor = Replace(Me.txtvalor.Text, ",", ".")
                                clscaixa.M_data = CDate(Me.data.Text)
                                If Me.cbocartao.Text = "SELECIONE" Then
                                    Me.cbocartao.Text = ""
                                End If
                                clscaixa.M_cartao = Me.cbocartao.Text
                                ' The update targets the record whose id is in txtid.
                                clscaixa.M_id = Me.txtid.Text

                                clscaixa.alterar()
                                Contas_Load(sender, e)
                            End If
                        End If

                    End If

                End If
            End If
        Catch ex As Exception
            ' Any exception from parsing or from the clscaixa calls is shown with its own message
            ' under a retry caption.
            MessageBox.Show(ex.Message, "Tente Novamente", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
