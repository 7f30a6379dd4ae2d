' Prepares the receivables form when it opens. It sets the period pickers to the current month and
' fills both revenue-centre combo boxes from Form1.centrodereceitatab. It then queries
' contas_receber for that period and binds the result to gridcontas. Extra columns are appended,
' headers and widths are set by position, and funcao_cor tints cells by the date in column 19 and
' the flag in column 12. Both routines address the same columns by index, so the query's column
' order must stay as they expect. Form1.permifinanceiro decides whether the financial panels and
' labels are shown.
Imports MySql.Data.MySqlClient
Imports System
Imports System.Data
Imports System.Drawing.Color
Imports System.ComponentModel
Imports MySql.Data.Types
Imports System.Windows.Forms
Partial Public Class contas_receber
    Inherits System.Windows.Forms.Form

    Private Sub contas_receber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load



        Dim dat As DateTime
        Dim relata As String
        Dim ultimodia As String
        Dim fimmes As Object = String.Concat(New String() {DateTime.DaysInMonth(Now.Year, Now.Month), "/", Now.Month, "/", Now.Year})
        Dim dataAtual As Object = "01/" & Now.Month & "/" & Now.Year 'buscar o primeiro dia do mes atual
        Dim mes As Object
        mes = Now.Month
        ' The month is zero-padded so both period strings keep a day/month/year shape; for March,
        ' mes becomes "03".
        If mes < 10 Then
            mes = "0" & mes
        End If
        relata = "01/" & mes & "/" & Now.Year
        ' DaysInMonth supplies the last day, so February of a leap year gives "29/02/" followed by
        ' the year.
        ultimodia = System.DateTime.DaysInMonth(Now.Year, Now.Month) & "/" & mes & "/" & Now.Year
        ' The strings are turned into dates implicitly under the current culture, so they must be
        ' in day/month/year order to parse as intended.
        dataini.Value = relata
        Datafim.Value = ultimodia
        piccartao.Visible = False
        cbocartao.Visible = False
        unica = Form1.centrodereceitatab
        cbcentrodereceita.Items.Clear()
        cbcentro.Items.Clear()
        ' "SELECIONE" is placed at index 0 ahead of the centres, so selecting index 0 shows the
        ' placeholder rather than a real centre.
        If unica.Rows.Count <> 0 Then
            cbcentrodereceita.Items.Add("SELECIONE")
            cbcentro.Items.Add("SELECIONE")
            For i As Integer = 0 To unica.Rows.Count - 1
                Dim dwloop As DataRow
                dwloop = unica.Rows(i)
                cbcentrodereceita.Items.Add(dwloop.Item("nomecentro"))
                cbcentro.Items.Add(dwloop.Item("nomecentro"))
            Next
            cbcentrodereceita.SelectedIndex = 0
            cbcentro.SelectedIndex = 0
        Else
            ' Any exception raised while reading the first item is caught and ignored, so the form
            ' still loads when no centres are defined.
            Try
                cbcentrodereceita.Text = cbcentrodereceita.Items(0).ToString
                cbcentro.Text = cbcentrodereceita.Items(0).ToString
            Catch
            End Try
        End If


        dat = DateTime.Now()
        ' The filter and sort column come from termo, and the picker dates are sent as yyyyMMdd
        ' strings so the range comparison is textual. The query reruns with the pickers set above,
        ' covering the first to the last day of the month.
        var = clsban.Consulta("select * from contas_receber where " & termo & " between '" & Format(dataini.Value, "yyyyMMdd") & "' and '" & Format(Datafim.Value, "yyyyMMdd") & "' order by " & termo & "")
        Dim imagem As Object = New DataColumn

        ' The column holds raw bytes and takes its default from the first cell of Form1.tablogo.
        ' When that table is empty, the default is a zero-length array.
        imagem.dataType = System.Type.GetType("System.Byte[]")
        imagem.AllowDBNull = True
        imagem.ColumnName = "imagem"
        If Form1.tablogo.Rows.Count > 0 Then
            imagem.DefaultValue = Form1.tablogo.Rows(0).Item(0)
        Else
            imagem.DefaultValue = New Byte() {}
        End If
        var.Columns.Add(imagem)
        ' When no rows match, the grid is neither cleared nor rebound, so whatever it showed
        ' before stays in place.
        If var.Rows.Count = 0 Then
        Else

            gridcontas.Columns.Clear()
            gridcontas.DataSource = var
            colunasimagem(gridcontas)
            ' The checkbox column is bound to the table's "pag" field. "info" and "destino" are
            ' appended as unbound columns after the data columns.
            Dim Checkbox As New DataGridViewCheckBoxColumn()
            Checkbox.HeaderText = "Status"
            Checkbox.DataPropertyName = "pag"
            Checkbox.Name = "status"
            Checkbox.ReadOnly = False
            gridcontas.Columns.AddRange(Checkbox)
            gridcontas.Columns.Add("info", "Info")
            Dim destino As New DataGridViewComboBoxColumn
            With destino
                .Width = 50
                .HeaderText = "Destino"
                .Name = "destino"

                .FlatStyle = FlatStyle.Standard
                .Items.Add("BRADESCO")
                .Items.Add("ITAU")
                .Items.Add("EMPRESA")
                .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                .DisplayStyleForCurrentCellOnly = True
            End With

            gridcontas.Columns.Add(destino)
            ' These indexes assume the query's column order plus the appended columns. Adding or
            ' removing a column in contas_receber shifts every header, width and visibility set
            ' below.
            gridcontas.Columns.Item(0).Visible = False
            gridcontas.Columns.Item(1).HeaderText = "Receita"
            gridcontas.Columns.Item(2).HeaderText = "Forma de Pagamento"
            gridcontas.Columns.Item(3).HeaderText = "Valor"
            gridcontas.Columns.Item(4).HeaderText = "Data Lanç"
            gridcontas.Columns.Item(9).HeaderText = "Operadora"
            gridcontas.Columns.Item(13).HeaderText = "Centro de Receita"
            gridcontas.Columns.Item(14).HeaderText = "Dt Fat."
            gridcontas.Columns.Item(19).HeaderText = "Dt Rec."

            gridcontas.Columns.Item(1).Width = 80
            gridcontas.Columns.Item(2).Width = 45
            gridcontas.Columns.Item(3).Width = 35
            gridcontas.Columns.Item(4).Width = 28
            gridcontas.Columns.Item(9).Width = 50
            gridcontas.Columns.Item(13).Width = 50
            gridcontas.Columns.Item(14).Width = 28
            gridcontas.Columns.Item(19).Width = 28
            gridcontas.Columns.Item(23).Width = 30
            gridcontas.Columns.Item(24).Width = 35
            gridcontas.Columns.Item(25).Width = 55
            gridcontas.Columns.Item(5).Visible = False
            gridcontas.Columns.Item(6).Visible = False
            gridcontas.Columns.Item(7).Visible = False
            gridcontas.Columns.Item(8).Visible = False
            gridcontas.Columns.Item(10).Visible = False
            gridcontas.Columns.Item(11).Visible = False
            gridcontas.Columns.Item(12).Visible = False
            gridcontas.Columns.Item(15).Visible = False
            gridcontas.Columns.Item(16).Visible = False
            gridcontas.Columns.Item(17).Visible = False
            gridcontas.Columns.Item(18).Visible = False
            gridcontas.Columns.Item(20).Visible = False
            gridcontas.Columns.Item(21).Visible = False
            gridcontas.Columns.Item(22).Visible = False
            gridcontas.Columns.Item(23).Visible = False
            gridcontas.Columns.Item(25).Visible = True
            gridcontas.Columns.Item(26).Visible = False
            ' funcao_cor must run after binding because it reads and styles cells by row and
            ' column index.
            mostrar_total()

            funcao_cor()
            array()
            gridcontas.ClearSelection()
            If Form1.permifinanceiro = "1" Then
                Panel9.Visible = True
                Panel10.Visible = True
                Panel11.Visible = True
                Panel12.Visible = True
                Panel13.Visible = True
                Label4.Visible = True
                Label3.Visible = True
                Panel14.Visible = True
            Else
                Panel9.Visible = False
                Panel10.Visible = False
                Panel11.Visible = False
                Panel12.Visible = False
                Panel13.Visible = False
                Label4.Visible = False
                Label3.Visible = False
                Panel14.Visible = False
            End If
        End If
        ' This runs whether or not rows were found, so panel visibility follows the permission
        ' even when the grid was not rebound.
        If Form1.permifinanceiro = "1" Then
            Panel9.Visible = True
            Panel10.Visible = True
            Panel11.Visible = True
            Panel12.Visible = True
            Panel13.Visible = True
            Label4.Visible = True
            Label3.Visible = True
            Panel14.Visible = True
        Else
            Panel9.Visible = False
            Panel10.Visible = False
            Panel11.Visible = False
            Panel12.Visible = False
            Panel13.Visible = False
            Label4.Visible = False
            Label3.Visible = False
            Panel14.Visible = False
        End If
    End Sub
    Sub funcao_cor()
        Dim cor As System.Drawing.Color
        ' Each grid row is tinted independently.
        For i As Integer = 0 To gridcontas.Rows.Count - 1

            Dim data As Date
            Dim data_sistema As Date
            Dim fat As Boolean
            ' A row whose column 19 value does not convert to a date raises an error here.
            data = gridcontas.Item(19, i).Value.ToString

            data_sistema = DateTime.Now.Date
            fat = gridcontas(12, i).Value
            ' The cell text is converted implicitly for the comparison with today, so only a value
            ' falling exactly on today's midnight shades columns 0 to 4 and 9.
            If gridcontas.Item(19, i).Value.ToString = DateTime.Now.Date Then
                gridcontas.Item(0, i).Style.BackColor = System.Drawing.Color.AliceBlue
                gridcontas.Item(1, i).Style.BackColor = System.Drawing.Color.AliceBlue
                gridcontas.Item(2, i).Style.BackColor = System.Drawing.Color.AliceBlue
                gridcontas.Item(3, i).Style.BackColor = System.Drawing.Color.AliceBlue
                gridcontas.Item(4, i).Style.BackColor = System.Drawing.Color.AliceBlue

                gridcontas.Item(9, i).Style.BackColor = System.Drawing.Color.AliceBlue
            End If
            ' When the column 12 flag is false, column 23 is coloured by how the column 19 date
            ' compares with today. When the flag is true, column 24 turns green instead.
            If fat <> True Then
                Dim hoje As Date = Date.Today
                Dim dataCompara As String = gridcontas.Item(19, i).Value.ToString

                ' A date before today paints column 23 red. Today assigns cor, which was never set
                ' and so holds the default Color, leaving the cell's normal colour. A later date
                ' leaves the cell unchanged.
                Select Case (DateTime.Compare(dataCompara, hoje))
                    Case Is < 0
                        gridcontas.Item(23, i).Style.BackColor = System.Drawing.Color.Red
                    Case 0
                        gridcontas.Item(23, i).Style.BackColor = cor
                    Case Else
                End Select

            Else
                gridcontas.Item(24, i).Style.BackColor = System.Drawing.Color.Green
            End If
        Next
        ' Invalidate forces a repaint so the new cell colours appear at once.
        gridcontas.Invalidate()
    End Sub

End Class
