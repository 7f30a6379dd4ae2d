' Drives a maintenance-planning form. On load it adds a "Gravar" button column to gridcpm, finds
' the week of the calendar date, labels that week's first and last day, highlights the week's
' header in two grids and binds the sector list with a delete column. titi rebuilds dgdpcm for one
' id and passes the rows to colorirpcm. mostra loads the asset selected by the shared status value
' into the input fields. The shared var field holds the latest query result.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Zen.Barcode
Imports System.Globalization

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form


    Public Sub titi(ByVal id) ' Para colorir as setorizaçoes
        dgdpcm.Rows.Clear()
        ' On the first call there is no "btn" column, so Remove throws and the empty Catch ignores
        ' it. Removing it first stops repeated calls from stacking delete columns.
        Try
            'PARA recarregar e limpar a tabela de setores
            dgdpcm.Columns.Remove("btn")

        Catch
        End Try
        'cria botao EXCLUIR
        Dim excluirbtn As New DataGridViewButtonColumn
        excluirbtn.UseColumnTextForButtonValue = True
        excluirbtn.HeaderText = "Excluir"
        excluirbtn.Text = "X"
        excluirbtn.Name = "btn"
        excluirbtn.DefaultCellStyle.ForeColor = Color.Red
        excluirbtn.DefaultCellStyle.BackColor = Color.Red
        ' EXIBE OS SETORES  GRAVADO DESTE ATIVO
        dgdpcm.Columns.AddRange(excluirbtn)
        ' Backslashes and single quotes in the id are doubled so the value stays inside the quoted
        ' literal.
        var = banco.Consulta("select * from cpmativos where idcpm  ='" & Replace(Replace(Convert.ToString(id), "\", "\\"), "'", "''") & "'")
        colorirpcm(var)
    End Sub

    Public Sub pcmbase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim btn As New DataGridViewButtonColumn
        gridcpm.Columns.Add(btn)
        btn.HeaderText = "Gravar"
        btn.Text = "Grava CPM"
        btn.Name = "btn"
        btn.UseColumnTextForButtonValue = True

        ' With a four-day rule and a Monday start, early January can fall in the previous year's
        ' last week. For example, 1 Jan 2021 gives week 53.
        Dim semana As Integer = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(calendapcm.Value, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
        labelsemana.Text = semana
        Dim ano As Integer = calendapcm.Value.Year
        ' That example then uses year 2020, so the week start is looked up in the year the week
        ' belongs to.
        If semana >= 52 AndAlso calendapcm.Value.Month = 1 Then ano -= 1
        Dim dia As Object = GetWeekStartDate(semana, ano)

        ' Adding six days to the week start gives the seventh day of the same week.
        Dim domingo As Object = dia.AddDays(6)
        labelsegunda.Text = dia
        labeldomingo.Text = domingo
        ' Week n is expected at column index n+2 in gridcpm and n+6 in dgdpcm. For example, week
        ' 10 highlights columns 12 and 16.
        With gridcpm.Columns(semana + 2)
            .HeaderCell.Style.BackColor = Color.Yellow
            .HeaderCell.Style.ForeColor = Color.Black

        End With
        With dgdpcm.Columns(semana + 6)
            .HeaderCell.Style.BackColor = Color.Yellow
            .HeaderCell.Style.ForeColor = Color.Black

        End With

        var = banco.Consulta("select setoresativos.idsetor, setoresativos.nome as Nome,setoresativos.departamento as Departamento,clientes.nome as Cliente from setoresativos,clientes where setoresativos.idcliente=clientes.id order by clientes.nome")
        ' Clearing the columns and the data source first keeps old generated columns from mixing
        ' with the new ones.
        gradesetores.Columns.Clear()
        gradesetores.DataSource = Nothing

        'cria botao EXCLUIR

        Dim excluirbtn As New DataGridViewButtonColumn
        excluirbtn.UseColumnTextForButtonValue = True
        excluirbtn.HeaderText = "Excluir"
        excluirbtn.Text = "X"
        excluirbtn.Name = "btn"
        excluirbtn.DefaultCellStyle.ForeColor = Color.Red
        excluirbtn.DefaultCellStyle.BackColor = Color.Red

        If var.Rows.Count <> 0 Then
            gradesetores.DataSource = var
            gradesetores.Columns.AddRange(excluirbtn)
            ' The bound columns are idsetor, Nome, Departamento and Cliente, followed by the
            ' delete button. Index 0 hides the id, index 3 widens Cliente and index 4 sizes the
            ' button.
            gradesetores.Columns(0).Visible = False
            gradesetores.Columns(3).Width = 350
            gradesetores.Columns(4).Width = 160
        End If

        nomeativo.Focus()
    End Sub


    Public Function mostra()

        ' Rows(0) below needs at least one asset with matching client and qrcod rows.
        Dim tabela As DataTable = banco.Consulta("select ativos.idativo,ativos.nome,ativos.numero,ativos.serie,ativos.transporte,ativos.operacao,ativos.manutencao,ativos.armazenagem,ativos.compra,ativos.origem,ativos.tag,ativos.criticidade,ativos.local,ativos.necessidade,ativos.idcliente,clientes.nome,qrcod.qrcod from ativos,clientes,qrcod where ativos.idativo='" & status & "' and clientes.id=ativos.idcliente and ativos.idativo = qrcod.idativo")


        ' The extra imagem column gives every row the first cell of Form1.tablogo, or an empty
        ' byte array when that table has no rows.
        Dim col As Object
        col = New DataColumn
        col.dataType = System.Type.GetType("System.Byte[]")
        col.AllowDBNull = True
        col.ColumnName = "imagem"
        If Form1.tablogo.Rows.Count > 0 Then
            col.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            col.DefaultValue = New Byte() {}
        End If

        tabela.Columns.Add(col)

        ' Item 14 is ativos.idcliente. The client's sectors load before the fields are filled.
        carregacadsetores(CInt(tabela.Rows(0).Item(14).ToString))

        idativo.Text = tabela.Rows(0).Item(0).ToString
        nomeativo.Text = tabela.Rows(0).Item(1).ToString
        numeroativo.Text = tabela.Rows(0).Item(2).ToString
        serieativo.Text = tabela.Rows(0).Item(3).ToString
        transporteativo.Text = tabela.Rows(0).Item(4).ToString
        operacaoativo.Text = tabela.Rows(0).Item(5).ToString
        manutencaoativo.Text = tabela.Rows(0).Item(6).ToString
        armazenagemativo.Text = tabela.Rows(0).Item(7).ToString
        compraativo.Text = tabela.Rows(0).Item(8).ToString
        origemativo.Text = tabela.Rows(0).Item(9).ToString
        tagativo.Text = tabela.Rows(0).Item(10).ToString
        cbcriticidade.Text = tabela.Rows(0).Item(11).ToString
        cblocal2.Text = tabela.Rows(0).Item(12).ToString

        necessidadeativo.Text = tabela.Rows(0).Item(13).ToString
        txtidcadastro.Text = tabela.Rows(0).Item(14).ToString
        ' Item 15 is the client's name.
        txtclicadastro.Text = tabela.Rows(0).Item(15).ToString
        ' arraysetores receives the whole table, including the added imagem column.
        arraysetores(tabela)
    End Function


End Class
