''' <summary>
''' Lists products from their stock entries and prints them. Each query (on load, from Button1, or
''' from the search box) is stored in var and bound to DgdGrade. escondergrade then formats the
''' bound columns, and array copies var's rows into rel, so both must run after binding. Printing
''' passes the grid's data source to a relproduto report, which therefore shows the rows of the last
''' query.
''' </summary>
Public Class Frmproduto_falta

    Dim dt As New DataTable
    Dim banco As New clsbanco
    ''' <summary>
    ''' Holds the latest query result. The grid binds to it and array reads it, so each query must
    ''' assign it before those helpers run.
    ''' </summary>
    Dim var As New DataTable
    Dim rel As New Dtproduto.DataTableDataTable

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Drops the old binding so the grid rebuilds its columns from the new result.
        DgdGrade.DataSource = Nothing

        ' Keeps only entries whose purchased quantity is at or below the product's minimum, with
        ' one row per stock entry.
        var = banco.Consulta("select   entradaprodutosestoque.idproduto,produtos.codigo,entradaprodutosestoque.nomedoproduto,produtos.tipo,entradaprodutosestoque.qtdcomprada,produtos.preco,produtos.descricao,produtos.qtdmin from  entradaprodutosestoque,produtos where entradaprodutosestoque.qtdcomprada <= produtos.qtdmin and entradaprodutosestoque.idproduto = produtos.idproduto group by entradaprodutosestoque.identradaproduto")

        DgdGrade.DataSource = var

        escondergrade()
        array()
    End Sub

    ''' <summary>
    ''' Indexes assume the SELECT order 0 idproduto, 1 codigo, 2 nomedoproduto, 3 tipo, 4
    ''' qtdcomprada, 5 preco, 6 descricao, 7 qtdmin, so codigo and qtdmin are hidden; reordering the
    ''' query changes which column each line styles.
    ''' </summary>
    Sub escondergrade()


        DgdGrade.Columns(1).Visible = False
        DgdGrade.Columns(7).Visible = False

        DgdGrade.Columns(0).Width = 30
        DgdGrade.Columns(2).Width = 200
        DgdGrade.Columns(3).Width = 70
        DgdGrade.Columns(4).Width = 40
        DgdGrade.Columns(5).Width = 50
        DgdGrade.Columns(6).Width = 230

        DgdGrade.Columns(0).HeaderText = "ID"
        DgdGrade.Columns(2).HeaderText = "Nome"
        DgdGrade.Columns(4).HeaderText = "Qtd"
        DgdGrade.Columns(5).HeaderText = "Preço"
    End Sub

    Private Sub txtcli_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpro.TextChanged
        Dim grade As New DataGridTableStyle
        ' Doubling backslashes and apostrophes keeps the typed text inside the SQL string literal,
        ' so a'b is sent as a''b.
        Dim filtro As String = txtpro.Text.Replace("\", "\\").Replace("'", "''")
        ' Text made of digits matches an idproduto prefix and anything else matches a name prefix;
        ' both exclude codigo 01 and 02.
        If IsNumeric(txtpro.Text) = False Then
            var = banco.Consulta("select * from produtos where nome like '" + filtro + "%' and codigo <> 01 and codigo<>02 order by idproduto")

        Else
            var = banco.Consulta("select * from produtos where idproduto like '" + filtro + "%' and codigo <> 01 and codigo<>02 order by idproduto")
        End If

        DgdGrade.DataSource = var

        escondergrade()
        array()

    End Sub

    Sub array()

        ' Cleared first so each query replaces the earlier rows instead of adding to them.
        rel.Clear()

        ' Each slot is placed by position into rel's columns, and a null field gets a default,
        ' such as 0 for preco.
        Dim produ(7) As String
        For i As Integer = 0 To var.Rows.Count - 1
            If IsDBNull(var.Rows(i)("idproduto")) = False Then
                produ(0) = var.Rows(i)("idproduto")
            Else
                produ(0) = 0
            End If


            If IsDBNull(var.Rows(i)("codigo")) = False Then
                produ(1) = var.Rows(i)("codigo").ToString
            Else
                produ(1) = 0
            End If

            If IsDBNull(var.Rows(i)("tipo")) = False Then
                produ(2) = var.Rows(i)("tipo")
            Else
                produ(2) = ""
            End If

            If IsDBNull(var.Rows(i)("qtdcomprada")) = False Then
                produ(4) = var.Rows(i)("qtdcomprada")
            Else
                produ(4) = ""
            End If

            If IsDBNull(var.Rows(i)("preco")) = False Then
                produ(5) = var.Rows(i)("preco")
            Else
                produ(5) = 0
            End If

            If IsDBNull(var.Rows(i)("descricao")) = False Then
                produ(6) = var.Rows(i)("descricao")
            Else
                produ(6) = 0
            End If
            If IsDBNull(var.Rows(i)("qtdmin")) = False Then
                produ(7) = var.Rows(i)("qtdmin")
            Else
                produ(7) = 0
            End If


            rel.Rows.Add(produ)
        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A grid with no data row means no search was done. Any other count goes on to the report.
        If DgdGrade.Rows.Count = 0 OrElse (DgdGrade.Rows.Count = 1 AndAlso DgdGrade.Rows(0).IsNewRow) Then

            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else


            ' Whatever rows the grid currently shows are what the report prints.
            frmimp.Show()

            Dim rel As New relproduto

            rel.SetDataSource(DgdGrade.DataSource)

            frmimp.CrystalReportViewer1.ReportSource = rel


        End If

    End Sub


    Private Sub Frmproduto_falta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim grade As New DataGridTableStyle

        ' The first list joins stock entries to their products, excluding codigo '02', with no
        ' quantity filter.
        var = banco.Consulta("select   entradaprodutosestoque.idproduto,produtos.codigo,entradaprodutosestoque.nomedoproduto,produtos.tipo,entradaprodutosestoque.qtdcomprada,produtos.preco,produtos.descricao,produtos.qtdmin from  entradaprodutosestoque,produtos where produtos.codigo <> '02' and entradaprodutosestoque.idproduto = produtos.idproduto group by entradaprodutosestoque.identradaproduto")

        DgdGrade.DataSource = var
        escondergrade()
        array()


    End Sub


    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
