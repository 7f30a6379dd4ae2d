' Fills the filter combo boxes of the loyalty-movement form from cached tables and MySQL queries,
' switches filter controls on and off, and formats the movement grid. Report data flows from the
' shared field var through array, which copies each row into rel and replaces DBNull with
' defaults, to relatorioagenda_Click and Button4_Click, which bind rel to the Crystal report
' chosen by tiporel. carrega_combo, carrega_combo3 and carrega_combo4 each reassign var. array
' reads whatever var holds, so it must run after the query whose rows are to be reported and
' before any of those loaders runs again.
Imports MySql.Data.MySqlClient

Partial Public Class movimentofidelidade
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the professional table from Form1.profissionalsuper into var and adds each "nome" to
    ''' both cbopro and combopro. Only cbopro gets the leading "Selecione", so the same name sits
    ''' one index higher in cbopro than in combopro. cbopro is enabled only when rows exist. With no
    ''' rows, only the placeholder text is set, and the empty Catch swallows any failure there.
    ''' </summary>
    Public Sub carrega_combo()
        var = Form1.profissionalsuper
        cbopro.Items.Add("Selecione")
        If var.Rows.Count <> 0 Then
            Dim dr As DataRow
            For i = 0 To var.Rows.Count - 1
                dr = var.Rows(i)
                cbopro.Items.Add(dr("nome"))
                combopro.Items.Add(dr("nome"))

            Next
            cbopro.Enabled = True
        Else
            Try
                cbopro.Text = cbopro.Items(0).ToString
                combopro.Text = cbopro.Items(0).ToString
            Catch ex As Exception
            End Try

        End If
    End Sub
    Public Sub carrega_combo2()

        ' Select filters the cached service table in memory. codigo and ativo are compared as the
        ' strings '02' and 'True', so only rows holding exactly those values reach cboprod and
        ' comboservico.
        Dim drc As DataRow() = Form1.servicosuper.Select("codigo ='02' and ativo= 'True' ")
        If drc.Length <> 0 Then
            Dim dr As DataRow
            For i = 0 To drc.Length - 1
                dr = drc(i)
                cboprod.Items.Add(dr("nome"))
                comboservico.Items.Add(dr("nome"))

            Next
            cbopro.Enabled = True

            ' Both default texts are read from cbopro's first item, not from cboprod. If cbopro
            ' has no items, Items(0) throws and the empty Catch leaves both texts unchanged.
            Try
                cbopro.Text = cbopro.Items(0).ToString
                comboservico.Text = cbopro.Items(0).ToString
            Catch ex As Exception
            End Try
        Else


        End If

    End Sub
    Sub carrega_combo3()
        Dim sql As String = "select distinct nomedoproduto from entradaprodutosestoque order by nomedoproduto"
        var = banco.Consulta(sql)
        comboprodutos.Items.Add("Todos")
        If var.Rows.Count <> 0 Then

            Dim dr As DataRow
            For i = 0 To var.Rows.Count - 1
                dr = var.Rows(i)

                comboprodutos.Items.Add(dr("nomedoproduto"))

            Next
            cbopro.Enabled = True

            Try

                comboprodutos.Text = comboprodutos.Items(0).ToString
            Catch ex As Exception
            End Try
        Else


        End If
    End Sub
    Sub carrega_combo4()
        ' Only product names whose aditivos column equals 'true' are loaded into ComboBox1.
        ' Nothing is added when the query returns no rows.
        Dim sql As String = "select distinct nome from produtos where aditivos='true' order by aditivos"
        var = banco.Consulta(sql)
        If var.Rows.Count <> 0 Then

            Dim dr As DataRow
            For i = 0 To var.Rows.Count - 1
                dr = var.Rows(i)

                ComboBox1.Items.Add(dr("nome"))

            Next
            cbopro.Enabled = True

            Try

                ComboBox1.Text = comboprodutos.Items(0).ToString
            Catch ex As Exception
            End Try
        Else


        End If
    End Sub
    ''' <summary>
    ''' Hides columns and sets widths by position, so it depends on the column order of the table
    ''' bound to grademovimento. It must run after binding, because Columns(n) throws when the grid
    ''' has fewer columns. Column 9 is hidden but still gets a header text.
    ''' </summary>
    Private Sub esconder()
        grademovimento.Columns(0).Visible = False
        grademovimento.Columns(4).Visible = False
        grademovimento.Columns(7).Visible = False
        grademovimento.Columns(8).Visible = False
        grademovimento.Columns(9).Visible = False
        grademovimento.Columns(10).Visible = False
        grademovimento.Columns(11).Visible = False
        ' Column 19 is the logo (imagem); Mono makes no grid column for a Byte() column.
        If grademovimento.Columns.Count > 19 Then grademovimento.Columns(19).Visible = False
        grademovimento.Columns(1).Width = 75
        grademovimento.Columns(2).Width = 65
        grademovimento.Columns(3).Width = 115
        grademovimento.Columns(5).Width = 100
        grademovimento.Columns(6).Width = 130
        grademovimento.Columns(12).Width = 125
        grademovimento.Columns(6).HeaderText = "Serviços/Produtos"
        grademovimento.Columns(9).HeaderText = "Sub Total"

    End Sub
    ''' <summary>
    ''' Clearing objds first makes the new result land at Tables(0). objdt is then rebound to it and
    ''' returned. The data adapter opens and closes the connection itself during Fill.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable
        Dim conn As New MySqlConnection(conexao)
        Dim da As New MySqlDataAdapter(sqlX, conn)
        objds.Tables.Clear()
        da.Fill(objds)
        objdt = objds.Tables(0)
        Return objdt
    End Function
    ''' <summary>
    ''' Runs once focus has left the box. IsDate returns False for an empty string as well, so a
    ''' blank field also raises the message, gets cleared and has focus sent back.
    ''' </summary>
    Private Sub datainicial_Validated(sender As Object, e As EventArgs) Handles datainicial.Validated
        If IsDate(datainicial.Text) = False Then
            MsgBox(" Data Invalida !! ", MsgBoxStyle.Critical, " Erro na Data ")
            datainicial.Text = ""
            datainicial.Focus()

        Else
        End If
    End Sub

    ''' <summary>
    ''' Closes an open item window so that Show brings up a fresh one. cancela is set before Show.
    ''' The session value in column 8 is then passed to levantaitens2. Column 4 is converted to
    ''' Integer, so a non-numeric hour throws, and the Catch shows the full exception text.
    ''' </summary>
    Private Sub grademovimento_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grademovimento.CellDoubleClick
        If itensagendados.IsHandleCreated = True Then
            itensagendados.Close()
        End If

        Dim tabelaitens As New DataTable
        Try

            Dim hora As Integer = grademovimento.CurrentRow.Cells(4).Value
            Dim sessao As Object = grademovimento.CurrentRow.Cells(8).Value 'sessao
            vari = grademovimento.CurrentRow.Cells(8).Value 'sessao
            itensagendados.cancela = 1
            itensagendados.Show()

            itensagendados.levantaitens2(vari)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged runs both when the box is checked and when it is cleared, so the hide steps
    ''' after the If run in both cases. Choosing Cliente blanks txtcli and always shows the
    ''' vis1/vis2 controls.
    ''' </summary>
    Private Sub Cliente_CheckedChanged(sender As Object, e As EventArgs) Handles Cliente.CheckedChanged
        If Cliente.Checked = True Then
            piccliente.Visible = True
            txtcli.Visible = True
            txtcli.Text = ""
        Else
            piccliente.Visible = False
            txtcli.Visible = False
        End If
        vis1.Visible = True
        vis11.Visible = True
        vis2.Visible = True
        vis22.Visible = True
        picaditivo.Visible = False
        piccidade.Visible = False
        combocidade.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False
    End Sub

    ''' <summary>
    ''' Unlike the Cliente handler, this one always hides the vis1/vis2 controls and ComboBox1, and
    ''' it clears txtcli whichever way the box changed.
    ''' </summary>
    Private Sub profissional_CheckedChanged(sender As Object, e As EventArgs) Handles profissional.CheckedChanged
        If profissional.Checked = True Then
            cbopro.Visible = True
            picprofissional.Visible = True
        Else
            cbopro.Visible = False
            picprofissional.Visible = False
        End If
        txtcli.Text = ""
        ComboBox1.Visible = False
        vis1.Visible = False
        vis11.Visible = False
        vis2.Visible = False
        vis22.Visible = False
        picaditivo.Visible = False
        piccidade.Visible = False
        combocidade.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False

    End Sub

    ''' <summary>
    ''' Leaves the vis1/vis2 controls in whatever state the previous handler set, while it clears
    ''' txtcli and hides the other filters.
    ''' </summary>
    Private Sub servico_CheckedChanged(sender As Object, e As EventArgs) Handles servico.CheckedChanged
        If servico.Checked = True Then
            cboprod.Visible = True
            picservico.Visible = True
        Else
            cboprod.Visible = False
            picservico.Visible = False
        End If
        txtcli.Text = ""
        ComboBox1.Visible = False
        picaditivo.Visible = False
        piccidade.Visible = False
        combocidade.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False
    End Sub

    ''' <summary>
    ''' Gives the same currency format to the columns named Valor, Desconto and Valor_Unitario. For
    ''' example, 12.5 becomes "R$ 12.50", with the decimal separator of the current culture ("R$
    ''' 12,50" under pt-BR). A DBNull value exits early and keeps the grid's default display.
    ''' </summary>
    Private Sub grademovimento_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grademovimento.CellFormatting

        If grademovimento.Columns(e.ColumnIndex).Name = "Valor" Then
            If (Not e Is Nothing) AndAlso (Not e.Value Is Nothing) Then
                Try
                    If IsDBNull(e.Value) Then Exit Sub
                    e.Value = Format(CDec(e.Value), "R$ 0.00")
                    e.FormattingApplied = True
                Catch ex As FormatException
                    MsgBox("Valor invalido.", CInt(e.Value.ToString))
                End Try
            End If
        End If

        If grademovimento.Columns(e.ColumnIndex).Name = "Desconto" Then
            If (Not e Is Nothing) AndAlso (Not e.Value Is Nothing) Then
                Try
                    If IsDBNull(e.Value) Then Exit Sub
                    e.Value = Format(CDec(e.Value), "R$ 0.00")
                    e.FormattingApplied = True
                Catch ex As FormatException
                    MsgBox("Valor invalido.", CInt(e.Value.ToString))
                End Try
            End If
        End If
        If grademovimento.Columns(e.ColumnIndex).Name = "Valor_Unitario" Then
            If (Not e Is Nothing) AndAlso (Not e.Value Is Nothing) Then
                Try
                    If IsDBNull(e.Value) Then Exit Sub
                    e.Value = Format(CDec(e.Value), "R$ 0.00")
                    e.FormattingApplied = True
                Catch ex As FormatException
                    MsgBox("Valor invalido.", CInt(e.Value.ToString))
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds rel from var, one row per row of var. Each row is staged in ar, which holds 19
    ''' values (indexes 0 to 18). Rows.Add maps values by position, so the order of ar must match
    ''' rel's column order. Missing values become "" for text and 0 for numbers, "00:00" for hora,
    ''' and a single apostrophe for data_agenda.
    ''' </summary>
    Sub array()
        rel.Clear()
        Dim ar(18)
        Dim ddd As String

        For i = 0 To var.Rows.Count - 1


            ' ddd holds the sessao value as text. A DBNull sessao cannot be converted to String
            ' and throws here.
            ddd = var.Rows(i)("sessao")

            If IsDBNull(var.Rows(i)("data_agenda")) = False Then
                ar(0) = var.Rows(i)("data_agenda")

            Else
                ar(0) = "'"
            End If

            If IsDBNull(var.Rows(i)("hora")) = False Then
                ar(1) = var.Rows(i)("hora").ToString

            Else
                ar(1) = "00:00"
            End If

            If IsDBNull(var.Rows(i)("cliente")) = False Then
                ar(2) = var.Rows(i)("cliente")
            Else
                ar(2) = ""
            End If
            If IsDBNull(var.Rows(i)("idfuncionario")) = False Then
                ar(3) = var.Rows(i)("idfuncionario")
            Else
                ar(3) = 0
            End If
            If IsDBNull(var.Rows(i)("profissional")) = False Then
                ar(4) = var.Rows(i)("profissional")
            Else
                ar(4) = ""
            End If

            If IsDBNull(var.Rows(i)("servico")) = False Then
                ar(5) = var.Rows(i)("servico")
            Else
                ar(5) = ""
            End If

            If IsDBNull(var.Rows(i)("Valor")) = False Then
                ar(6) = var.Rows(i)("Valor")
            Else
                ar(6) = 0
            End If

            If IsDBNull(var.Rows(i)("relacao_caixa")) = False Then
                ar(7) = var.Rows(i)("relacao_caixa")
            Else
                ar(7) = 0
            End If

            ' Valor_Unitario is kept only when sessao reads "False". For example, a row with
            ' sessao "True" and a unit value of 50 stores 0.
            If IsDBNull(var.Rows(i)("Valor_Unitario")) = False Then

                If ddd = "False" Then
                    ar(8) = var.Rows(i)("Valor_Unitario")
                Else
                    ar(8) = 0
                End If
            Else
                ar(8) = 0
            End If

            If IsDBNull(var.Rows(i)("desconto")) = False Then
                ar(9) = var.Rows(i)("desconto")

            Else
                ar(9) = 0
            End If

            If IsDBNull(var.Rows(i)("precototal")) = False Then
                ar(10) = var.Rows(i)("precototal")

            Else
                ar(10) = 0
            End If

            ' Indexes 11 to 13 take no value from var. They get 0, "" and 0 so that the later
            ' fields keep their column positions.
            ar(11) = 0
            ar(12) = ""
            ar(13) = 0
            If IsDBNull(var.Rows(i)("OS")) = False Then
                ar(14) = var.Rows(i)("OS")

            Else
                ar(14) = ""
            End If
            If IsDBNull(var.Rows(i)("cidade")) = False Then
                ar(15) = var.Rows(i)("cidade")

            Else
                ar(15) = ""
            End If

            If IsDBNull(var.Rows(i)("Prod")) = False Then
                ar(16) = var.Rows(i)("Prod")

            Else
                ar(16) = ""
            End If

            If IsDBNull(var.Rows(i)("Operadora")) = False Then
                ar(17) = var.Rows(i)("Operadora")

            Else
                ar(17) = ""
            End If
            ' A missing image is stored as an empty string rather than as bytes.
            If IsDBNull(var.Rows(i)("imagem")) = False Then
                ar(18) = var.Rows(i)("imagem")

            Else
                ar(18) = ""
            End If
            rel.Rows.Add(ar)

        Next
    End Sub
    ''' <summary>
    ''' Closing first means the next reference creates a new form instance. relatorio (2 here, 1 for
    ''' Button2) is therefore set before that instance loads and shows.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        frmrel_agendafiinal.Close()
        frmrel_agendafiinal.relatorio = 2
        frmrel_agendafiinal.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frmrel_agendafiinal.Close()
        frmrel_agendafiinal.relatorio = 1
        frmrel_agendafiinal.Show()
    End Sub

    ''' <summary>
    ''' tiporel selects one of five report classes. rel2 only references rel, so the report shows
    ''' whatever array last wrote. frmimp is shown before its viewer gets the source. For tiporel 6
    ''' or any other value, nothing is opened.
    ''' </summary>
    Public Sub relatorioagenda_Click(sender As Object, e As EventArgs) Handles relatorioagenda.Click

        Dim rel2 As New DataTable


        If tiporel = 1 Then
            frmimp.Show()
            Dim cria As New rel_agendafinaldata
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 2 Then
            frmimp.Show()
            Dim cria As New rel_agendafinal_pro
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 3 Then
            frmimp.Show()
            Dim cria As New rel_agendafinal_serv
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 4 Then
            frmimp.Show()
            Dim cria As New rel_agendafina_cli
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 5 Then
            frmimp.Show()
            Dim cria As New relagendagerafinal
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 6 Then

        End If
    End Sub

    ''' <summary>
    ''' Uses the same tiporel selection as relatorioagenda_Click but with the chart reports. For
    ''' tiporel 5, both handlers load the same relagendagerafinal report.
    ''' </summary>
    Public Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim rel2 As New DataTable

        If tiporel = 1 Then
            frmimp.Show()
            Dim cria As New gra_agendafinal_dia
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 2 Then
            frmimp.Show()
            Dim cria As New gra_agendafinal_pro
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 3 Then
            frmimp.Show()
            Dim cria As New gra_agendafinal_serv
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 4 Then
            frmimp.Show()
            Dim cria As New gra_agendafinal_cliente
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        ElseIf tiporel = 5 Then
            frmimp.Show()
            Dim cria As New relagendagerafinal
            rel2 = rel
            cria.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = cria
        End If
    End Sub

End Class
