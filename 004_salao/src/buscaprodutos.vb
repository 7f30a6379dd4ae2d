' Lets the user look up an active product and send its id back to the product registration form.
' On load, the product query runs through Clsbanco and the result is cached in tabletinha, then
' the grid is rebuilt with four columns. Typing filters that cache by name and falls back to an id
' lookup in Form1.produtos. A double-click writes the chosen id into a cadastroproduto field
' picked by seletor and campo, then closes the form. The load handler must run before any
' filtering, because the text handler reads tabletinha.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports salao.Clsbanco
Public Class buscaprodutos

    Dim sql As String
    Dim objds As New DataSet
    Dim objdt As New DataTable
    ''' <summary>
    ''' Set by the caller before the form is shown. The value "codbarras" switches the double-click
    ''' into range mode, and campo then picks the target field.
    ''' </summary>
    Public seletor As String
    Public campo As Integer

    Dim banco As New Clsbanco

    ''' <summary>
    ''' Cache of the load query's result. Every name search runs against it in memory, without going
    ''' back to the database.
    ''' </summary>
    Dim tabletinha As DataTable
    ''' <summary>
    ''' Each call empties and refills the shared objds, so a table returned earlier is replaced by
    ''' the next query's result.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable

        Dim objcn As New MySqlConnection(conexao)
        Dim objda As MySqlDataAdapter
        objda = New MySqlDataAdapter(sqlX, objcn)
        objds.Tables.Clear()
        objda.Fill(objds)
        objdt = objds.Tables(0)
        Return objdt
    End Function


    Private Sub buscaprodutos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Inactive products and code '02' are excluded here, so every later search of the cache
        ' sees only these rows, sorted by name.
        sql = "Select idproduto, nome,tipo,codigo,ativo from produtos where ativo='True' and codigo <> '02' order by nome "
        tabletinha = banco.Consulta(sql)
        Dim producao As DataRow()
        producao = tabletinha.Select("ativo='True'")
        ' Clearing the columns first keeps them from being added twice when this handler runs
        ' again from the text box.
        DgdGrade.Columns.Clear()
        DgdGrade.DataSource = Nothing

        Dim dataCOLUNA1 = New DataGridViewTextBoxColumn()
        dataCOLUNA1.Name = "idproduto"
        dataCOLUNA1.HeaderText = "Nº Produto"
        dataCOLUNA1.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA1)

        Dim dataCOLUNA2 = New DataGridViewTextBoxColumn()
        dataCOLUNA2.Name = "nome"
        dataCOLUNA2.HeaderText = "Nome Produto"
        dataCOLUNA2.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA2)

        Dim dataCOLUNA3 = New DataGridViewTextBoxColumn()
        dataCOLUNA3.Name = "embalagem"
        dataCOLUNA3.HeaderText = "Embalagem"
        dataCOLUNA3.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA3)

        Dim dataCOLUNA4 = New DataGridViewTextBoxColumn()
        dataCOLUNA4.Name = "codigo"
        dataCOLUNA4.HeaderText = "Código Produto"
        dataCOLUNA4.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA4)

        ' Columns are addressed by position, so these indexes depend on the order the columns were
        ' added above.
        DgdGrade.Columns(0).Width = 85
        DgdGrade.Columns(1).Width = 175
        DgdGrade.Columns(2).Width = 100
        DgdGrade.Columns(2).Visible = False
        DgdGrade.Columns(3).Width = 200

        Dim i As Integer
        For i = 0 To tabletinha.Rows.Count - 1
            ' Items follow the SELECT order. The hidden "embalagem" column therefore receives
            ' tipo, and "codigo" receives codigo.
            Me.DgdGrade.Rows.Add(tabletinha.Rows(i).Item(0), tabletinha.Rows(i).Item(1), tabletinha.Rows(i).Item(2), tabletinha.Rows(i).Item(3))
        Next

    End Sub

    Private Sub TxtCampo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCampo.TextChanged
        ' Emptying the box reloads from the database. The code then carries on, and LIKE '%%'
        ' matches every cached row, so the grid is rebuilt with all of them.
        If TxtCampo.Text = "" Then
            buscaprodutos_Load(sender, e)
        End If
        DgdGrade.Columns.Clear()
        DgdGrade.DataSource = Nothing

        ' Doubling quotes keeps the text valid inside the Select expression's string literal; for
        ' example, d'agua becomes d''agua.
        Dim filtro As String = TxtCampo.Text.Replace("'", "''")
        ' Wildcard and bracket characters are wrapped in brackets so LIKE treats them literally.
        Dim filtroLike As String = System.Text.RegularExpressions.Regex.Replace(filtro, "[\[\]\*%]", "[$0]")
        ' AND binds before OR, so the codigo test applies only to the exact-name comparison.
        Dim r As DataRow() = tabletinha.Select("nome LIKE '%" & filtroLike & "%' OR nome ='" & filtro & "' and codigo='02'")

        ' When no name matches and the text is numeric, the product id is tried against
        ' Form1.produtos. If that also finds nothing, the handler exits, leaving the grid with no
        ' columns.
        If r.Length = 0 Then
            If IsNumeric(TxtCampo.Text) = True Then
                r = Form1.produtos.Select("idproduto ='" & TxtCampo.Text & "' and codigo <>  '02'")
            End If
            If r.Length = 0 Then
                Exit Sub
            End If


        End If



        Dim dataCOLUNA1 = New DataGridViewTextBoxColumn()
        dataCOLUNA1.Name = "idproduto"
        dataCOLUNA1.HeaderText = "Nº Produto"
        dataCOLUNA1.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA1)

        Dim dataCOLUNA2 = New DataGridViewTextBoxColumn()
        dataCOLUNA2.Name = "nome"
        dataCOLUNA2.HeaderText = "Nome Produto"
        dataCOLUNA2.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA2)

        Dim dataCOLUNA3 = New DataGridViewTextBoxColumn()
        dataCOLUNA3.Name = "embalagem"
        dataCOLUNA3.HeaderText = "Embalagem"
        dataCOLUNA3.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA3)

        Dim dataCOLUNA4 = New DataGridViewTextBoxColumn()
        dataCOLUNA4.Name = "codigo"
        dataCOLUNA4.HeaderText = "Código Produto"
        dataCOLUNA4.CellTemplate = New DataGridViewTextBoxCell()
        Me.DgdGrade.Columns.Add(dataCOLUNA4)

        DgdGrade.Columns(0).Width = 85
        DgdGrade.Columns(1).Width = 175
        DgdGrade.Columns(2).Width = 100
        DgdGrade.Columns(3).Width = 200




        Dim i As Integer
        For i = 0 To r.Length - 1
            Me.DgdGrade.Rows.Add(r(i).Item(0), r(i).Item(1), r(i).Item(2), r(i).Item(3))
        Next

        DgdGrade.Columns(2).Visible = False


    End Sub

    Private Sub DgdGrade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellDoubleClick
        If seletor <> "codbarras" Then
            ' CurrentRow is read below, so an empty grid is skipped.
            If DgdGrade.Rows.Count <> 0 Then
                cadastroproduto.TextBox2.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                ' Calling the Leave handler directly makes the registration form act on the new id
                ' without a focus change.
                cadastroproduto.TextBox2_Leave(sender, e)
                Me.Close()
            End If
        Else


            If campo = 1 Then
                cadastroproduto.txtitini.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                Me.Close()
            Else
                cadastroproduto.txtinifin.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                Me.Close()
            End If
        End If


    End Sub

    Private Sub DgdGrade_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellContentClick

    End Sub
End Class
