' Searches the pacoteDN table for a range picked on two date pickers and fills one of two grids
' with the result. Button6 lists packages whose encerrado and finalizado flags are both false,
' then adds Aprovar, Remover, Imprimir and PDF button columns; Button7 lists finalized ones with
' an Agendar column. Each handler turns the dates into yyyyMMdd text, rebuilds the grid's columns,
' runs the query through banco.Consulta and copies result rows in by column position. The date and
' result variables live outside the methods, so each click overwrites the same values.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pairs an id with a name; both are set only by the constructor and read through read-only
    ''' properties, so a value cannot be changed after creation.
    ''' </summary>
    Public Structure meusdados
        Private RegiaoNome As String
        Private RegiaoId As Integer
        Sub New(ByVal id As Integer, ByVal nome As String)
            RegiaoNome = nome
            RegiaoId = id
        End Sub
        Public ReadOnly Property getName() As String
            Get
                getName = RegiaoNome
            End Get
        End Property
        Public ReadOnly Property getId() As Integer
            Get
                getId = RegiaoId
            End Get
        End Property
    End Structure

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ref = dtini.Value
        ' The yyyyMMdd form puts year, month and day in fixed-width order, so the two bounds
        ' compare in calendar order.
        ref2 = Format(ref, "yyyyMMdd")

        fin = dtfin.Value
        fin2 = Format(fin, "yyyyMMdd")

        gridmarcados.Rows.Clear()
        gridmarcados.Columns.Clear()

        ' Keeps rows whose encerrado and finalizado columns both hold the text 'false', sorted by
        ' nomecliente.
        var3 = banco.Consulta("select * from pacoteDN  where datapacoteDN BETWEEN   '" & ref2 & "' and '" & fin2 & "' and encerrado='false' and  finalizado='false' order by nomecliente")

        gridmarcados.Columns.Add("idpacotedn", "idpacotedn")
        gridmarcados.Columns.Add("idcliente", "idcliente")
        gridmarcados.Columns.Add("dataorcamento", "Data Orçamento")

        gridmarcados.Columns.Add("cliente", "Cliente")
        gridmarcados.Columns.Add("preco", "Preço")
        gridmarcados.Columns.Add("finalizado", "finalizado")

        For i = 0 To var3.Rows.Count - 1
            ' Source columns are taken by position and out of order: 0, 2, 1, 3, 6, 7 feed
            ' idpacotedn, idcliente, dataorcamento, cliente, preco, finalizado, so reordering the
            ' table's columns silently shifts what each grid column shows.
            gridmarcados.Rows.Add(var3.Rows(i)(0).ToString, var3.Rows(i)(2).ToString, var3.Rows(i)(1).ToString, var3.Rows(i)(3).ToString, var3.Rows(i)(6).ToString, var3.Rows(i)(7).ToString)

        Next


        ' The button columns are added after the rows, so existing rows gain cells for them, and
        ' UseColumnTextForButtonValue makes every such cell show the column's Text.
        Dim columnaprova As New DataGridViewButtonColumn()

        gridmarcados.Columns.Add(columnaprova)
        columnaprova.HeaderText = "Aprovar"
        columnaprova.Text = "Aprovar"
        columnaprova.Name = "btncompra"

        columnaprova.UseColumnTextForButtonValue = True
        columnaprova.Width = 90


        Dim columnextra As New DataGridViewButtonColumn()
        gridmarcados.Columns.Add(columnextra)
        columnextra.HeaderText = "Remover"
        columnextra.Text = "Remove"
        columnextra.Name = "btnserv"
        columnextra.UseColumnTextForButtonValue = True
        columnextra.Width = 90

        Dim columna As New DataGridViewButtonColumn()
        gridmarcados.Columns.Add(columna)
        columna.HeaderText = "Imprimir"
        columna.Text = "Imp"
        columna.Name = "btimp"
        columna.UseColumnTextForButtonValue = True
        columna.Width = 50


        Dim colunapdf As New DataGridViewButtonColumn()
        gridmarcados.Columns.Add(colunapdf)
        colunapdf.HeaderText = "PDF"
        colunapdf.Text = "PDF"
        colunapdf.Name = "pdf"
        colunapdf.UseColumnTextForButtonValue = True
        colunapdf.Width = 50
        ' Index 0, 1 and 5 are idpacotedn, idcliente and finalizado, kept as row data but hidden.
        gridmarcados.Columns(0).Visible = False
        gridmarcados.Columns(1).Visible = False
        gridmarcados.Columns(5).Visible = False
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ref = dt1.Value
        ref2 = Format(ref, "yyyyMMdd")
        fin = dt2.Value
        fin2 = Format(fin, "yyyyMMdd")

        gridcontratados.Columns.Clear()
        ' Unbinding DataSource is needed because DataGridView refuses Rows.Add while the grid is
        ' data-bound.
        gridcontratados.DataSource = Nothing

        gridcontratados.Columns.Add("idpacotedn", "idpacotedn")
        gridcontratados.Columns.Add("datapacote", "Data")
        gridcontratados.Columns.Add("idcliente", "idcliente")
        gridcontratados.Columns.Add("cliente", "Cliente")
        gridcontratados.Columns.Add("manipulador", "manipulador")
        gridcontratados.Columns.Add("idagenda", "idagenda")
        gridcontratados.Columns.Add("preco", "Preço")
        gridcontratados.Columns.Add("finalizado", "finalizado")

        Dim columnaprova As New DataGridViewButtonColumn()

        gridcontratados.Columns.Add(columnaprova)
        columnaprova.HeaderText = "Agendar Tudo"
        columnaprova.Text = "Agendar"
        columnaprova.Name = "btnmarca"

        columnaprova.UseColumnTextForButtonValue = True
        columnaprova.Width = 90
        ' Only index 1 (Data), 3 (Cliente) and 6 (Preço) stay visible; index 8 is the Agendar
        ' button column added above, so it is hidden as well.
        gridcontratados.Columns(0).Visible = False
        gridcontratados.Columns(1).Visible = True
        gridcontratados.Columns(2).Visible = False
        gridcontratados.Columns(4).Visible = False
        gridcontratados.Columns(5).Visible = False
        gridcontratados.Columns(6).Visible = True
        gridcontratados.Columns(7).Visible = False
        gridcontratados.Columns(8).Visible = False

        ' Same range as Button6 but keeps rows with finalizado 'true' and encerrado 'false'.
        var3 = banco.Consulta("select * from pacoteDN where datapacoteDN BETWEEN   '" & ref2 & "' and '" & fin2 & "' and finalizado='true' and encerrado='false' order by nomecliente")

        For i = 0 To var3.Rows.Count - 1
            ' Eight values fill the eight text columns in source order 0 to 7 and the button cell
            ' takes its text from the column; values 5 to 7 go in without ToString, so a DBNull
            ' stays DBNull in the cell.
            gridcontratados.Rows.Add(var3.Rows(i)(0).ToString, var3.Rows(i)(1).ToString, var3.Rows(i)(2).ToString, var3.Rows(i)(3).ToString, var3.Rows(i)(4).ToString, var3.Rows(i)(5), var3.Rows(i)(6), var3.Rows(i)(7))

        Next
    End Sub

    Private Sub CheckedListBox2_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox2.ParentChanged

    End Sub

    Private Sub CheckedListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox2.SelectedIndexChanged

    End Sub

    Private Sub gradejobs_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gradejobs.MouseWheel

    End Sub


End Class
