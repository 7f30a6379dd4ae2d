' Backs a vehicle-expense form with three tabs: maintenance (0), fuel (1) and fines (2). Menu
' handlers branch on TabControl1.SelectedIndex to delete, clear, reload or show the report panel
' for the current tab. The private routines build SQL strings from the form fields, escape text
' through textoSql, and run them through banco. A fuel search fills the class field tab from a
' filtered query, adds a logo image column and binds it to the grid; array() then copies it into
' rel before soma() and corrige() run. Dates go into SQL as yyyy-MM-dd for writes and yyyyMMdd for
' the search range, and decimals have commas turned into dots.
Imports Zen.Barcode
Imports System.Drawing.Printing
Imports System.Data.OleDb
Partial Public Class abastece
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every editable field of the fine form back to the multas row whose idmulta equals
    ''' TextBox7, then confirms with a message. Nothing here catches exceptions, so a failure from
    ''' the parse or from banco.EXECUTAR_COMANDO propagates to the caller.
    ''' </summary>
    Private Function atualiza_multa()
        Dim sql As String
        ' The round trip through ToShortDateString drops the time of day, so only the date reaches
        ' the yyyy-MM-dd literals below.
        Dim ven As Date = multavencimento.Value.ToShortDateString
        Dim venc As Date = datamulta.Value.ToShortDateString
        Dim pag As Date = datapagamento.Value.ToShortDateString
        ' A blank amount is stored as 0, as insere_multa does.
        Dim gast As Decimal
        ' CDec follows the current culture, so non-numeric text throws here before any SQL is
        ' built.
        If multagasto.Text <> "" Then gast = CDec(multagasto.Text)


        ' dia takes its date from datamulta and vencimento from multavencimento; the row is chosen
        ' by TextBox7.
        sql = " update multas set " _
                & " veiculo = '" & textoSql(cbveiculo2.Text) & "'  ," _
                & " dia = '" & Format(venc, "yyyy-MM-dd") & "'  ," _
                & " horario           = '" & textoSql(Me.horario.Text) & "'  ," _
                & " local           = '" & textoSql(Me.local.Text) & "'  ," _
                & " natureza              = '" & textoSql(Me.natureza.Text) & "'  ," _
                & " infracao              = '" & textoSql(Me.infracao.Text) & "'  ," _
                & " condutor              = '" & textoSql(Me.cbcondutor.Text) & "'  ," _
                & " vencimento            = '" & Format(ven, "yyyy-MM-dd") & "'  ," _
                & " pagamento              = '" & Format(pag, "yyyy-MM-dd") & "'  ," _
                & " gasto              = '" & Replace(gast, ",", ".") & "'  ," _
                & " placa              = '" & textoSql(Me.multaplaca.Text) & "'  where idmulta = '" & textoSql(Me.TextBox7.Text) & "'"


        ' gasto is written by turning the decimal into text and swapping a comma for a dot, so
        ' 12,50 under a comma-decimal culture goes in as 12.50.
        banco.EXECUTAR_COMANDO(sql)

        ' Reached only when EXECUTAR_COMANDO returns without throwing.
        MessageBox.Show("Multa atualizada com sucesso")
    End Function

    ''' <summary>
    ''' Every form text value placed inside quoted SQL in this class passes through here. Nothing
    ''' becomes empty text, and anything else has quotes and backslashes escaped by
    ''' MySqlHelper.EscapeString, so a value such as d'agua keeps its quote inside the literal.
    ''' </summary>
    Private Shared Function textoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function



    ''' <summary>
    ''' Inserts a fuel record from the z-suffixed fields using the id typed in idabastecimentoz. It
    ''' then reads max(idabastecimento) back into that box, and editar_despesa and the delete
    ''' handler use that box as their key.
    ''' </summary>
    Private Function incluir_despesa()
        Dim vencimento As Date = vencimentoz.Value.ToShortDateString


        ' precoz and gastoz must parse as decimals, so a blank or non-numeric box throws before
        ' the insert. The Replace that follows works on the decimal already turned back into text,
        ' which CDec then parses again.
        Dim preco As Decimal = CDec(precoz.Text)
        preco = CDec(Replace(preco, "R$ ", ""))
        Dim gasto As Decimal = CDec(gastoz.Text)
        gasto = CDec(Replace(gasto, "R$ ", ""))
        ' hodometro and litros go in as their raw text with commas swapped for dots, so 1234,5
        ' becomes 1234.5. preco and gasto are rebuilt from their decimal values instead.
        sqlstring = "insert into abastecimento (idabastecimento,   data,  posto,      tpcomb, preco,    hodometro,    gasto,    litros,    veiculo    ) values ('" & textoSql(idabastecimentoz.Text) & "','" & Format(vencimento, "yyyy-MM-dd") & "','" & textoSql(cbpostoz.Text) & "','" & textoSql(cbcombz.Text) & "','" & Replace(preco, ",", ".") & "','" & textoSql(Replace(hodometroz.Text, ",", ".")) & "','" & Replace(gasto, ",", ".") & "','" & textoSql(Replace(litrosz.Text, ",", ".")) & "','" & textoSql(cbveiculosz.Text) & "')"
        executarcomando(sqlstring)

        Dim tab As New DataTable
        tab.Clear()
        ' This local tab shadows the class field, so the lookup leaves the fuel search results
        ' untouched.
        tab = banco.Consulta("select max(idabastecimento)  from abastecimento")
        If (tab.Rows.Count <> 0) Then
            idabastecimentoz.Text = tab.Rows(0).Item(0).ToString()

        End If
        MessageBox.Show("Despesa de Combustível inserido com sucesso")
    End Function


    ''' <summary>
    ''' Rewrites every column of the abastecimento row keyed by idabastecimentoz with the current
    ''' field values. The date and decimal handling match incluir_despesa, so the same parse rules
    ''' and exceptions apply.
    ''' </summary>
    Private Sub editar_despesa()
        Dim vencimento As Date = vencimentoz.Value.ToShortDateString


        Dim preco As Decimal = CDec(precoz.Text)
        Dim gasto As Decimal = CDec(gastoz.Text)
        gasto = CDec(Replace(gasto, "R$ ", ""))
        preco = CDec(Replace(preco, "R$ ", ""))


        Dim sql As String = " update abastecimento set data   = '" & Format(vencimento, "yyyy-MM-dd") & "'  ," _
                & " posto           = '" & textoSql(Me.cbpostoz.Text) & "'  ," _
                & " tpcomb           = '" & textoSql(Me.cbcombz.Text) & "'  ," _
                & " preco              = '" & Replace(preco, ",", ".") & "'  ," _
                & " hodometro              = '" & textoSql(Replace(Me.hodometroz.Text, ",", ".")) & "'  ," _
                & " gasto              = '" & Replace(gasto, ",", ".") & "'  ," _
                & " litros              = '" & textoSql(Replace(litrosz.Text, ",", ".")) & "'  ," _
                & " veiculo              = '" & textoSql(Me.cbveiculosz.Text) & "'  where idabastecimento = '" & textoSql(Me.idabastecimentoz.Text) & "'"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Despesa de Combustível atualizada com sucesso")

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Delete acts only on tab 1 (fuel) and tab 0 (maintenance); an empty id leaves without
        ' touching the database.
        If TabControl1.SelectedIndex = 1 Then
            If idabastecimentoz.Text = "" Then
                Exit Sub
            Else
                Try

                    ' A failure from banco is caught and reported instead of propagating. The form
                    ' fields stay filled whether or not the delete worked.
                    sqlstring = "delete from abastecimento where idabastecimento= '" & textoSql(idabastecimentoz.Text) & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)
                    MessageBox.Show("Despesa de Combustível removida!")
                Catch ex As Exception
                    MessageBox.Show("Não foi possível excluir a Despesa de Combustível.Tente novamente!")
                End Try
            End If
        End If
        ' The two index tests are independent, but the selected tab does not change between them,
        ' so at most one delete runs per click.
        If TabControl1.SelectedIndex = 0 Then
            If idmanutencao.Text = "" Then
                Exit Sub
            Else
                Try

                    sqlstring = "delete from manutencao where idmanutencao= '" & textoSql(idmanutencao.Text) & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)
                    MessageBox.Show("Despesa de manutenção removida!")
                Catch ex As Exception
                    MessageBox.Show("Não foi possível excluir a Despesa de Manutenção.Tente novamente!")
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' No filtering is done here, so every key typed into preco is accepted.
    ''' </summary>
    Private Sub preco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles preco.KeyPress


    End Sub

    Private Sub hodometro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hodometro.KeyPress

        ' Handled takes sonumeros' result, so the keystroke is dropped whenever that function
        ' returns True.
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click

        ' Clears the entry fields of the current tab only. Every combo goes back to
        ' Selecione.
        If TabControl1.SelectedIndex = 1 Then
            idabastecimentoz.Text = ""
            cbveiculosz.Text = "Selecione"
            cbcombz.Text = "Selecione"
            cbpostoz.Text = "Selecione"
            hodometroz.Text = ""
            precoz.Text = ""
            gastoz.Text = ""
            litrosz.Text = ""

        Else
            ' Tab 2 also blanks TextBox7, the key atualiza_multa uses to pick the row it updates.
            If TabControl1.SelectedIndex = 2 Then
                TextBox7.Text = ""
                horario.Text = ""
                local.Text = ""
                cbveiculo2.Text = "Selecione"
                natureza.Text = "Selecione"
                infracao.Text = ""
                cbcondutor.Text = "Selecione"
                multagasto.Text = ""
                multaplaca.Text = ""

            Else
                If TabControl1.SelectedIndex = 0 Then
                    Me.idmanutencao.Text = ""
                    ' entrada and saida reset to the current moment. dias and txtgasto reset to
                    ' the text 0 rather than blank.
                    entrada.Value = Date.Now
                    saida.Value = Date.Now
                    dias.Text = "0"
                    cboficina.Text = "Selecione"
                    txtgasto.Text = "0"
                    veiculo.Text = "Selecione"
                    Me.manutencao.Text = ""
                    Me.memorando.Text = ""
                End If

            End If

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        ' Clearing the id before reloading makes the reload start from an empty record. Tab 1
        ' reloads through abastece_Load, and tabs 2 and 0 through
        ' TabControl1_SelectedIndexChanged.
        panelmulta.Visible = False

        If TabControl1.SelectedIndex = 1 Then
            ' Tab 1 clears idabastecimento, not the idabastecimentoz box that the save and delete
            ' routines key on.
            idabastecimento.Text = ""

            abastece_Load(sender, e)

        Else
            If TabControl1.SelectedIndex = 2 Then
                TextBox7.Text = ""
                ' Nothing is passed for both arguments here, while the tab 0 branch forwards the
                ' menu's own sender and e.
                TabControl1_SelectedIndexChanged(Nothing, Nothing)

            Else
                If TabControl1.SelectedIndex = 0 Then
                    idmanutencao.Text = ""
                    Me.TabControl1_SelectedIndexChanged(sender, e)

                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows the report panel of the current tab and hides the other two. Any other index leaves
    ''' all three panels as they were.
    ''' </summary>
    Private Sub RELATÓRIOSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RELATÓRIOSToolStripMenuItem.Click
        If TabControl1.SelectedIndex = 1 Then
            Me.panelcombustivel.Visible = True
            Me.panelmulta.Visible = False
            Me.panelmanutencao.Visible = False
        Else
            If TabControl1.SelectedIndex = 2 Then
                Me.panelmulta.Visible = True
                Me.panelcombustivel.Visible = False
                Me.panelmanutencao.Visible = False
            Else
                If TabControl1.SelectedIndex = 0 Then
                    Me.panelmanutencao.Visible = True
                    Me.panelcombustivel.Visible = False
                    Me.panelmulta.Visible = False
                End If
            End If

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' CDate throws if the text in dataini or datafim is not a date. Both bounds become
        ' yyyyMMdd text for the BETWEEN, which includes both ends.
        Dim d1 As Date = CDate(dataini.Text)
        Dim datai As Object = Format(d1, "yyyyMMdd")
        Dim d2 As Date = CDate(datafim.Text)
        Dim dataf As Object = Format(d2, "yyyyMMdd")

        If cbvei.Text = "Todos" And cbpos.Text = "Todos" And cbtp.Text = "Todos" Then
            tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "'")
        Else

            If cbvei.Text = "Todos" And cbpos.Text <> "Todos" And cbtp.Text = "Todos" Then
                tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "' and posto='" & textoSql(cbpos.Text) & "'   ")
            Else

                If cbvei.Text = "Todos" And cbpos.Text = "Todos" And cbtp.Text <> "Todos" Then
                    tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "' and tpcomb='" & textoSql(cbtp.Text) & "'   ")
                Else

                    If cbvei.Text <> "Todos" And cbpos.Text = "Todos" And cbtp.Text = "Todos" Then
                        tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "' and veiculo='" & textoSql(cbvei.Text) & "' ")
                    Else

                        If cbvei.Text = "Todos" And cbpos.Text <> "Todos" And cbtp.Text <> "Todos" Then
                            tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "' and tpcomb='" & textoSql(cbtp.Text) & "'  and posto='" & textoSql(cbpos.Text) & "' ")
                        Else

                            If cbvei.Text <> "Todos" And cbpos.Text = "Todos" And cbtp.Text <> "Todos" Then
                                tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "' and tpcomb='" & textoSql(cbtp.Text) & "'  and veiculo='" & textoSql(cbvei.Text) & "' ")
                            Else

                                If cbvei.Text <> "Todos" And cbpos.Text <> "Todos" And cbtp.Text = "Todos" Then
                                    tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "' and posto='" & textoSql(cbpos.Text) & "'  and veiculo='" & textoSql(cbvei.Text) & "' ")
                                Else

                                    If cbvei.Text <> "Todos" And cbpos.Text <> "Todos" And cbtp.Text <> "Todos" Then
                                        tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data  BETWEEN  '" & datai & "' and '" & dataf & "' and posto='" & textoSql(cbpos.Text) & "'  and veiculo='" & textoSql(cbvei.Text) & "' and tpcomb= '" & textoSql(cbtp.Text) & "'")

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Dim dt As New DataTable
        Dim imgc As New DataColumn

        ' imagem holds raw bytes. Its default is the first cell of Form1.tablogo's first row when
        ' that table has rows, and an empty byte array otherwise.
        imgc.dataType = Type.GetType("System.Byte[]")
        imgc.AllowDBNull = True
        imgc.ColumnName = "imagem"
        If Form1.tablogo.Rows.Count > 0 Then
            imgc.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            imgc.DefaultValue = New Byte() {}
        End If

        ' The column is added before binding so that both the grid and array() can see imagem.
        ' array() reads it by name, so this must happen before array() runs.
        tab.Columns.Add(imgc)
        gradecombustivel.DataSource = tab

        ' array() and soma() run on every search; corrige() only when the query found rows.
        array()
        soma()
        If tab.Rows.Count > 0 Then
            corrige()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds rel from the fuel search results in tab, one row per result. Each NULL gets a
    ''' placeholder: 0 for the id, the text 19800101 for the date, empty text for names and image,
    ''' and 0.00 for the numbers.
    ''' </summary>
    Public Sub array()
        rel.Clear()
        ' One ten-slot buffer is reused for every row. Rows.Add copies its values into a new row,
        ' so overwriting the buffer on the next pass does not alter earlier rows.
        Dim newrow(9) As Object
        For i As Integer = 0 To tab.Rows.Count - 1


            ' Lookups by column name fall back to a case-insensitive match. This lets data, posto
            ' and tp_comb find the query aliases Data, Posto and Tp_Comb.
            If Not (IsDBNull(tab.Rows(i)("idabastecimento"))) Then
                newrow(0) = tab.Rows(i)("idabastecimento")
            Else
                newrow(0) = 0
            End If
            If Not (IsDBNull(tab.Rows(i)("data"))) Then
                newrow(1) = Convert.ToDateTime(tab.Rows(i)("data"))
            Else
                newrow(1) = "19800101"
            End If

            If Not (IsDBNull(tab.Rows(i)("posto"))) Then
                newrow(2) = tab.Rows(i)("posto").ToString
            Else
                newrow(2) = ""
            End If
            If Not (IsDBNull(tab.Rows(i)("tp_comb"))) Then
                newrow(3) = tab.Rows(i)("tp_comb")
            Else
                newrow(3) = ""
            End If
            If Not (IsDBNull(tab.Rows(i)("preco"))) Then
                newrow(4) = tab.Rows(i)("preco")
            Else
                newrow(4) = "0.00"
            End If
            If Not (IsDBNull(tab.Rows(i)("hodometro"))) Then
                newrow(5) = tab.Rows(i)("hodometro")
            Else
                newrow(5) = "0.00"
            End If
            If Not (IsDBNull(tab.Rows(i)("gasto"))) Then
                newrow(6) = tab.Rows(i)("gasto")
            Else
                newrow(6) = "0.00"
            End If
            ' Litres were aliased to Lt in the query, so that is the name read here.
            If Not (IsDBNull(tab.Rows(i)("Lt"))) Then
                newrow(7) = tab.Rows(i)("Lt")
            Else
                newrow(7) = "0.00"
            End If
            If Not (IsDBNull(tab.Rows(i)("veiculo"))) Then
                newrow(8) = tab.Rows(i)("veiculo")
            Else
                newrow(8) = ""
            End If

            If Not (IsDBNull(tab.Rows(i)("imagem"))) Then
                newrow(9) = tab.Rows(i)("imagem")
            Else
                newrow(9) = ""
            End If
            ' rel needs at least ten columns whose types accept these values in this order, or Add
            ' throws.
            rel.Rows.Add(newrow)

        Next

    End Sub

End Class
