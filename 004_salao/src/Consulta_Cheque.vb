' Searches the cheques table for a date range, optionally narrowed to one bank or to customer
' names that begin with typed text, then shows the hits in gradecheque and totals their values.
' Each query method replaces the shared table var, binds it to the grid, hides the two id columns
' and calls mostrar_total. Through array, it also copies the rows into rel, the typed table that
' Btnrel_Click hands to the Crystal report. Changing an option resets the inputs, and every change
' to TextBox1's text reruns the customer query.
Imports MySql.Data.MySqlClient

Public Class Consulta_Cheque
    Dim clsbanco As New Clsbanco
    ''' <summary>
    ''' Shared result of the latest query. The grid stays bound to the old table until a new one is
    ''' assigned, so the Clear at the start of each query empties the grid even when the new query
    ''' finds nothing.
    ''' </summary>
    Dim var As New DataTable
    ''' <summary>
    ''' The customer option reruns cliente() here too, since otherwise it only runs on keystrokes in
    ''' TextBox1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If filtro.Checked = True Then
            semfiltro()

        End If
        If banco.Checked = True Then
            bancofill()

        End If
        If RadioButton1.Checked = True Then
            cliente()
        End If
    End Sub

    Private Sub banco_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles banco.CheckedChanged
        ' Blanking TextBox1 raises its TextChanged event when it held text. That runs cliente()
        ' with an empty prefix, so like '%' matches every named customer in the range and refills
        ' the grid.
        TextBox1.Text = ""
        cbbanco.Text = "SELECIONE"
        If banco.Checked = True Then
            cbbanco.Visible = True
            picbanco.Visible = True
        Else
            cbbanco.Visible = False
            picbanco.Visible = False


        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        cbbanco.Text = "SELECIONE"
        If RadioButton1.Checked = True Then
            picliente.Visible = True
            TextBox1.Visible = True
            TextBox1.Focus()
        Else
            picliente.Visible = False
            TextBox1.Visible = False

        End If
    End Sub

    Private Sub Consulta_Cheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picbanco.Visible = False
        picliente.Visible = False

    End Sub

    Sub semfiltro()
        var.Clear()
        ' Datafim gives the lower bound and dataini the upper, both as yyyyMMdd strings, so a
        ' Datafim later than dataini matches no rows.
        var = clsbanco.Consulta("Select idcheque as ID_Cheque, idcaixa as Id_Agenda, banco as Banco, numerocheque as Numero_Cheque, data1 as Data, valor as Valor, nomecliente as Cliente from cheques where data1 between '" & Format(Datafim.Value, "yyyyMMdd") & "' and '" & Format(dataini.Value, "yyyyMMdd") & "'order by data")
        If var.Rows.Count <> 0 Then

            gradecheque.DataSource = var

            gradecheque.Columns(0).Visible = False
            gradecheque.Columns(1).Visible = False
            mostrar_total()
            array()
        Else
            MessageBox.Show("Sua Consulta Não retornou nenhum resultado!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Sub cliente()
        var.Clear()
        ' Prefix match: typing Ana finds every name starting with Ana. No message is shown on an
        ' empty result because this runs on every keystroke.
        var = clsbanco.Consulta("Select idcheque as ID_Cheque, idcaixa as Id_Agenda, banco as Banco, numerocheque as Numero_Cheque, data1 as Data, valor as Valor, nomecliente as Cliente from cheques where data1 between '" & Format(Datafim.Value, "yyyyMMdd") & "' and '" & Format(dataini.Value, "yyyyMMdd") & "'and nomecliente like '" & MySqlHelper.EscapeString(TextBox1.Text) & "%' order by data")
        If var.Rows.Count <> 0 Then

            gradecheque.DataSource = var

            gradecheque.Columns(0).Visible = False
            gradecheque.Columns(1).Visible = False
            mostrar_total()

        Else
        End If
        array()
    End Sub


    Sub bancofill()
        var.Clear()
        ' The bank name is compared exactly. If the combo still reads SELECIONE, that text is
        ' searched literally.
        var = clsbanco.Consulta("Select idcheque as ID_Cheque, idcaixa as Id_Agenda, banco as Banco, numerocheque as Numero_Cheque, data1 as Data, valor as Valor, nomecliente as Cliente from cheques where data1 between '" & Format(Datafim.Value, "yyyyMMdd") & "' and '" & Format(dataini.Value, "yyyyMMdd") & "'and banco = '" & MySqlHelper.EscapeString(cbbanco.Text) & "' order by data")
        If var.Rows.Count <> 0 Then

            gradecheque.DataSource = var

            gradecheque.Columns(0).Visible = False
            gradecheque.Columns(1).Visible = False
            mostrar_total()

        Else
            MessageBox.Show("Sua Consulta Não retornou nenhum resultado!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        array()
    End Sub

    ''' <summary>
    ''' Every text change, typed or set in code, runs a database query.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        cliente()
    End Sub

    Private Sub btnlimpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlimpa.Click
        var.Clear()
        ' Rebinding the emptied table clears the grid, while rel keeps its rows.
        gradecheque.DataSource = var
        total.Text = Format(0D, "R$ 0.00")

    End Sub

    Private Sub filtro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filtro.CheckedChanged
        TextBox1.Text = ""
        cbbanco.Text = "SELECIONE"
    End Sub
    ''' <summary>
    ''' Report copy of the latest results, rebuilt by array() and read by Btnrel_Click. semfiltro
    ''' skips array() when nothing is found, so rel then keeps the previous rows.
    ''' </summary>
    Dim rel As New Dtcheqpre.chequesDataTable
   
    Sub mostrar_total()
        Dim total_soma As Decimal
        For i = 0 To gradecheque.Rows.Count - 1
            ' The grid's placeholder row for new entries holds no data and is skipped.
            If gradecheque.Rows(i).IsNewRow Then Continue For
            ' Column 5 is Valor. A null cell is written back as 0, so Valor 100.50, null and 49.50
            ' add up to 150.00, shown as R$ 150.00 with the current culture's decimal separator.
            If Not IsDBNull(gradecheque.Item(5, i).Value) Then
                gradecheque.Item(5, i).Value = gradecheque.Item(5, i).Value
            Else : gradecheque.Item(5, i).Value = 0
            End If
            total_soma += gradecheque.Item(5, i).Value
        Next
        total.Text = Format(total_soma, "R$ 0.00")

    End Sub

    Sub array()
        rel.Clear()
        Dim campos(6) As Object

        ' Column names are looked up without regard to case, so id_cheque finds the ID_Cheque
        ' alias. Each DBNull becomes a fixed placeholder, and the values fill rel's columns in
        ' order.
        For i = 0 To var.Rows.Count - 1

            If Not IsDBNull(var.Rows(i)("id_cheque")) Then
                campos(0) = var.Rows(i)("id_cheque")
            Else : campos(0) = "'"
            End If

            If Not IsDBNull(var.Rows(i)("id_agenda")) Then
                campos(1) = var.Rows(i)("id_agenda").ToString
            Else : campos(1) = "00:00"
            End If

            If Not IsDBNull(var.Rows(i)("banco")) Then
                campos(2) = var.Rows(i)("banco")
            Else : campos(2) = ""
            End If

            If Not IsDBNull(var.Rows(i)("numero_cheque")) Then
                campos(3) = var.Rows(i)("numero_cheque")
            Else : campos(3) = 0
            End If

            If Not IsDBNull(var.Rows(i)("data")) Then
                campos(4) = var.Rows(i)("data")
            Else : campos(4) = ""
            End If

            If Not IsDBNull(var.Rows(i)("valor")) Then
                campos(5) = var.Rows(i)("valor")
            Else : campos(5) = ""
            End If

            If Not IsDBNull(var.Rows(i)("cliente")) Then
                campos(6) = var.Rows(i)("cliente")
            Else : campos(6) = 0
            End If
            rel.Rows.Add(campos)
        Next

    End Sub
    Private Sub Btnrel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnrel.Click
        ' A count of one means only the new-row placeholder is present, so no search has filled
        ' the grid.
        If gradecheque.Rows.Count = 1 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        frmimp.Show()
        Dim arel As New relcheqpre
      
        ' The report reads rel as it stands, so it mirrors the last query that called array().
        arel.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = arel
        
    End Sub

End Class
