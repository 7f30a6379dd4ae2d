''' <summary>
''' Lists every row of the ativos table, ordered by name, in a three-column grid that is built by
''' hand on load, and shows the row count in a label. Double-clicking a row hands that row's first
''' cell to pcmbase.status, selects pcmbase's second tab, calls mostra, shows pcmbase and closes
''' this form.
''' </summary>
Public Class frmpesquisaativo
    Dim banco As New Clsbanco
    Private Sub frmpesquisaativo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtCampo.Text = ""
        ' Mono draws no text in a cell less than its font's height plus 4 pixels high, 5 with the
        ' grid's raised cell borders, where .NET clips it: the rows are made that high for the
        ' alternate rows' 12 pt.
        DgdGrade.RowTemplate.Height = DgdGrade.AlternatingRowsDefaultCellStyle.Font.Height + 5
        DgdGrade.Columns.Clear()
        DgdGrade.DataSource = Nothing
        Dim dt As DataTable
        ' The label gets the row count straight from the query result, before any rows are added
        ' to the grid.
        dt = banco.Consulta("select * from ativos order by nome")
        lbcontagem.Text = dt.Rows.Count
        Dim idativo, nome, cli As New DataGridViewTextBoxColumn
        idativo.Name = "idativo"
        idativo.HeaderText = "Nº Ativo"
        idativo.CellTemplate = New DataGridViewTextBoxCell
        DgdGrade.Columns.Add(idativo)

        nome.Name = "nome"
        nome.HeaderText = "Nome Ativo"
        nome.CellTemplate = New DataGridViewTextBoxCell
        DgdGrade.Columns.Add(nome)

        cli.Name = "cli"
        cli.HeaderText = "Cliente"
        cli.CellTemplate = New DataGridViewTextBoxCell
        DgdGrade.Columns.Add(cli)


        For i = 0 To dt.Rows.Count - 1
            ' Fields 0, 1 and 15 fill the three columns in order, so changing the select or the
            ' table's column order changes what appears.
            DgdGrade.Rows.Add(dt.Rows(i)(0), dt.Rows(i)(1), dt.Rows(i)(15))

        Next
        With DgdGrade
            With .Columns
                .Item(0).Width = 55
                .Item(0).Visible = True
                .Item(2).Width = 395
                .Item(0).Visible = True
            End With
            dt = DgdGrade.DataSource
        End With


    End Sub

  
    Private Sub DgdGrade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellDoubleClick
        ' Guards against an empty grid, where there is no current row.
        If DgdGrade.CurrentRow Is Nothing Then Exit Sub
        pcmbase.TabControl1.SelectedIndex = 1
        ' The Nº Ativo value is stored before mostra runs and the form is shown.
        pcmbase.status = DgdGrade.CurrentRow.Cells(0).Value
        pcmbase.mostra()
        pcmbase.Show()
        Me.Close()

    End Sub

    Private Sub DgdGrade_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellContentClick

    End Sub
End Class
