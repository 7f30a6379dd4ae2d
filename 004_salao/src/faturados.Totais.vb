' Binds a table of billed items to the gradeos grid and recalculates each item's discount and
' commission. mostrar_faturados and recebidos add an image column holding Form1's logo to the
' passed table and bind it to the grid. They then append the shared chk column, hide and lock
' columns by index, and call soma, consultacaixa and array in that order. mostrar_total2 and
' mostrar_total walk rows grouped by an id and rewrite each item's desconto and subtotal in the
' passed DataTable. mostrar_total also queries agenda and caixa through Clsbanco and adds the
' group commissions to labelcomi.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Billed-but-not-received view: cells 1 and 2 stay editable and the action reads RECEBER. The
    ''' passed table gains an "imagem" column, so the same table cannot be passed twice, because
    ''' DataColumnCollection.Add rejects a duplicate column name.
    ''' </summary>
    Private Sub mostrar_faturados(var As Object)
        qtd.Text = ""
        Dim col As Object
        Dim row As Integer = 0
        Button12.Visible = False
        btfaturar.Visible = False
        ' DefaultValue puts the first cell of Form1.tablogo into every row, or an empty byte array
        ' when tablogo has no rows.
        col = New DataColumn
        col.dataType = System.Type.GetType("System.Byte[]")
        col.AllowDBNull = True
        col.ColumnName = "imagem"
        If Form1.tablogo.Rows.Count > 0 Then
            col.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            col.DefaultValue = New Byte() {}
        End If
        var.Columns.Add(col)

        ' Binding comes after the column is added, so the grid also generates a column for imagem.
        gradeos.DataSource = var
        colunasimagem(gradeos)
        ' chk is bound to the table's "rec" field and left writable, so ticking a row writes into
        ' that field.
        chk.HeaderText = "Recebido"
        chk.DataPropertyName = "rec"
        chk.Name = "Checkbox"
        chk.ReadOnly = False
        btacao.Text = "RECEBER"
        gradeos.Columns.AddRange(New DataGridViewColumn() {chk})
        ' These indices count the generated columns plus chk, which is appended last. The grid
        ' must therefore end up with at least 17 columns, or Columns(16) throws.
        gradeos.Columns(0).Visible = False
        gradeos.Columns(4).Visible = False
        gradeos.Columns(7).Visible = False
        gradeos.Columns(8).Visible = False
        gradeos.Columns(10).Visible = False
        gradeos.Columns(11).Visible = False
        gradeos.Columns(12).Visible = False
        gradeos.Columns(13).Visible = False
        gradeos.Columns(14).Visible = False
        gradeos.Columns(15).Visible = False
        gradeos.Columns(16).Visible = False
        gradeos.Columns(14).Width = 50
        gradeos.Columns(15).Width = 60
        ' Only cells 1 and 2 of each row are left editable; cells 3 to 9 are locked row by row.
        For row = 0 To gradeos.Rows.Count - 1
            gradeos.Rows(row).Cells(1).ReadOnly = False
            gradeos.Rows(row).Cells(2).ReadOnly = False
            gradeos.Rows(row).Cells(3).ReadOnly = True
            gradeos.Rows(row).Cells(4).ReadOnly = True
            gradeos.Rows(row).Cells(5).ReadOnly = True
            gradeos.Rows(row).Cells(6).ReadOnly = True
            gradeos.Rows(row).Cells(7).ReadOnly = True
            gradeos.Rows(row).Cells(8).ReadOnly = True
            gradeos.Rows(row).Cells(9).ReadOnly = True

        Next
        ' Whether the action buttons show depends on varfatu, not on the table just bound.
        If varfatu.Rows.Count > 0 Then
            btacao.Visible = True

            Button12.Visible = True
            Button12.Text = "Remover do Faturado"
        End If


        qtd.Text = gradeos.Rows.Count & " encontrado(s) faturados"
        ' These refreshes run only after the grid is bound and configured.
        soma()
        consultacaixa()
        array()
    End Sub
    ''' <summary>
    ''' Same grid setup as mostrar_faturados, but with all cells read-only and the action button set to
    ''' CANCELAR.
    ''' </summary>
    Private Sub recebidos(var As Object)
        qtd.Text = ""
        Dim col As Object
        Dim row As Integer = 0
        Button12.Visible = False
        btfaturar.Visible = False
        col = New DataColumn
        col.dataType = System.Type.GetType("System.Byte[]")
        col.AllowDBNull = True
        col.ColumnName = "imagem"
        If Form1.tablogo.Rows.Count > 0 Then
            col.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            col.DefaultValue = New Byte() {}
        End If
        var.Columns.Add(col)

        gradeos.DataSource = var
        colunasimagem(gradeos)
        chk.HeaderText = "Recebido"
        chk.DataPropertyName = "rec"
        ' Besides the locked cells, this view differs from mostrar_faturados in the column Name,
        ' which is "Checrec" instead of "Checkbox", and in leaving column 14's width unset.
        chk.Name = "Checrec"
        chk.ReadOnly = False
        btacao.Text = "CANCELAR"
        gradeos.Columns.AddRange(New DataGridViewColumn() {chk})
        gradeos.Columns(0).Visible = False
        gradeos.Columns(4).Visible = False
        gradeos.Columns(7).Visible = False
        gradeos.Columns(8).Visible = False
        gradeos.Columns(10).Visible = False
        gradeos.Columns(11).Visible = False
        gradeos.Columns(12).Visible = False
        gradeos.Columns(13).Visible = False
        gradeos.Columns(14).Visible = False
        gradeos.Columns(15).Visible = False
        gradeos.Columns(16).Visible = False
        gradeos.Columns(15).Width = 60
        For row = 0 To gradeos.Rows.Count - 1
            gradeos.Rows(row).Cells(1).ReadOnly = True
            gradeos.Rows(row).Cells(2).ReadOnly = True
            gradeos.Rows(row).Cells(3).ReadOnly = True
            gradeos.Rows(row).Cells(4).ReadOnly = True
            gradeos.Rows(row).Cells(5).ReadOnly = True
            gradeos.Rows(row).Cells(6).ReadOnly = True
            gradeos.Rows(row).Cells(7).ReadOnly = True
            gradeos.Rows(row).Cells(8).ReadOnly = True
            gradeos.Rows(row).Cells(9).ReadOnly = True
        Next
        If varfatu.Rows.Count > 0 Then
            btacao.Visible = True
            Button12.Visible = False
        End If
        ' Button12 ends hidden whatever varfatu holds; only btacao depends on it.
        Button12.Visible = False

        qtd.Text = gradeos.Rows.Count & " encontrado(s) recebido(s)"
        soma()
        consultacaixa()
        array()
    End Sub
    ''' <summary>
    ''' Spreads each agenda's discount over its items in proportion to item value and writes the new
    ''' desconto and subtotal back into var.
    ''' </summary>
    Public Sub mostrar_total2(var As DataTable)
        Dim ultimo As Integer
        Dim soma As Decimal
        Dim desp As Integer
        Dim vanterior As Integer
        Dim anterior As Decimal
        Dim desconto As Decimal
        Dim valor As Decimal
        Dim desperc As Decimal
        Dim subtotal As Decimal
        Dim i As Integer = 0
        For i = 0 To var.Rows.Count - 1
            ' Column 3 is the agenda id. ultimo starts at 0, so a group is recomputed whenever the
            ' id changes from the previous row. Rows of one agenda must therefore be adjacent, or
            ' their already-rewritten values are reprocessed.
            desp = var.Rows(i)(3)
            If ultimo <> desp Then
                ' Example: desconto 10 and subtotal 100 give a ratio of 0.1, so an item worth 40
                ' gets desconto 4 and subtotal 36.
                For Each x As System.Data.DataRow In var.Select("idagenda = '" & desp & "'")

                    If IsDBNull(x.Item("comiajudante")) Then
                        vanterior = 0
                    Else
                        vanterior = x.Item("comiajudante")
                    End If
                    desconto = x.Item("desconto")
                    If desconto = 0 Then
                        subtotal = x.Item("valor_itenspedido")
                        anterior = x.Item("valor_itenspedido")
                    Else
                        valor = x.Item("subtotal")
                        ' A zero subtotal is replaced by 1 to avoid dividing by zero.
                        If valor = 0 Then valor = 1
                        desperc = desconto / valor
                        desconto = x.Item("valor_itenspedido") * desperc
                        x.Item("desconto") = desconto
                        subtotal = x.Item("valor_itenspedido") - desconto
                        x.Item("subtotal") = subtotal
                    End If
                    soma = soma + subtotal
                    ultimo = desp
                Next
            Else
                ' Rows with id 0 reach this branch because ultimo starts at 0. Each such row
                ' reprocesses every id-0 row.
                If desp = 0 Then
                    For Each x As System.Data.DataRow In var.Select("idagenda = '" & desp & "'")
                        desconto = x.Item("desconto")
                        If desconto = 0 Then
                            subtotal = x.Item("valor_itenspedido")
                            anterior = x.Item("valor_itenspedido")
                        Else
                            valor = x.Item("subtotal")
                            desperc = desconto / valor
                            desconto = x.Item("valor_itenspedido") * desperc
                            x.Item("desconto") = desconto
                            subtotal = x.Item("valor_itenspedido") - desconto
                            x.Item("subtotal") = subtotal
                        End If
                        soma = soma + subtotal
                        ultimo = desp
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Groups rows by relacao_caixa and, when one cash entry covers several agenda entries, spreads
    ''' that entry's discount over the items. It then computes each item's commission and the
    ''' helper's share of it, and adds both to labelcomi.
    ''' </summary>
    Public Sub mostrar_total(var As DataTable)
        Dim Clsop As New Clsbanco
        Dim ultimo = 0
        Dim desconto As Decimal
        Dim desperc As Decimal
        Dim valor As Decimal
        Dim subtotal As Decimal
        Dim desp As Integer
        Dim gdesp As Decimal
        Dim novosubtotal As Decimal
        Dim subtdespanter As Decimal
        Dim subtdesp As Decimal
        Dim subtotal_subtdespsubtotal As Decimal
        Dim subtdespsubtotal As Decimal
        Dim i As Integer = 0
        Dim Comiaj As Decimal
        Dim comiaj_locacao As Decimal
        Dim subtcomi As Decimal
        Dim vanterior As Integer
        Dim somar As Boolean
        Dim totalcomi As Decimal
        Dim totalajudante As Decimal
        Dim totalcol14 As Decimal
        Dim totalcol15 As Decimal


        For i = 0 To var.Rows.Count - 1
            ' Column 1 is the relacao_caixa key used for grouping.
            desp = var.Rows(i)(1)

            Dim perc
            If ultimo <> desp Then
                For Each x As System.Data.DataRow In var.Select("relacao_caixa = '" & desp & "'")

                    gdesp = 0
                    ' Scans the group for a discounted item. The spread below only happens when at
                    ' least one item carries a discount.
                    For Each s As System.Data.DataRow In var.Select("relacao_caixa = '" & desp & "'")

                        If s("Desconto") > 0 Then
                            gdesp = gdesp + s("valor_itenspedido")
                            ' Counts the agenda entries tied to this cash entry. The spread
                            ' applies only when more than one shares it.
                            Sqlstring = "select count(idagenda) from agenda where relacao_caixa='" & desp & "'"
                            Dim tt As DataTable
                            tt = Clsop.Consulta(Sqlstring)
                            Dim tot As Integer = tt.Rows(0)(0)
                            If tot > 1 Then

                                ' Columns 2 and 3 of the caixa row give the percentage. For
                                ' example, 200 and 20 give perc 10, so an item of 50 gets Desconto
                                ' 5 and subtotal 45.
                                Dim tota As DataTable = Clsop.Consulta("select * from caixa where relacao_agenda='" & desp & "'")
                                Dim totca, toti As Object
                                totca = tota.Rows(0)(2)
                                toti = tota.Rows(0)(3)
                                perc = (toti / totca) * 100
                                For Each r As System.Data.DataRow In var.Select("relacao_caixa = '" & desp & "'")
                                    somar = True
                                    Dim dsperc As Decimal = r("valor_itenspedido") * perc

                                    r("Desconto") = dsperc / 100
                                    novosubtotal = r("valor_itenspedido") - r("Desconto")
                                    r("subtotal") = novosubtotal
                                    Dim dd = r("desconto")


                                    gdesp = r("subtotal")

                                    If gdesp = 0 Then gdesp = 1
                                    subtdespanter = r("desconto")

                                    r("subtotal") = novosubtotal
                                    r("Desconto") = subtdespanter

                                    subtdesp = subtdesp + r("subtotal")
                                    subtotal_subtdespsubtotal = subtotal_subtdespsubtotal + r("valor_itenspedido")
                                Next

                                ' One spread covers the whole group, so scanning stops after the
                                ' first discounted item.
                                Exit For
                            End If
                        End If

                    Next
                    ' A null helper percentage counts as no helper share.
                    If IsDBNull(x.Item("comiajudante")) Then
                        Comiaj = 0
                    Else
                        Comiaj = x.Item("comiajudante")
                    End If
                    desconto = x.Item("desconto")
                    ' Without a discount, the subtotal already in the row is used as is.
                    If desconto = 0 Then
                        subtotal = x.Item("subtotal")
                        desconto = x.Item("subtotal")
                    Else
                        If gdesp = 0 Then gdesp = 1
                        subtotal = x.Item("valor_itenspedido") - x.Item("Desconto")
                        x.Item("subtotal") = subtotal
                    End If
                    subtdespsubtotal = subtdespsubtotal + subtotal
                    ' Commission is subtotal times comi percent. For example, subtotal 100 at comi
                    ' 40 gives 40; with comiajudante 25 the helper gets 10 and the rest is 30.
                    subtcomi = (x("subtotal") * x("comi")) / 100

                    If Comiaj > 0 Then
                        comiaj_locacao = (subtcomi * Comiaj) / 100
                        subtcomi = subtcomi - comiaj_locacao
                    End If
                    ' When there is a helper, only the reduced commission goes to totalcomi;
                    ' otherwise the full commission is added.
                    If comiaj_locacao > 0 Then
                        totalcomi = totalcomi + subtcomi
                    Else
                        totalcomi = totalcomi + ((x("subtotal") * x("comi")) / 100)
                    End If

                    totalajudante = totalajudante + comiaj_locacao
                    ' Reset so the next item does not inherit this item's helper share.
                    comiaj_locacao = 0
                    vanterior = 0
                    ultimo = desp
                Next
            Else
                ' Rows with relacao_caixa 0 take the ratio from the "Valor" column instead of the
                ' caixa table.
                If desp = 0 Then
                    For Each x As System.Data.DataRow In var.Select("relacao_caixa = '" & desp & "'")

                        desconto = x.Item("desconto")
                        If desconto = 0 Then
                            subtotal = x.Item("valor_itenspedido")
                            desconto = x.Item("valor_itenspedido")
                        Else
                            valor = x.Item("Valor")
                            desperc = desconto / valor
                            novosubtotal = x.Item("valor_itenspedido") * desperc
                            x.Item("desconto") = novosubtotal
                            subtotal = x.Item("valor_itenspedido") - novosubtotal
                            x.Item("subtotal") = subtotal
                        End If
                        subtdespsubtotal = subtdespsubtotal + subtotal
                        ultimo = desp
                    Next
                End If
            End If

            totalcol14 = totalcol14 + var.Rows(i)(14)
            totalcol15 = totalcol15 + var.Rows(i)(15)

        Next

        ' Adds onto the value already in the label, so repeated calls accumulate. The helper's
        ' share and the remaining commission are both added, which gives the full commission of
        ' the processed items.
        labelcomi.Text = Format(CDec(labelcomi.Text) + (totalajudante + totalcomi), "R$ 0.00")
    End Sub
End Class
