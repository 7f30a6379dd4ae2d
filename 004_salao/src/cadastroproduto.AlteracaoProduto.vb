Imports MySql.Data.MySqlClient

Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps only the characters whose codes are 48 to 57 (the digits), 44 (comma) or 46 (period),
    ''' checking one character at a time with Mid, so "R$ 12,50" gives "12,50". An empty input
    ''' returns "" at once, while an input with none of these characters returns NumeroAux still
    ''' unassigned, which is Nothing.
    ''' </summary>
    Function retornaSoNumero(ByVal Numero As String) As String
        Dim NumeroAux As String
        If Numero = "" Then
            retornaSoNumero = ""
            Exit Function
        End If
        Dim numerodigitos As Integer = Len(Numero)
        For i As Integer = 1 To numerodigitos
            ' And binds tighter than Or, so the test reads as (code from 48 to 57) Or code 44 Or
            ' code 46.
            If Asc(Mid(Numero, i, 1)) >= 48 And Asc(Mid(Numero, i, 1)) <= 57 Or Asc(Mid(Numero, i, 1)) = 44 Or Asc(Mid(Numero, i, 1)) = 46 Then
                NumeroAux = NumeroAux & Mid(Numero, i, 1)
            End If
        Next
        retornaSoNumero = NumeroAux
    End Function
    ''' <summary>
    ''' Switches to the product alteration panel and fills its fields from the grid's current row.
    ''' Fields come first from Form1.servicosuper, and then the initial stock is replaced from
    ''' Form1.servicogeral. It always returns Nothing.
    ''' </summary>
    Public Function resolvecliquenagrade()
        GroupBox1.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = True
        GroupBox3.Text = " ALTERAÇÃO DE PRODUTOS"
        lbtitulogeral.Text = "ALTERAÇÃO DE PRODUTOS"
        lblestoque.Text = "Estoque Inicial"
        txtestinicial.ReadOnly = True
        ' carrega_combo clears cbgrupo, so it must run before cbgrupo.Text is taken from the
        ' product row below.
        carrega_combo()

        ' An empty id cell stops here with the panel already switched, so the fields keep whatever
        ' they held before.
        If gridgrupo.CurrentRow.Cells(0).Value = Nothing Then
            Exit Function
        End If
        Dim idp As Object = gridgrupo.CurrentRow.Cells(0).Value
        Dim nomep As Object = gridgrupo.CurrentRow.Cells(1).Value

        ' idp is quoted into the filter text, and rows with codigo '02' are left out. Only the
        ' first match, linhasproduto(0), is read below.
        linhasproduto = Form1.servicosuper.Select(" idproduto= '" & idp & "' AND codigo <> '02' ")

        Dim data As Object


        If linhasproduto.Length <> 0 Then

            ' Columns are read by position. A null gives "Selecione" for group, type, location and
            ' code, 0 for the numeric boxes, and "" for maker, txtncm and notes.
            txtidproduto.Text = linhasproduto(0)(0)
            txtnomprod.Text = linhasproduto(0)(2)


            If Not IsDBNull(linhasproduto(0)(17)) Then
                cbgrupo.Text = linhasproduto(0)(17)

            Else
                cbgrupo.Text = "Selecione"
            End If

            If Not IsDBNull(linhasproduto(0)(18)) Then
                cbtipo.Text = linhasproduto(0)(18)

            Else
                cbtipo.Text = "Selecione"
            End If

            If Not IsDBNull(linhasproduto(0)(19)) Then
                txtlocal.Text = linhasproduto(0)(19)

            Else
                txtlocal.Text = "Selecione"
            End If


            If Not IsDBNull(linhasproduto(0)(1)) Then
                txtcodigoprod.Text = linhasproduto(0)(1)

            Else
                txtcodigoprod.Text = "Selecione"
            End If


            If Not IsDBNull(linhasproduto(0)(20)) Then
                txtfabricante.Text = linhasproduto(0)(20)

            Else
                txtfabricante.Text = ""

            End If

            If Not IsDBNull(linhasproduto(0)(7)) Then
                txtestmin.Text = linhasproduto(0)(7)

            Else
                txtestmin.Text = 0

            End If
            If Not IsDBNull(linhasproduto(0)(21)) Then
                txtestideal.Text = linhasproduto(0)(21)

            Else
                txtestideal.Text = 0

            End If

            If Not IsDBNull(linhasproduto(0)(4)) Then
                txtestinicial.Text = linhasproduto(0)(4)

            Else
                txtestinicial.Text = 0

            End If
            If Not IsDBNull(linhasproduto(0)(22)) Then
                txtporcentagem.Text = linhasproduto(0)(22)

            Else
                txtporcentagem.Text = 0

            End If
            If Not IsDBNull(linhasproduto(0)(23)) Then
                txtvalorvenda.Text = linhasproduto(0)(23)

            Else
                txtvalorvenda.Text = 0

            End If
            If Not IsDBNull(linhasproduto(0)(24)) Then
                txtncm.Text = linhasproduto(0)(24)

            Else
                txtncm.Text = ""

            End If

            If Not IsDBNull(linhasproduto(0)(6)) Then
                txtobs.Text = linhasproduto(0)(6)

            Else
                txtobs.Text = ""

            End If

            If Not IsDBNull(linhasproduto(0)(5)) Then
                txtvalorcusto.Text = linhasproduto(0)(5)

            Else
                txtvalorcusto.Text = 0

            End If

            ' Column 25 is compared to True, and any other value unchecks ckativo.
            data = linhasproduto(0)(25)

            If data = True Then

                ckativo.Checked = True
            Else

                ckativo.Checked = False
            End If

        Else

        End If

        ' The second lookup has no codigo filter, and its column 4 overwrites the stock shown from
        ' servicosuper. With no row the stock shows 0.
        linhasproduto = Form1.servicogeral.Select(" idproduto= '" & idp & "' ")


        If linhasproduto.Length = 0 Then


            txtestinicial.Text = 0


        Else


            data = linhasproduto(0)(4)
            ' Cx, Un, Lt, Sc and Pct go through CInt, which rounds to an integer, so 3.6 shows as
            ' 4. Dz, kg, g, L, Cm, M and ml keep decimals through CDec. The first test reads
            ' cbtipo and the rest read textapresentacao, all case-sensitive. A unit matching none
            ' leaves the servicosuper value.
            If cbtipo.Text = "Cx" Then


                txtestinicial.Text = CInt(data)

            End If
            If textapresentacao.Text = "Un" Then


                txtestinicial.Text = CInt(data)

            End If
            If textapresentacao.Text = "Dz" Then


                txtestinicial.Text = CDec(data)

            End If

            If textapresentacao.Text = "kg" Then


                txtestinicial.Text = CDec(data)

            End If
            If textapresentacao.Text = "g" Then


                txtestinicial.Text = CDec(data)

            End If
            If textapresentacao.Text = "Lt" Then


                txtestinicial.Text = CInt(data)

            End If
            If textapresentacao.Text = "L" Then


                txtestinicial.Text = CDec(data)

            End If
            If textapresentacao.Text = "Cm" Then


                txtestinicial.Text = CDec(data)

            End If
            If textapresentacao.Text = "M" Then


                txtestinicial.Text = CDec(data)

            End If
            If textapresentacao.Text = "Sc" Then


                txtestinicial.Text = CInt(data)

            End If
            If textapresentacao.Text = "Pct" Then


                txtestinicial.Text = CInt(data)

            End If

            If textapresentacao.Text = "ml" Then


                txtestinicial.Text = CDec(data)

            End If

        End If

        Return Nothing


    End Function
    ''' <summary>
    ''' Any exception from reading SelectedValue is swallowed, and escolhapacote keeps its previous
    ''' value.
    ''' </summary>
    Private Sub cbpacote_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbpacote.SelectedIndexChanged
        Try
            escolhapacote = cbpacote.SelectedValue
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The link hides itself after one click. If the font file is not in the local folder,
    ''' DownloadFile fetches it with a progress dialog, a 500 ms connection timeout and overwrite
    ''' on. Either way, Process.Start then opens the file with the program Windows associates with
    ''' its type.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        LinkLabel1.Visible = False
        Dim arquivo_existe As Boolean


        If Not System.IO.File.Exists("C:/BririTra/FREE3OF9.TTF") Then
            arquivo_existe = False


            My.Computer.Network.DownloadFile("http://www.vendor-site.example/programa2/Fonts/FREE3OF9.TTF", _
"C:/BririTra/FREE3OF9.TTF", _
"", "", True, 500, True)

            System.Diagnostics.Process.Start("C:/BririTra/FREE3OF9.TTF")

        Else
            arquivo_existe = True

            System.Diagnostics.Process.Start("C:/BririTra/FREE3OF9.TTF")

        End If



    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Dim datota As Date
        Dim datotaz As Date

        ' Clearing the columns also drops the old rows, so an empty or failed search leaves an
        ' empty grid.
        grademovimento.Columns.Clear()
        If datainicial.Text <> "" And datafinal.Text <> "" Then
            Try
                datotaz = CDate(datainicial.Text)
                Dim inicio As Object
                ' CDate parses the typed text in the current culture. Format turns it into
                ' yyyyMMdd text, whose string order matches date order for BETWEEN.
                inicio = Format(datotaz, "yyyyMMdd")

                datota = CDate(datafinal.Text)
                Dim fim As Object
                fim = Format(datota, "yyyyMMdd")


                If cbopro.Text = "Todos" And centrodecusto.Text = "Todos" Then
                    var = banco.Consulta("select *  from entradaprodutosestoque where data BETWEEN  '" & inicio & "' and '" & fim & "'  order by data desc")
                ElseIf cbopro.Text = "Todos" And centrodecusto.Text <> "Todos" Then
                    var = banco.Consulta("select * from entradaprodutosestoque where data BETWEEN  '" & inicio & "' and '" & fim & "' and centrodecusto= '" & MySqlHelper.EscapeString(centrodecusto.Text) & "' order by data desc")
                ElseIf cbopro.Text <> "Todos" And centrodecusto.Text = "Todos" Then
                    var = banco.Consulta("select *  from entradaprodutosestoque where data BETWEEN  '" & inicio & "' and '" & fim & "' and nomedoproduto= '" & MySqlHelper.EscapeString(cbopro.Text) & "' order by data desc")
                ElseIf cbopro.Text <> "Todos" And centrodecusto.Text <> "Todos" Then
                    var = banco.Consulta("select *  from entradaprodutosestoque where data BETWEEN  '" & inicio & "' and '" & fim & "' and nomedoproduto= '" & MySqlHelper.EscapeString(cbopro.Text) & "'  and centrodecusto= '" & MySqlHelper.EscapeString(centrodecusto.Text) & "' order by data desc")
                End If

                ' The columns are rebuilt on every search. Rows are added by position rather than
                ' bound, so the order of these six columns must match the order of values in
                ' Rows.Add.
                Dim idproproduto As New DataGridViewTextBoxColumn
                idproproduto.DataPropertyName = "PropertyName"
                idproproduto.HeaderText = "Data"
                idproproduto.Name = "data"
                grademovimento.Columns.Add(idproproduto)

                Dim produtor As New DataGridViewTextBoxColumn
                produtor.DataPropertyName = "Produto"
                produtor.HeaderText = "Produto"
                produtor.Name = "produto"
                grademovimento.Columns.Add(produtor)

                Dim vlcusto As New DataGridViewTextBoxColumn
                vlcusto.DataPropertyName = "vc"
                vlcusto.HeaderText = "Vl Custo"
                vlcusto.Name = "vlcusto"
                grademovimento.Columns.Add(vlcusto)

                Dim vlt As New DataGridViewTextBoxColumn
                vlt.DataPropertyName = "vt"
                vlt.HeaderText = "Vl Total"
                vlt.Name = "vltotal"
                grademovimento.Columns.Add(vlt)
                Dim qtd As New DataGridViewTextBoxColumn
                qtd.DataPropertyName = "qtdcomprada"
                qtd.HeaderText = "Qtd Comprada"
                qtd.Name = "qtdcomprada"
                grademovimento.Columns.Add(qtd)
                Dim qtda As New DataGridViewTextBoxColumn
                qtda.DataPropertyName = "qtdatual"
                qtda.HeaderText = "Qtd Atual"
                qtda.Name = "qtdatual"
                grademovimento.Columns.Add(qtda)


                If var.Rows.Count <> 0 Then
                    ' preenchendo o grid com base na consulta de dados na tabela
                    For i = 0 To var.Rows.Count - 1
                        ' Result columns 6, 2, 11, 12, 18 and 10 fill Data, Produto, Vl Custo, Vl
                        ' Total, Qtd Comprada and Qtd Atual.
                        grademovimento.Rows.Add(var.Rows(i).Item(6).ToString, var.Rows(i).Item(2), var.Rows(i).Item(11), var.Rows(i).Item(12), var.Rows(i).Item(18), var.Rows(i).Item(10))

                    Next

                End If

            Catch ex As Exception
                ' A bad date, a failed query or a failed row all end here with the same "nothing
                ' found" message. The columns may already have been added by then.
                MessageBox.Show("Nada encontrado na faixa selecionada")
            End Try

        End If

        If grademovimento.Rows.Count = 0 Then
            Exit Sub
        End If

        ' arrayprod runs only when the grid holds rows.
        arrayprod()



    End Sub
    Sub profcombo()
        Dim select0 As String
        Dim i As Integer
        select0 = "select distinct nomedoproduto from entradaprodutosestoque order by nomedoproduto"
        ' Product names come from the distinct names in entradaprodutosestoque, so only products
        ' with at least one stock entry are offered.
        var = banco.Consulta(select0)

        cbopro.Items.Clear()

        cbopro.Items.Add("Todos")
        If var.Rows.Count <> 0 Then
            Dim nlinha As DataRow
            For i = 0 To var.Rows.Count - 1
                nlinha = var.Rows(i)
                cbopro.Items.Add(nlinha("nomedoproduto"))

            Next

            cbopro.Enabled = True
            Try
                cbopro.Text = cbopro.Items(0).ToString
            Catch

            End Try
        End If

        centrodecusto.DataSource = Nothing
        centrodecusto.Items.Clear()
        centrodecusto.Items.Remove(centrodecusto.DisplayMember)
        unica = Form1.centrodecustos
        If unica.Rows.Count <> 0 Then
            centrodecusto.Items.Add("Todos")
            Dim nlinha As DataRow
            For i = 0 To unica.Rows.Count - 1
                nlinha = unica.Rows(i)
                centrodecusto.Items.Add(nlinha("nomecentro"))
            Next

            centrodecusto.Enabled = True
            centrodecusto.SelectedIndex = 0
        Else
            ' With no cost centres the list is empty, so Items(0) throws and the empty Catch
            ' leaves the combo blank.
            Try
                centrodecusto.Text = centrodecusto.Items(0).ToString
            Catch

            End Try
        End If
    End Sub
End Class
