' Lists salon clients or their service history from MySQL in DgdGrade and passes the listing to a
' Crystal Reports viewer for printing. Each query goes through banco.Consulta into var, which is
' bound to the grid. array or array2 then copy the rows into the typed tables rel or rel2 with
' nulls replaced, and formata_data or formata_data2 size the columns by position. The semfiltro
' and servico options choose client data or service data for both the text filter and Button1's
' full listing, while aniversaio switches to a birth-month range search run by Button3. The rela
' field records which kind of listing was last loaded so Button2 can pick the matching report, and
' cell formatting adds two decimals to prices and highlights today's birthdays.
Imports MySql.Data.MySqlClient

Public Class Rel_Clientes
    ''' <summary>
    ''' Holds the result of the latest query; each search replaces it, and it is both the grid's
    ''' data source and, for service listings, the report's data source.
    ''' </summary>
    Dim var As New Data.DataTable
    Dim banco As New Clsbanco
    Dim datapos As Date
    ''' <summary>
    ''' Typed copy of the client listing with nulls replaced, filled by array and handed to the
    ''' Rel_cligeral report.
    ''' </summary>
    Dim rel As New dtclientesgeral.clientesDataTable
    ''' <summary>
    ''' Typed table that array2 fills from service history rows.
    ''' </summary>
    Dim rel2 As New detcliservico.agendaDataTable
    ''' <summary>
    ''' 1 after a client or birthday listing, 2 after a service listing; Button2_Click uses the
    ''' client report only when it is 1, so the initial 0 falls through to the service report.
    ''' </summary>
    Dim rela As Integer
    ''' <summary>
    ''' Runs on every keystroke and filters by prefix: text that IsNumeric accepts is matched
    ''' against id with LIKE, so typing "12" returns ids 12, 120, 1234 and so on, and any other text
    ''' is matched against the start of the name. var is cleared first, so blank or whitespace-only
    ''' text leaves the grid empty. The text passes through MySqlHelper.EscapeString before it goes
    ''' inside the quoted literal.
    ''' </summary>
    Private Sub TxtCampo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCampo.TextChanged
        var.Clear()
        If semfiltro.Checked = True And TxtCampo.Text.Trim <> "" Then
            If Not IsNumeric(TxtCampo.Text) Then
                var = banco.Consulta("select  id, nome as Nome, telres as Tel_Resid, telcom as Tel_Com, cel as Celular, nascimento as Nascimento, email, endereco as Endereco, cep as Cep, cidade as Cidade, observacoes from clientes where nome like '" & MySqlHelper.EscapeString(Me.TxtCampo.Text) & "%' order by id")
            Else
                var = banco.Consulta("select  id, nome as Nome, telres as Tel_Resid, telcom as Tel_Com, cel as Celular, nascimento as Nascimento, email, endereco as Endereco, cep as Cep, cidade as Cidade, observacoes from clientes where id like '" & MySqlHelper.EscapeString(Me.TxtCampo.Text) & "%' order by id")
            End If
            ' The grid must be bound before formata_data runs, because the column indexes it sizes
            ' come from the bound columns.
            DgdGrade.DataSource = var
            array()
            rela = 1
            formata_data()
        End If
        ' Service history is matched on agenda.nome or agenda.idcliente in the same way, only for
        ' items with finalizado = 'S', newest date first. If both options were checked, this
        ' block's result replaces the client result in var and the grid.
        If servico.Checked = True And TxtCampo.Text.Trim <> "" Then
            If Not IsNumeric(TxtCampo.Text) Then
                var = banco.Consulta("select agenda.data1 as Data, agenda.idcliente,agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.preco,itens_pedidos.quantidade,itens_pedidos.subtotal from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and itens_pedidos.finalizado = 'S'and agenda.nome like '" & MySqlHelper.EscapeString(Me.TxtCampo.Text) & "%' order by agenda.data1 desc")
            Else
                var = banco.Consulta("select agenda.data1 as Data, agenda.idcliente,agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.preco,itens_pedidos.quantidade,itens_pedidos.subtotal from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and itens_pedidos.finalizado = 'S'and agenda.idcliente like '" & MySqlHelper.EscapeString(Me.TxtCampo.Text) & "%' order by agenda.data1 desc")
            End If
            DgdGrade.DataSource = var
            array2()
            rela = 2
            formata_data2()
        End If
    End Sub
    ''' <summary>
    ''' Widths are set by position, so they depend on the column order of the clients select. Index
    ''' 0 is id and is hidden, indexes 1 to 9 run from Nome to Cidade, and observacoes at index 10
    ''' keeps its default width. Adding or reordering query columns shifts every width.
    ''' </summary>
    Sub formata_data()
        DgdGrade.Columns(0).Visible = False
        DgdGrade.Columns(1).Width = 130
        DgdGrade.Columns(2).Width = 75
        DgdGrade.Columns(3).Width = 75
        DgdGrade.Columns(4).Width = 75
        DgdGrade.Columns(5).Width = 70
        DgdGrade.Columns(6).Width = 130
        DgdGrade.Columns(7).Width = 150
        DgdGrade.Columns(8).Width = 65
        DgdGrade.Columns(9).Width = 70
    End Sub
    ''' <summary>
    ''' Index 1 is idcliente and is hidden. Index 0 (Data) and index 7 (subtotal) keep their default
    ''' widths; the others size the client name, service, professional, price and quantity.
    ''' </summary>
    Sub formata_data2()
        DgdGrade.Columns(1).Visible = False
        DgdGrade.Columns(2).Width = 200
        DgdGrade.Columns(4).Width = 150
        DgdGrade.Columns(3).Width = 170
        DgdGrade.Columns(5).Width = 70
        DgdGrade.Columns(6).Width = 70
    End Sub
    ''' <summary>
    ''' Copies each row of var into rel through an 11-slot array whose order must match rel's
    ''' columns. Null text becomes an empty string, while null id, Nascimento, cep and cidade become
    ''' 0. DataTable column lookup falls back to a case-insensitive match, so "Tel_resid" finds the
    ''' alias Tel_Resid. rel is cleared first so it holds only the latest listing, and Rows.Add
    ''' copies arr's values into a new row, which lets arr be reused for every row.
    ''' </summary>
    Sub array()
        rel.Clear()
        Dim arr(10)
        For i As Integer = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i)("id")) Then
                arr(0) = var.Rows(i)("id")
            Else
                arr(0) = 0
            End If
            If Not IsDBNull(var.Rows(i)("nome")) Then
                arr(1) = var.Rows(i)("nome")
            Else
                arr(1) = ""
            End If
            If Not IsDBNull(var.Rows(i)("Tel_resid")) Then
                arr(2) = var.Rows(i)("Tel_resid")
            Else
                arr(2) = ""
            End If
            If Not IsDBNull(var.Rows(i)("Tel_com")) Then
                arr(3) = var.Rows(i)("Tel_com")
            Else
                arr(3) = ""
            End If
            If Not IsDBNull(var.Rows(i)("Celular")) Then
                arr(4) = var.Rows(i)("Celular")
            Else
                arr(4) = ""
            End If
            If Not IsDBNull(var.Rows(i)("Nascimento")) Then
                arr(5) = var.Rows(i)("Nascimento")
            Else
                arr(5) = 0
            End If
            If Not IsDBNull(var.Rows(i)("email")) Then
                arr(6) = var.Rows(i)("email")
            Else
                arr(6) = ""
            End If
            If Not IsDBNull(var.Rows(i)("endereco")) Then
                arr(7) = var.Rows(i)("endereco")
            Else
                arr(7) = ""
            End If
            If Not IsDBNull(var.Rows(i)("cep")) Then
                arr(8) = var.Rows(i)("cep")
            Else
                arr(8) = 0
            End If
            If Not IsDBNull(var.Rows(i)("cidade")) Then
                arr(9) = var.Rows(i)("cidade")
            Else
                arr(9) = 0
            End If
            If Not IsDBNull(var.Rows(i)("observacoes")) Then
                arr(10) = var.Rows(i)("observacoes")
            Else
                arr(10) = ""
            End If
            rel.Rows.Add(arr)
        Next
    End Sub
    ''' <summary>
    ''' Copies the service listing into rel2 in seven slots: date, client name, service,
    ''' professional, price, quantity and subtotal, skipping idcliente. A null date or number
    ''' becomes 0, and null text becomes an empty string.
    ''' </summary>
    Sub array2()
        Dim arr(6)
        For i As Integer = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i)("data")) Then
                arr(0) = var.Rows(i)("data")
            Else
                arr(0) = 0
            End If
            If Not IsDBNull(var.Rows(i)("nome")) Then
                arr(1) = var.Rows(i)("nome")
            Else
                arr(1) = ""
            End If
            If Not IsDBNull(var.Rows(i)("servico")) Then
                arr(2) = var.Rows(i)("servico")
            Else
                arr(2) = ""
            End If
            If Not IsDBNull(var.Rows(i)("profissional")) Then
                arr(3) = var.Rows(i)("profissional")
            Else
                arr(3) = ""
            End If
            If Not IsDBNull(var.Rows(i)("preco")) Then
                arr(4) = var.Rows(i)("preco")
            Else
                arr(4) = 0
            End If
            If Not IsDBNull(var.Rows(i)("quantidade")) Then
                arr(5) = var.Rows(i)("quantidade")
            Else
                arr(5) = 0
            End If
            If Not IsDBNull(var.Rows(i)("subtotal")) Then
                arr(6) = var.Rows(i)("subtotal")
            Else
                arr(6) = 0
            End If
            rel2.Rows.Add(arr)
        Next
    End Sub
    ''' <summary>
    ''' Runs for every cell as it is painted, so it only acts on columns named subtotal, preco or
    ''' Nascimento.
    ''' </summary>
    Private Sub DgdGrade_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DgdGrade.CellFormatting
        If DgdGrade.Columns(e.ColumnIndex).Name = "subtotal" Or DgdGrade.Columns(e.ColumnIndex).Name = "preco" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing AndAlso Not IsDBNull(e.Value) Then
                    Try
                        ' Converts to Single and shows two decimals, e.g. 12.5 appears as "12.50";
                        ' FormattingApplied keeps the grid from applying its own formatting on
                        ' top. A value that cannot be converted brings up the message box instead.
                        e.Value = Format(CSng(e.Value), "0.00")
                        e.FormattingApplied = True
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                        MsgBox("Valor invalido.")
                    End Try
                End If
            End If
        End If
        ' Highlights birthdays that fall today. The current day and month are zero-padded into
        ' "dd/MM", so 5 March gives "05/03".
        If DgdGrade.Columns(e.ColumnIndex).Name = "Nascimento" Then
            Dim dataAUX
            Dim mesAUX As Integer
            Dim diaAUX As Integer
            Dim diaAUX2
            Dim mesAUX2
            Dim mesAUXSTR As String
            Dim diaAUXSTR As String
            Dim dataAtual
            mesAUX2 = DateTime.Now.Month
            mesAUXSTR = CStr(mesAUX2)
            mesAUX = Len(mesAUXSTR)
            If mesAUX < 2 Then
                mesAUX2 = "0" & mesAUX2

            End If
            diaAUX2 = DateTime.Now.Day
            diaAUXSTR = CStr(diaAUX2)
            diaAUX = Len(diaAUXSTR)
            If diaAUX < 2 Then
                diaAUX2 = "0" & diaAUX2
            End If
            dataAtual = diaAUX2 & "/" & mesAUX2
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        Dim Dia As String
                        Dim Mes As String
                        ' The cell text is read as a two-digit day, a separator and a two-digit
                        ' month, as in "05/03/1990". Characters 1-2 and 4-5 are rebuilt into
                        ' "dd/MM" and compared with today's value, so the year is ignored. The
                        ' layout depends on how the value's ToString renders the date.
                        Dim value As String = e.Value.ToString
                        Dia = Mid(value, 1, 2)
                        Dim AUX As String = Dia
                        If AUX.Length < 2 Then value = "0" & value
                        Mes = Mid(value, 4, 2)
                        AUX = Mes
                        If AUX.Length < 2 Then value = "0" & Mes
                        dataAUX = Dia & "/" & Mes
                        ' A match paints the cell pink with black text.
                        If dataAUX = dataAtual Then
                            e.CellStyle.BackColor = Color.Pink
                            e.CellStyle.ForeColor = Color.Black
                        End If
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                    End Try
                End If
            End If
        End If
    End Sub



    ''' <summary>
    ''' Both branches disable txttelefone; only checking semfiltro enables it again.
    ''' </summary>
    Private Sub servico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servico.CheckedChanged
        If servico.Checked = True Then
            txttelefone.Enabled = False
        Else
            txttelefone.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Checking semfiltro enables txttelefone and Button1; unchecking it disables only txttelefone.
    ''' </summary>
    Private Sub semfiltro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles semfiltro.CheckedChanged
        If semfiltro.Checked = True Then
            txttelefone.Enabled = True
            Button1.Enabled = True
        Else
            txttelefone.Enabled = False

        End If
    End Sub
    
    ''' <summary>
    ''' Clicking an option reruns the text filter, so the grid switches to that mode with the
    ''' current search text.
    ''' </summary>
    Private Sub servico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles servico.Click
        TxtCampo_TextChanged(sender, e)
    End Sub

    Private Sub semfiltro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles semfiltro.Click
        TxtCampo_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Full listing with no text filter, with the birthday controls hidden. Clients are ordered by
    ''' name, while services include items whatever their finalizado value and are ordered oldest
    ''' first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        picrelclientes.Visible = False
        Label3.Visible = False
        dataini.Visible = False
        datafim.Visible = False
        Button3.Visible = False
        var.Clear()
        If semfiltro.Checked = True Then


            var = banco.Consulta("select  id, nome as Nome, telres as Tel_Resid, telcom as Tel_Com, cel as Celular, nascimento as Nascimento, email, endereco as Endereco, cep as Cep, cidade as Cidade, observacoes from clientes order by nome")
            DgdGrade.DataSource = var
            array()
            rela = 1
            formata_data()
        End If
        If servico.Checked = True Then

            var = banco.Consulta("select agenda.data1 as Data, agenda.idcliente,agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.preco,itens_pedidos.quantidade,itens_pedidos.subtotal from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario order by agenda.data1")
            DgdGrade.DataSource = var
            array2()
            rela = 2
            formata_data2()
        End If
    End Sub

    ''' <summary>
    ''' Opens the print form, then sets its report. With rela = 1 the client report gets rel;
    ''' otherwise the service report is fed var directly.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmimp.Show()
        If rela = 1 Then
            Dim rpt As New Rel_cligeral
            rpt.SetDataSource(rel)
            frmimp.CrystalReportViewer1.ReportSource = rpt
        Else
            Dim rpt As New Rel_Cliservi
            rpt.SetDataSource(var)
            frmimp.CrystalReportViewer1.ReportSource = rpt

        End If
    End Sub

    ''' <summary>
    ''' Resets both month pickers to the current month on every toggle, so checking it shows a
    ''' one-month range such as 3 to 3 in March. While it is checked, Button1 is disabled and the
    ''' birthday controls are shown.
    ''' </summary>
    Private Sub aniversaio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aniversaio.CheckedChanged
        dataini.Text = DateTime.Now.Month
        datafim.Text = DateTime.Now.Month
        If aniversaio.Checked = True Then
            Button1.Enabled = False
            picrelclientes.Visible = True
            dataini.Visible = True
            datafim.Visible = True
            Button3.Visible = True
            Label3.Visible = True
        Else
            Button1.Enabled = True
            picrelclientes.Visible = False
            dataini.Visible = False
            datafim.Visible = False
            Button3.Visible = False
            Label3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Lists clients whose birth month falls between dataini and datafim inclusive, ordered by
    ''' name; e.g. 3 and 5 return March, April and May birthdays. A start month after the end month
    ''' is rejected, so a range crossing December, such as 11 to 2, cannot be run. rela is set to 1
    ''' so Button2 prints the client report.
    ''' </summary>
    Public Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        rela = 1
        If dataini.Value > datafim.Value Then
            MessageBox.Show("O mês de inicio não pode ser maior que o mês final")
        Else
            var.Clear()
            ' Both picker values pass through CInt before they are joined into the SQL, so only
            ' integers reach the query.
            var = banco.Consulta("select id, nome as Nome, telres as Tel_Resid, telcom as Tel_Com, cel as Celular, nascimento as Nascimento, email, endereco as Endereco, cep as Cep, cidade as Cidade, observacoes from clientes where month(nascimento) <= " & CInt(datafim.Value) & " and month(nascimento) >= " & CInt(dataini.Value) & " order by nome ")
            array()
            DgdGrade.DataSource = var
        End If
    End Sub

    ''' <summary>
    ''' The birthday controls and txttelefone start hidden; aniversaio_CheckedChanged shows the
    ''' birthday controls when needed.
    ''' </summary>
    Private Sub Rel_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picrelclientes.Visible = False
        txttelefone.Visible = False
        dataini.Visible = False
        datafim.Visible = False
        Button3.Visible = False
        Label3.Visible = False
    End Sub

    Private Sub DgdGrade_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellContentClick

    End Sub
End Class
