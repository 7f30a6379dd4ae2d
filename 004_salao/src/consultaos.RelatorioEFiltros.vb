' Totals, formats and reports the service-order grid of the consultaos form, and drives its filter
' controls. soma adds up the value column of gradeos once per consecutive agenda id and shows the
' row count, while gradeos_CellFormatting rewrites the checkbox, Valor and OS cells for display.
' array copies each row of the var table into rel, replacing database nulls with defaults, and
' Button2_Click hands rel to a report shown in frmimp, so array must run before printing. The
' state combo fills the city combo from Form1.cidades, the two radio buttons set the shared
' seletageral flag, and three combos complete typed text against their item lists.
Imports System.Data.OleDb

Partial Public Class consultaos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds column 32 into txtvalor once for each run of consecutive rows that share the same
    ''' column-45 agenda id. Only adjacent repeats are merged, so the grid's sort order decides the
    ''' total. Example: ids 5, 5, 7 with values 10, 10, 20 give 10 + 20 = 30, shown as "R$ 30.00"
    ''' with the current culture's decimal separator.
    ''' </summary>
    Private Sub soma()
        Dim idagendaanterior As Integer

        ' Cleared first because it is only rewritten when a value is added; if no row adds
        ' anything, it stays empty.
        txtvalor.Text = ""
        Dim idagenda As Integer
        Dim contar As Integer = 0
        Dim total As Decimal = 0
        Dim valor = 0
        idagendaanterior = 0

        For i As Integer = contar To gradeos.Rows.Count - 1
            If IsDBNull(gradeos.Item(45, i).Value) Then
                idagenda = 0
            Else
                idagenda = gradeos.Item(45, i).Value
            End If
            valor = gradeos.Item(32, i).Value
            If IsDBNull(valor) Then valor = 0
            If idagendaanterior <> idagenda Then
                total = total + valor
                txtvalor.Text = Format(total, "R$ 0.00")
            End If
            ' The next row is compared against this id, which is what limits the sum to the first
            ' row of each run.
            idagendaanterior = idagenda
        Next
        ' With no rows, the label keeps whatever count it showed before.
        If gradeos.Rows.Count > 0 Then
            lbcontagem.Text = gradeos.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Runs for every cell painted and chooses its branch by column name. The Valor and OS branches
    ''' only change the text shown through e.Value, while the checkbox branch writes into the cell
    ''' itself.
    ''' </summary>
    Private Sub gradeos_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gradeos.CellFormatting
        If gradeos.Columns(e.ColumnIndex).Name = "Checkbox" Then
            Dim ckb
            'aqui false sim
            ckb = gradeos.Rows(e.RowIndex).Cells(43).Value
            ' Only a true flag in cell 43 is copied, so this branch can tick the box but never
            ' clears it.
            If ckb = True Then
                gradeos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
        End If
        If gradeos.Columns(e.ColumnIndex).Name = "Valor" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        ' Null values are left to the grid's default display.
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        ' Marks the formatting as done, so the grid shows this string instead of
                        ' converting the value again.
                        e.FormattingApplied = True
                    Catch fex As FormatException
                        MsgBox("Valor invalido.", CType(e.Value.ToString, MsgBoxStyle))
                    End Try
                End If
            End If
        End If

        If gradeos.Columns(e.ColumnIndex).Name = "OS" Then
            Dim temp() As String
            Dim num
            Dim num1
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If

                        ' The order number is stored as "number/suffix". A suffix of 0 is hidden,
                        ' so "123 / 0" shows as "123" and "123/2" stays "123/2"; a number typed over
                        ' without a suffix shows as it is.
                        temp = Split(e.Value, "/")
                        num = temp(0).ToString.Trim
                        num1 = If(temp.Length > 1, temp(1).ToString.Trim, "0")
                        If num1 = "0" Then
                            e.Value = num
                        Else
                            e.Value = num & "/" & num1
                        End If

                        e.FormattingApplied = True
                    Catch fex As FormatException
                        MsgBox("Valor invalido.", CType(e.Value.ToString, MsgBoxStyle))
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty; typed text in cbempresa is handled by cbempresa_TextChanged.
    ''' </summary>
    Private Sub cbopro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbempresa.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Rebuilds rel from var one row at a time, putting each column into a fixed slot of arr.
    ''' rel.Rows.Add takes the values by position, so the slot numbers must match rel's column order
    ''' rather than the order of the assignments (slot 34 is filled before 28). Every slot from 0 to
    ''' 35 is written on each pass, so nothing carries over from the previous row into the reused
    ''' array.
    ''' </summary>
    Sub array()
        Dim contidagenda As Integer
        rel.Clear()
        Dim idagendatualidadtemp As Integer
        Dim arr(35)
        contidagenda = 0
        For K = contidagenda To var.Rows.Count - 1

            If Not IsDBNull(var.Rows(K).Item("idordemservico")) Then
                arr(0) = var.Rows(K).Item("idordemservico")
            Else
                arr(0) = 0
            End If
            If Not IsDBNull(var.Rows(K).Item("idagenda")) Then
                ' The agenda id is stored as text, while a null one becomes the number 0.
                arr(1) = var.Rows(K).Item("idagenda").ToString
            Else
                arr(1) = 0
            End If
            If Not IsDBNull(var.Rows(K).Item("horachegada")) Then
                arr(2) = var.Rows(K).Item("horachegada")
            Else
                ' Missing times become "00:00", missing flags False and missing texts an empty
                ' string.
                arr(2) = "00:00"
            End If
            If Not IsDBNull(var.Rows(K).Item("horasaida")) Then
                arr(3) = var.Rows(K).Item("horasaida")
            Else
                arr(3) = "00:00"
            End If
            If Not IsDBNull(var.Rows(K).Item("mg")) Then
                arr(4) = var.Rows(K).Item("mg")
            Else
                arr(4) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("pe")) Then
                arr(5) = var.Rows(K).Item("pe")
            Else
                arr(5) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("ce")) Then
                arr(6) = var.Rows(K).Item("ce")
            Else
                arr(6) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("vtr")) Then
                arr(7) = var.Rows(K).Item("vtr")
            Else
                arr(7) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("dp")) Then
                arr(8) = var.Rows(K).Item("dp")
            Else
                arr(8) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("avarias")) Then
                arr(9) = var.Rows(K).Item("avarias")
            Else
                arr(9) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("dex")) Then
                arr(10) = var.Rows(K).Item("dex")
            Else
                arr(10) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("pcuti")) Then
                arr(11) = var.Rows(K).Item("pcuti")
            Else
                arr(11) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("revele")) Then
                arr(12) = var.Rows(K).Item("revele")
            Else
                arr(12) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("revhid")) Then
                arr(13) = var.Rows(K).Item("revhid")
            Else
                arr(13) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("lubfec")) Then
                arr(14) = var.Rows(K).Item("lubfec")
            Else
                arr(14) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("instom")) Then
                arr(15) = var.Rows(K).Item("instom")
            Else
                arr(15) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("limpca")) Then
                arr(16) = var.Rows(K).Item("limpca")
            Else
                arr(16) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("limpgo")) Then
                arr(17) = var.Rows(K).Item("limpgo")
            Else
                arr(17) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("cac")) Then
                arr(18) = var.Rows(K).Item("cac")
            Else
                arr(18) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("trocvd")) Then
                arr(19) = var.Rows(K).Item("trocvd")
            Else
                arr(19) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("fixob")) Then
                arr(20) = var.Rows(K).Item("fixob")
            Else
                arr(20) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("troclamp")) Then
                arr(21) = var.Rows(K).Item("troclamp")
            Else
                arr(21) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("remove")) Then
                arr(22) = var.Rows(K).Item("remove")
            Else
                arr(22) = False
            End If
            If Not IsDBNull(var.Rows(K).Item("numos")) Then
                arr(23) = var.Rows(K).Item("numos")
            Else
                arr(23) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("recebido")) Then
                arr(24) = var.Rows(K).Item("recebido")
            Else
                arr(24) = False
            End If

            If Not IsDBNull(var.Rows(K).Item("data")) Then
                arr(25) = Convert.ToDateTime(var.Rows(K).Item("data"))
            Else
                ' A missing date takes the current date and time at the moment the report data is
                ' built.
                arr(25) = Date.Now
            End If

            If Not IsDBNull(var.Rows(K).Item("usuario")) Then
                arr(26) = var.Rows(K).Item("usuario")
            Else
                arr(26) = ""
            End If

            Dim idagendaatual As Integer
            If Not IsDBNull(var.Rows(K).Item("relacao_caixa")) Then
                idagendaatual = var.Rows(K).Item("relacao_caixa")
            Else
                idagendaatual = 0
            End If
            ' The value is kept only for rows with a nonzero relacao_caixa; otherwise slot 27 is 0
            ' even when valor is present.
            If Not IsDBNull(var.Rows(K).Item("valor")) And idagendaatual <> 0 Then
                arr(27) = var.Rows(K).Item("valor")
            Else
                arr(27) = 0
            End If

            ' The discount goes only on the first of consecutive rows sharing a relacao_caixa, so
            ' it is not repeated down the report. Example: ids 9, 9, 4, each with discount 5, give
            ' 5, 0, 5. Because the tracker starts at 0, rows with id 0 at the start also get 0.
            If idagendatualidadtemp <> idagendaatual Then
                If Not IsDBNull(var.Rows(K).Item("desconto")) Then
                    arr(34) = var.Rows(K).Item("desconto")
                Else
                    arr(34) = 0
                End If
            Else
                arr(34) = 0
            End If
            idagendatualidadtemp = idagendaatual
            If Not IsDBNull(var.Rows(K).Item("nome")) Then
                arr(28) = var.Rows(K).Item("nome")
            Else
                arr(28) = ""

            End If
            If Not IsDBNull(var.Rows(K).Item("nome1")) Then
                arr(29) = var.Rows(K).Item("nome1")
            Else
                arr(29) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("Operadora")) Then
                arr(30) = var.Rows(K).Item("Operadora")
            Else
                arr(30) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("senha")) Then
                arr(31) = var.Rows(K).Item("senha")
            Else
                arr(31) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("imagem")) Then
                arr(32) = var.Rows(K).Item("imagem")
            Else
                arr(32) = ""
            End If
            If Not IsDBNull(var.Rows(K).Item("barra")) Then
                arr(33) = var.Rows(K).Item("barra")
            Else
                arr(33) = ""
            End If

            If Not IsDBNull(var.Rows(K).Item("Profissional")) Then
                arr(35) = var.Rows(K).Item("Profissional")
            Else
                arr(35) = ""
            End If
            rel.Rows.Add(arr)
        Next
    End Sub


    ''' <summary>
    ''' Shows frmimp and binds a new rel_os report to rel. rel holds whatever the last array call
    ''' put there, so array must have run for the current results to print.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmimp.Show()

        Dim a As New rel_os
        a.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = a
    End Sub


    ''' <summary>
    ''' Selecting this button enables cboperadoras, clears the grid's columns and sets seletageral
    ''' to False. The else branch sets the same value that rbrecebidas sets when it is checked, so
    ''' switching between the two buttons gives the same flag whichever handler fires first.
    ''' </summary>
    Private Sub rbnaorecebidas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnaorecebidas.CheckedChanged
        If rbnaorecebidas.Checked = True Then
            cboperadoras.Enabled = True
            gradeos.Columns.Clear()
            seletageral = False
        Else
            seletageral = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of rbnaorecebidas_CheckedChanged: checking this button sets seletageral to True,
    ''' unchecking it sets False.
    ''' </summary>
    Private Sub rbrecebidas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbrecebidas.CheckedChanged
        If rbrecebidas.Checked = True Then
            cboperadoras.Enabled = True
            seletageral = True
            gradeos.Columns.Clear()
        Else
            seletageral = False
        End If
    End Sub

    ''' <summary>
    ''' Empty; typed text in comboboxpro is handled by cbprofissa_TextChanged.
    ''' </summary>
    Private Sub cbproduto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboboxpro.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Reruns the city fill when focus leaves, so a state that was typed rather than picked from
    ''' the list still loads its cities.
    ''' </summary>
    Private Sub cestado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cestado.LostFocus
        cestado_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cestado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cestado.SelectedIndexChanged
        Dim selpais As Integer
        ' Single quotes are doubled so that a state text containing one cannot break the
        ' DataTable.Select filter expression.
        Dim rows() As DataRow = Form1.cidades.Select("uf='" & cestado.Text.Replace("'", "''") & "'")
        ccidade.Items.Clear()
        If rows.Length() <> 0 Then
            For selpais = 0 To rows.Length - 1
                ' Column 3 of each matching cidades row supplies the city text.
                ccidade.Items.Add(rows(selpais)(3))
            Next

            ccidade.Enabled = True
            ccidade.Text = ccidade.Items.Item(0).ToString()

        Else
            ccidade.Text = "Todos"
        End If
        ccidade.Focus()
    End Sub

    ''' <summary>
    ''' Autocompletes as the user types. SelectionStart is taken as the number of characters typed
    ''' so far, and the first item whose start matches them, ignoring case, replaces the text with
    ''' the caret put back after the typed part. Example: with the item "Santos", typing "sa" with
    ''' the caret at 2 turns the text into "Santos" with the caret still at 2.
    ''' </summary>
    Private Sub ccidade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccidade.TextChanged
        Dim cuf As ComboBox = CType(sender, ComboBox)
        Dim s As String = cuf.Text
        Dim slength As Integer = cuf.SelectionStart
        Dim ik As Integer

        ' With the caret at the start there is nothing to compare, and slength - 1 below would be
        ' negative.
        If slength = 0 Then Exit Sub
        Dim foundit As Boolean = False

        For ik = 0 To cuf.Items.Count - 1
            If UCase(Mid(cuf.Items(ik), 1, slength)) = UCase(Mid(s, 1, slength)) Then
                cuf.Text = cuf.Items(ik)
                cuf.SelectionStart = slength
                foundit = True
                Exit For
            End If
        Next ik
        ' No item starts with the typed text, so the character just before the caret is removed
        ' and the caret steps back. Example: "Sx" with the caret at 2 becomes "S" with the caret
        ' at 1.
        If foundit = False Then
            cuf.Text = (Mid(s, 1, slength - 1) & Mid(s, slength + 1))
            cuf.SelectionStart = slength - 1
        End If
    End Sub

    ''' <summary>
    ''' Same completion as ccidade_TextChanged, applied to cbempresa's items.
    ''' </summary>
    Private Sub cbempresa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbempresa.TextChanged
        Dim cuf As ComboBox = CType(sender, ComboBox)
        Dim s As String = cuf.Text
        Dim slength As Integer = cuf.SelectionStart
        Dim ik As Integer

        If slength = 0 Then Exit Sub
        Dim foundit As Boolean = False

        For ik = 0 To cuf.Items.Count - 1
            If UCase(Mid(cuf.Items(ik), 1, slength)) = UCase(Mid(s, 1, slength)) Then
                cuf.Text = cuf.Items(ik)
                cuf.SelectionStart = slength
                foundit = True
                Exit For
            End If
        Next ik
        If foundit = False Then
            cuf.Text = (Mid(s, 1, slength - 1) & Mid(s, slength + 1))
            cuf.SelectionStart = slength - 1
        End If
    End Sub

    ''' <summary>
    ''' Same completion as ccidade_TextChanged, applied to comboboxpro's items.
    ''' </summary>
    Private Sub cbprofissa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboboxpro.TextChanged
        Dim cuf As ComboBox = CType(sender, ComboBox)
        Dim s As String = cuf.Text
        Dim slength As Integer = cuf.SelectionStart
        Dim ik As Integer

        If slength = 0 Then Exit Sub
        Dim foundit As Boolean = False

        For ik = 0 To cuf.Items.Count - 1
            If UCase(Mid(cuf.Items(ik), 1, slength)) = UCase(Mid(s, 1, slength)) Then
                cuf.Text = cuf.Items(ik)
                cuf.SelectionStart = slength
                foundit = True
                Exit For
            End If
        Next ik
        If foundit = False Then
            cuf.Text = (Mid(s, 1, slength - 1) & Mid(s, slength + 1))
            cuf.SelectionStart = slength - 1
        End If
    End Sub
End Class
