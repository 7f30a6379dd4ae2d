Imports System.Windows.Forms.Application
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail
Partial Public Class Contas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on first show and again after every save, delete and cancel. It fills the filter
    ''' combos, the recurring-expense grid fdfd and the bills grid for the current month, then
    ''' applies the finance permission.
    ''' </summary>
    Private Sub Contas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim data1, data2 As Object
        data2 = DateTime.DaysInMonth(Now.Year, Now.Month) & "/" & Now.Month & "/" & Now.Year
        data1 = "01/" & Now.Month & "/" & Now.Year

        Dim mes_tot As Object
        mes_tot = Now.Month
        ' A month below 10 gets a leading zero so both bounds read dd/MM/yyyy; month 3 gives "03",
        ' so the first day becomes "01/03/" followed by the year.
        If mes_tot < 10 Then mes_tot = "0" & mes_tot

        Dim primeirodia As String
        primeirodia = "01/" & mes_tot & "/" & Now.Year

        Dim ultimodia As String
        ' DaysInMonth gives the last day of the current month, for example 30 for month 4 and 28
        ' or 29 for month 2 depending on the year.
        ultimodia = DateTime.DaysInMonth(Now.Year, Now.Month) & "/" & mes_tot & "/" & Now.Year

        ' The text is converted to a date when assigned to the pickers, so day/month order follows
        ' the current culture.
        dataini.Value = (primeirodia)
        Datafim.Value = (ultimodia)


        Dim i As Integer
        ' Both combos get the same cost centres with "SELECIONE" at index 0, which Button1_Click
        ' reads as no centre filter.
        unica = Form1.centrodecustos
        cbcentrodecusto.Items.Clear()
        cbcentro.Items.Clear()
        If unica.Rows.Count <> 0 Then
            cbcentrodecusto.Items.Add("SELECIONE")
            cbcentro.Items.Add("SELECIONE")
            For i = 0 To unica.Rows.Count - 1
                Dim row As DataRow = unica.Rows(i)
                cbcentrodecusto.Items.Add(row("nomecentro"))
                cbcentro.Items.Add(row("nomecentro"))
            Next
            cbcentrodecusto.SelectedIndex = 0
            cbcentro.SelectedIndex = 0
        Else
            ' With no centre rows the combos were just cleared, so Items(0) throws and the empty
            ' Catch leaves their text as it is.
            Try
                cbcentrodecusto.Text = cbcentrodecusto.Items(0).ToString
                cbcentro.Text = cbcentro.Items(0).ToString
            Catch
            End Try
        End If

        ' carrega_combo2 reuses the shared var table for suppliers, so it must run before var is
        ' refilled with bills below.
        carrega_combo2()

        ' Clearing first stops the Alterar checkbox column from being added again on each reload.
        fdfd.Columns.Clear()

        Dim chk As New DataGridViewCheckBoxColumn
        ' The name Alterar is what fdfd_CellFormatting looks for to tick the box from the row's
        ' ativo value.
        chk.Name = "Alterar" 'acrescenta coluna na grid
        idcontas = 0
        cbopag.Text = "SELECIONE"
        ' If this changes the check, rbunico_CheckedChanged sets munico True and the other mode
        ' flags False.
        rbunico.Checked = True
        txtconta.Text = ""

        ' Instalment and frequency fields start disabled; each radio handler enables the ones its
        ' mode needs.
        txtvezes.Enabled = False
        txtvezesparcelado.Text = ""
        txtvezesparcelado.Enabled = False
        txtvalorparcela.Enabled = False
        cbfrequencia.Enabled = False
        piccartao.Visible = False
        cbocartao.Visible = False


        ' On the first load varnova may not hold a table yet, so Clear can throw and the empty
        ' Catch skips it.
        Try
            varnova.Clear()
        Catch
        End Try

        ' The select order fixes fdfd's indices: 0 is the hidden id, 1 to 5 are shown, and the
        ' checkbox appended after lands at 6.
        varnova = clsban.Consulta("select idrecorrente,nome,data , valor,ativo,dias from recorrente ")

        If varnova.Rows.Count <> 0 Then
            fdfd.DataSource = varnova
            fdfd.Columns.AddRange(New DataGridViewColumn() {chk})
            fdfd.Columns(0).Visible = False
            fdfd.Columns(1).HeaderText = "Despesa"
            fdfd.Columns(2).HeaderText = "Data Inicial"
            fdfd.Columns(3).HeaderText = "Valor"
            fdfd.Columns(4).HeaderText = "Ativo"
            fdfd.Columns(5).HeaderText = "Frequência"

        End If


        Dim dat As Date
        dat = DateTime.Now

        var.Clear()


        ' Loads the current month's bills with no payment or centre filter, dates sent as yyyyMMdd
        ' so the comparison does not depend on culture.
        var = clsban.Consulta("select idcontas,nomeconta,fornecedor,pagamento,valor,dtlancamento,operadora,centrodecusto,data,chave,pago,idagenda,os from contaspag where data between '" & Format(dataini.Value, "yyyyMMdd") & "' and '" & Format(Datafim.Value, "yyyyMMdd") & "' order by data")

        ''''''''''''''''''''''''''''''''''''
        '' CODIGO USADO PARA INSERIR IMAGEM
        ''''''''''''''''''''''''''''''''''''
        Dim coluna As Object
        ' A column added with a DefaultValue fills that value into the rows already in the table,
        ' so every bill carries the logo bytes for the report.
        coluna = New DataColumn
        coluna.dataType = System.Type.GetType("System.Byte[]")
        coluna.AllowDBNull = True
        coluna.ColumnName = "imagem"

        ' The logo is the first cell of the first row of Form1.tablogo.
        If Form1.tablogo.Rows.Count > 0 Then
            coluna.DefaultValue = Form1.tablogo.Rows(0).Item(0)
        Else
            coluna.DefaultValue = New Byte() {}
        End If
        var.Columns.Add(coluna)
        ''''''''''''''''''''''''''''''''''''''
        If var.Rows.Count = 0 Then

            txtvalor.Text = Format(txtvalor.Text, "0,00")
        Else

            ' Columns are cleared before binding so the Status and Info columns from a previous
            ' load are not duplicated.
            gridcontas.Columns.Clear()
            gridcontas.DataSource = var
            colunasimagem(gridcontas)

            Dim chk2 As New DataGridViewCheckBoxColumn

            chk2.HeaderText = "Status"

            chk2.DataPropertyName = "pag"

            chk2.Name = "Checkbox"
            chk2.ReadOnly = False

            gridcontas.Columns.AddRange(New DataGridViewColumn() {chk2})
            ' Info is unbound and sits at index 15, after the 14 data columns and Status at 14.
            gridcontas.Columns.Add("info", "Info")


            ' Index 0 is idcontas; 9 to 13 hold chave, pago, idagenda, os and imagem and are
            ' hidden below.
            gridcontas.Columns(0).Visible = False
            gridcontas.Columns(1).HeaderText = "Despesa"
            gridcontas.Columns(2).HeaderText = "Fornecedor"
            gridcontas.Columns(3).HeaderText = "Forma de Pagamento"
            gridcontas.Columns(4).HeaderText = "Valor"
            gridcontas.Columns(5).HeaderText = "Dt Lanç"
            gridcontas.Columns(6).HeaderText = "Operadora"
            gridcontas.Columns(7).HeaderText = "Centro de Custo"
            gridcontas.Columns(8).HeaderText = "Venc"

            gridcontas.Columns(1).Width = 80
            gridcontas.Columns(2).Width = 90
            gridcontas.Columns(3).Width = 45
            gridcontas.Columns(4).Width = 35
            gridcontas.Columns(5).Width = 30
            gridcontas.Columns(6).Width = 45
            gridcontas.Columns(7).Width = 60
            gridcontas.Columns(8).Width = 30
            gridcontas.Columns(14).Width = 40
            gridcontas.Columns(15).Width = 80
            gridcontas.Columns(6).Visible = False
            gridcontas.Columns(9).Visible = False
            gridcontas.Columns(10).Visible = False
            gridcontas.Columns(11).Visible = False
            gridcontas.Columns(12).Visible = False
            gridcontas.Columns(13).Visible = False


            ' mostrar_total runs first because array copies the lbvol5 and total texts into each
            ' report row.
            mostrar_total()
            funcao_cor()
            array()


            If Form1.permifinanceiro = "1" Then
                Panel10.Visible = True
                Panel11.Visible = True
                Panel12.Visible = True
                Panel13.Visible = True
                Label4.Visible = True
                Label3.Visible = True
                Panel14.Visible = True
            Else
                Panel10.Visible = False
                Panel11.Visible = False
                Panel12.Visible = False
                Panel13.Visible = False
                Label4.Visible = False
                Label3.Visible = False
                Panel14.Visible = False
            End If
        End If


        ' This block runs whether or not the month had bills, so Panel9 and the totals panels
        ' follow the permission even for an empty month; only the string "1" shows them.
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
    ''' Brings the form forward; a minimized form comes back maximized, while a normal or maximized
    ''' one keeps its state.
    ''' </summary>
    Public Sub Abrir()

        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Activate()
        End If

        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Normal
            Me.BringToFront()
            Activate()
        End If


        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Activate()
        End If

    End Sub

    Sub carrega_combo2()

        ' Items cannot be edited while a DataSource is bound, so the binding is dropped before the
        ' list is rebuilt by hand.
        cbfornecedor.DataSource = Nothing
        cbfornecedor.Items.Clear()
        cbfornecedor.Items.Remove(cbfornecedor.DisplayMember)

        var.Clear()

        Dim sql As String
        sql = "select nomefantasia from fornecedores order by nomefantasia"
        ' This overwrites the shared var with supplier names, so any caller that shows bills must
        ' reload them afterwards.
        var = banco.Consulta(sql)

        Dim i As Integer

        If var.Rows.Count <> 0 Or var.Rows.Count <> 0 Then
            cbfornecedor.Items.Add("SELECIONE")
            For i = 0 To var.Rows.Count - 1
                Dim row As DataRow = var.Rows(i)
                cbfornecedor.Items.Add(row("nomefantasia"))
            Next
            cbfornecedor.Enabled = True
            cbfornecedor.SelectedIndex = 0
        Else
            ' An empty list makes Items(0) throw, and the empty Catch leaves the combo as it is.
            Try
                cbfornecedor.Text = cbfornecedor.Items(0).ToString
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Changes only the displayed text of fdfd cells, chosen by column name; the bound data is left
    ''' unchanged.
    ''' </summary>
    Private Sub fdfd_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles fdfd.CellFormatting
        If fdfd.Columns.Item(e.ColumnIndex).Name = "ativo" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        Dim ehnulo As Boolean = IsDBNull(e.Value)
                        If ehnulo = True Then
                            Exit Sub
                        Else

                            ' Anything that does not compare equal to "True" shows Despesa
                            ' Inativa; sessao keeps the value of whichever row was formatted last.
                            If e.Value = "True" Then

                                sessao = True
                                e.Value = "Despesa Ativa"
                                e.FormattingApplied = True
                            Else
                                sessao = False
                                e.Value = "Despesa Inativa"
                                e.FormattingApplied = False
                            End If
                        End If


                    Catch fex As FormatException
                        MsgBox("Valor invalido.", , e.Value.ToString)
                    End Try
                End If
            End If
        End If


        If fdfd.Columns.Item(e.ColumnIndex).Name = "data" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        Dim ehnulo As Boolean = IsDBNull(e.Value)
                        If ehnulo = True Then
                            Exit Sub
                        Else
                            e.Value = e.Value
                            ' The date is left as is, and FormattingApplied False lets the grid
                            ' apply its own formatting.
                            e.FormattingApplied = False
                        End If
                    Catch fex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If

        If fdfd.Columns.Item(e.ColumnIndex).Name = "dias" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        Dim ehnulo As Boolean = IsDBNull(e.Value)
                        If ehnulo = True Then
                            Exit Sub
                        Else

                            Dim dia As Integer = e.Value
                            Dim diadadata As String

                            ' The day count maps to a label, for example 30 to Mensal; any other
                            ' count, such as 45, matches no case, so diadadata stays Nothing and
                            ' the cell shows blank.
                            Select Case dia
                                Case 7
                                    diadadata = "Semanal"
                                Case 30
                                    diadadata = "Mensal"
                                Case 15
                                    diadadata = "Quinzenal"
                                Case 60
                                    diadadata = "Bimestral"
                                Case 90
                                    diadadata = "Trimestral"
                                Case 180
                                    diadadata = "Semestral"
                                Case 365
                                    diadadata = "Anual"
                            End Select

                            e.Value = diadadata
                            e.FormattingApplied = True
                        End If
                    Catch fex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If

        If fdfd.Columns.Item(e.ColumnIndex).Name = "Alterar" Then
            Try
                ' The checkbox is recomputed on each paint and is ticked exactly when the row's
                ' ativo cell reads "True".
                If Convert.ToString(fdfd.Rows(e.RowIndex).Cells("ativo").Value) = "True" Then
                    e.Value = True
                    e.FormattingApplied = True
                Else
                    e.Value = False
                    e.FormattingApplied = False
                End If

            Catch fex As FormatException
                MsgBox("Valor invalido.", e.Value.ToString)
            End Try
        End If
    End Sub

    Sub carrega_pesquisa()

        ' Loads every column of the bill whose idcontas equals status, escaped the same way as the
        ' search filters.
        var = clsban.Consulta("select * from contaspag where idcontas= '" & Replace(Replace(status, "\", "\\"), "'", "''") & "' order by data ")

    End Sub

    Private Sub btnalt_Click(sender As Object, e As EventArgs)
        ' With novo False the next save in btngra_Click_1 updates the row in txtid instead of
        ' inserting.
        novo = False

    End Sub

    Private Sub btnexc_Click(sender As Object, e As EventArgs)
        If txtid.Text = "" Then
            MessageBox.Show("Não há registro para remover", "Aviso")
        Else
            ' Deletes only after a Yes, then clears the form and reloads the month so the grid
            ' drops the removed bill.
            If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                clscaixa.excluir(txtid.Text)
                util.Limpar_tela(Me)
                util.Limpar_tela(Me)
                util.Limpar_tela(Me)
                util.Limpar_tela(Me)
                Contas_Load(sender, e)

            End If
        End If
    End Sub

    Private Sub btncan_Click(sender As Object, e As EventArgs)
        If var.Rows.Count = 0 Then
            util.Limpar_tela(Me)
        Else
            util.Limpar_tela(Me)
            txtconta.Focus()
            Contas_Load(sender, e)
            ' The reload set cbopag to "SELECIONE", which matches none of the handler's tests, so
            ' the card controls keep their visibility.
            cbopag_SelectedIndexChanged(sender, e)
            cbopes.Text = "SELECIONE"
        End If
    End Sub

End Class
