''' <summary>
''' Windows form that lists, totals and records caixinha entries per professional. Tab 0 shows one
''' professional's balance (sum of acrescimo minus sum of desconto) and inserts a withdrawal row.
''' Tab 1 loads acrescimo or desconto rows within a date range into gradecaixinha and totals them. A
''' single DataTable, var, receives every query result. TabControl1_MouseClick fills the name
''' combos. Button3 checks the amount against the balance that cbopro2's selection handler writes
''' into Label3.
''' </summary>
Public Class formcaixinha
    ''' <summary>
    ''' Every query reuses this table. Calling var.Clear() empties whichever table var references at
    ''' that moment, and that can be the table bound to the grid.
    ''' </summary>
    Dim var As New DataTable
    Dim banco As New Clsbanco
    Dim idpro As Integer

    Private Sub formcaixinha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tab handler is called directly with Nothing arguments, so it fills the combo for
        ' whichever tab is selected at that moment. Setting SelectedIndex afterwards does not
        ' raise MouseClick, so nothing is reloaded.
        TabControl1_MouseClick(Nothing, Nothing)
        TabControl1.SelectedIndex = 0
        Format(Label3.Text, "0.00")
        Format(txtcaix.Text, "0.00")
    End Sub

    ''' <summary>
    ''' Both combos are cleared, but only the one for the selected tab is refilled. The other stays
    ''' empty until its tab is clicked. Both branches list the distinct names found in caixinha that
    ''' match a profissional row with ferias 'N'.
    ''' </summary>
    Private Sub TabControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles TabControl1.MouseClick
        Try
            cbopro2.Items.Clear()
            cbopro.Items.Clear()

            If TabControl1.SelectedIndex = 1 Then
                var.Clear()
                Dim sql As String = "select distinct nomeprofissional from caixinha,profissional  where profissional.ferias='N' and profissional.nome= caixinha.nomeprofissional order by nomeprofissional"
                var = banco.Consulta(sql)
                If var.Rows.Count <> 0 Then
                    cbopro.Items.Add("TODOS")
                    Dim pro As DataRow
                    For i As Integer = 0 To var.Rows.Count - 1
                        pro = var.Rows(i)
                        cbopro.Items.Add(pro("nomeprofissional"))
                    Next
                    cbopro.Enabled = True
                    cbopro.Text = cbopro.Items.Item(0).ToString
                Else
                    ' The list was just cleared, so with no rows Item(0) raises and the empty
                    ' Catch leaves the text unchanged.
                    Try
                        cbopro.Text = cbopro.Items.Item(0).ToString
                    Catch ex As Exception

                    End Try
                End If
            ElseIf TabControl1.SelectedIndex = 0 Then
                var.Clear()
                Dim sql As String = "select distinct nomeprofissional from caixinha,profissional  where profissional.ferias='N' and profissional.nome= caixinha.nomeprofissional order by nomeprofissional"
                var = banco.Consulta(sql)
                If var.Rows.Count <> 0 Then
                    ' This placeholder is the text cbopro2_SelectedIndexChanged returns on without
                    ' computing a balance.
                    cbopro2.Items.Add("SELECIONE UM PROFISSIONAL")
                    Dim pro As DataRow
                    For i As Integer = 0 To var.Rows.Count - 1
                        pro = var.Rows(i)
                        cbopro2.Items.Add(pro("nomeprofissional"))
                    Next
                    cbopro2.Enabled = True
                    cbopro2.Text = cbopro2.Items.Item(0).ToString
                Else
                    Try
                        cbopro2.Text = cbopro2.Items.Item(0).ToString
                    Catch ex As Exception

                    End Try
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lists rows with acrescimo above zero between the two dates. Each date is parsed from the
    ''' control text and formatted as yyyyMMdd, and both bounds are inclusive under BETWEEN.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            Dim d1 As Date = dataini.Text
            Dim di As Object = Format(d1, "yyyyMMdd")
            Dim d2 As Date = datafim.Text
            Dim df As Object = Format(d2, "yyyyMMdd")

            var.Clear()
            Dim sql As String
            If cbopro.Text = "Selecione" Then
                MessageBox.Show("Você deve escolher um Profissional", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' An empty or placeholder selection stops here, before any query runs.
            If cbopro.Text.Trim = "" Then
                MessageBox.Show("Você deve escolher um Profissional", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If


            If cbopro.Text = "TODOS" Then
                var = banco.Consulta("select  nomeprofissional as Nome,acrescimo as Valor,data as Data from caixinha,profissional where data BETWEEN  '" & di & "'  and '" & df & "' and acrescimo > '0' and profissional.ferias='N' and profissional.nome= caixinha.nomeprofissional order by nomeprofissional desc")
                gradecaixinha.DataSource = var
                registros.Text = gradecaixinha.Rows.Count & " encontrados"
            Else
                sql = "select nomeprofissional as Nome,acrescimo as Valor,data as Data  from caixinha,profissional where nomeprofissional ='" & cbopro.Text.Replace("\", "\\").Replace("'", "''") & "'  and data BETWEEN  '" & di & "'  and '" & df & "' and acrescimo > '0' and profissional.ferias='N' and profissional.nome= caixinha.nomeprofissional "
                var = banco.Consulta(sql)
                gradecaixinha.DataSource = var
                registros.Text = gradecaixinha.Rows.Count & " encontrado(s)"
            End If
            ' Totals the column that was just bound.
            soma()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sums grid column index 1, which is Valor after Button2 and Retiradas after Button1, since
    ''' both queries select it second. For example, 10.50 and 2.25 give 12.75, shown with two
    ''' decimals. A cell that cannot convert to Decimal jumps to the empty Catch and leaves txttotal
    ''' unchanged.
    ''' </summary>
    Private Sub soma()
        Try
            Dim s1 As Decimal = 0
            For j As Integer = 0 To gradecaixinha.Rows.Count - 1
                s1 += gradecaixinha.Item(1, j).Value
            Next
            txttotal.Text = Format(s1, "0.00")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors Button2_Click but selects desconto rows, so the grid and total show withdrawals
    ''' instead of additions.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim d1 As Date = dataini.Text
            Dim di As Object = Format(d1, "yyyyMMdd")
            Dim d2 As Date = datafim.Text
            Dim df As Object = Format(d2, "yyyyMMdd")

            Dim sql As String
            If cbopro.Text = "Selecione" Then
                MessageBox.Show("Você deve escolher um Profissional", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            If cbopro.Text.Trim = "" Then
                MessageBox.Show("Você deve escolher um Profissional", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            If cbopro.Text = "TODOS" Then
                var = banco.Consulta("select  nomeprofissional as Nome,desconto as Retiradas,data as Data from caixinha,profissional where data BETWEEN  '" & di & "'  and '" & df & "' and desconto > '0' and profissional.ferias='N' and profissional.nome= caixinha.nomeprofissional order by nomeprofissional desc")
                gradecaixinha.DataSource = var
                registros.Text = gradecaixinha.Rows.Count & " encontrados"
            Else
                sql = "select nomeprofissional as Nome,desconto as Retiradas,data as Data  from caixinha,profissional where nomeprofissional ='" & cbopro.Text.Replace("\", "\\").Replace("'", "''") & "'  and data BETWEEN  '" & di & "'  and '" & df & "' and desconto > '0' and profissional.ferias='N' and profissional.nome= caixinha.nomeprofissional "

                var = banco.Consulta(sql)
                gradecaixinha.DataSource = var
                registros.Text = gradecaixinha.Rows.Count & " encontrado(s)"
            End If
            soma()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The balance covers every date for the name, with no date or ferias filter. Example:
    ''' acrescimo summing 150.00 and desconto summing 40.00 gives 110.00.
    ''' </summary>
    Private Sub cbopro2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbopro2.SelectedIndexChanged
        Try
            ' Label3 is cleared first, so any failed lookup leaves it empty, and Button3 reads an
            ' empty label as no selection.
            Label3.Text = ""
            If cbopro2.Text = "SELECIONE UM PROFISSIONAL" Then
                Return
            End If

            If cbopro2.Text.Trim = "" Then
                MessageBox.Show("Você deve escolher um Profissional", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim sql As String = "select  sum(acrescimo) from caixinha  where nomeprofissional ='" & cbopro2.Text.Replace("\", "\\").Replace("'", "''") & "' "
            var = banco.Consulta(sql)
            ' With no rows for the name, the sum is DBNull and this conversion raises, so Label3
            ' stays empty.
            Dim mais As Decimal = var.Rows(0)(0)
            Dim subt As Decimal
            sql = "select  sum(desconto) from caixinha  where nomeprofissional ='" & cbopro2.Text.Replace("\", "\\").Replace("'", "''") & "' "
            var = banco.Consulta(sql)
            ' A DBNull desconto sum counts as 0, so the balance equals the additions.
            If Not IsDBNull(var.Rows(0)(0)) Then
                subt = var.Rows(0)(0)
            Else
                subt = 0
            End If

            Dim total = mais - subt
            Label3.Text = Format(total, "0.00")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: a balance exists, an amount was typed, it is not negative, and it does
    ''' not exceed Label3. The comparison uses Single, so typing 50 against "110.00" passes and 120
    ''' is refused. Zero passes. Non-numeric text raises and is shown by the Catch below.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            If Label3.Text.Trim = "" Then
                MessageBox.Show("SELECIONE UM PROFISSIONAL.")
                Return
            End If
            If txtcaix.Text.Trim = "" Then
                MessageBox.Show("INSIRA UM VALOR PARA RESGATE.")
                Return
            End If

            If CSng(txtcaix.Text) < 0 Then
                MessageBox.Show("INSIRA UM VALOR PARA RESGATE.")
                Return
            End If
            If CSng(txtcaix.Text) > CSng(Label3.Text) Then
                MessageBox.Show("O VALOR PARA RESGATE É MAIOR QUE O QUE O PROFISSIONAL POSSUI.INSIRA UM VALOR IGUAL OU MENOR QUE O TOTAL.")
                Return
            End If

            ' A withdrawal is stored as a row with acrescimo 0.00 and the typed amount as desconto,
            ' dated today.
            Dim sql As String = "insert into caixinha (acrescimo,desconto,nomeprofissional,data) values ('0.00','" & CDec(txtcaix.Text).ToString("0.00", System.Globalization.CultureInfo.InvariantCulture) & "','" & cbopro2.Text.Replace("\", "\\").Replace("'", "''") & "','" & Format(Date.Now.Date, "yyyy-MM-dd") & "' )"
            ' The insert text writes the amount with the invariant culture, so the decimal point
            ' is always "." whatever the local format. The date is written as yyyy-MM-dd.
            banco.EXECUTAR_COMANDO(sql)
            MessageBox.Show("Resgate Realizado com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
            ' Reloads the combo for the current tab through the same path the form load uses, then
            ' returns to tab 0 and clears the typed amount.
            TabControl1_MouseClick(Nothing, Nothing)
            TabControl1.SelectedIndex = 0
            txtcaix.Text = ""

        Catch ex As Exception
            ' Unlike the other handlers, this one reports failures, including conversion errors
            ' from the amount checks above.
            MessageBox.Show(ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub txtcaix_TextChanged(sender As Object, e As EventArgs) Handles txtcaix.TextChanged

    End Sub
End Class
