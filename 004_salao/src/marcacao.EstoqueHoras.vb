' Loads a product picked in the product search into the sale fields of the scheduling form, keeps
' the quantity and subtotal within the stock shown, and writes stock changes back through m. A
' product row arrives in result2 and is shown by mostrar_dados4 or mostrar_dados3, which use
' different column layouts. The quantity box's events then recalculate lblsub, and the shared
' estoque field carries the current stock into baixarestoque and devolver_estoque. The time
' helpers add and subtract "HH:mm:ss" values for consultahoras2. consultahoras2 slides a requested
' time window past a staff member's bookings and leaves its outcome in hrcerta and hrtotal.
Imports salao.contples
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects result2(0) to hold code, description, price, unit text, stock and entry id in
    ''' columns 0 to 5. The search form is closed before the stock checks run, so it is gone even
    ''' when the product is rejected.
    ''' </summary>
    Private Sub mostrar_dados4()
        frmpesquisaproduto.Close()
        codprod.Text = result2(0)(0)
        txtdesc.Text = result2(0)(0)
        lbldesc.Text = result2(0)(1).ToString
        lblest.Text = result2(0)(4).ToString
        identradaproduto.Text = result2(0)(5).ToString
        ' Together with the next test, any quantity that is empty or not above 1 becomes 1. Only
        ' values greater than 1 are kept.
        If txtqtd.Text = "" Then
            txtqtd.Text = 1
        End If

        If txtqtd.Text > 1 Then
        Else
            txtqtd.Text = 1
        End If

        txtqtd.Enabled = True

        ' When stock is zero, the description and entry id are cleared. This leaves nothing
        ' selected that baixarestoque could later act on.
        If lblest.Text = 0 Then
            MessageBox.Show("Não existe o produto disponível no estoque atual")
            lbldesc.Text = ""
            txtdesc.Text = ""
            identradaproduto.Text = ""
            txtqtd.Text = 1

        Else
            ' Column 3 holds the unit label. It picks the suffix and whether the stock is shown as
            ' a whole number through CInt (boxes, units, cans, bags, packs) or as a decimal
            ' through CDec.
            Dim dado As String = result2(0)(3)


            If dado = "Cx - caixa" Then
                lblest.Text = CInt(lblest.Text) & " Cx"

            End If
            If dado = "Un - unidade" Then
                lblest.Text = CInt(lblest.Text) & " Un"

            End If
            If dado = "Dz - dúzia" Then
                lblest.Text = CDec(lblest.Text) & " dz"

            End If
            If dado = "kg - kilo" Then
                lblest.Text = CDec(lblest.Text) & " Kg"

            End If
            If dado = "g - grama" Then
                lblest.Text = CDec(lblest.Text) & " g"

            End If
            If dado = "Lt - lata" Then
                lblest.Text = CInt(lblest.Text) & " lt"

            End If
            If dado = "L - litro" Then
                lblest.Text = CDec(lblest.Text) & " L"

            End If
            If dado = "Cm - centímetro" Then
                lblest.Text = CDec(lblest.Text) & " cm"

            End If
            If dado = "M - metro" Then
                lblest.Text = CDec(lblest.Text) & " m"

            End If
            If dado = "Sc - saco" Then
                lblest.Text = CInt(lblest.Text) & " Sc"

            End If
            If dado = "Pct - pacote" Then
                lblest.Text = CInt(lblest.Text) & " Pct"
            End If
            If dado = "ml - mililitro" Then
                lblest.Text = CDec(lblest.Text) & " ml"

            End If
            Dim valor As String = result2(0)(2)
            ' The price keeps two decimals, for example 7.5 becomes "7.50", and the subtotal below
            ' multiplies by this text.
            lblpreco.Text = Format(CDec(valor), "0.00")

            If txtqtd.Text = "" Then
                txtqtd.Text = 0
            End If

            ' Val reads only the leading number, so a label such as "12 Cx" is compared as 12 and
            ' the unit suffix is ignored.
            If Val(txtqtd.Text) > Val(lblest.Text) Then
                MessageBox.Show("A quantidade do produto selecionada esta maior que a quantidade atual no estoque.")
                txtdesc.Text = ""
                lbldesc.Text = ""
                txtqtd.Text = ""

            Else
                ' Both texts are converted implicitly to numbers, for example 3 * "7.50" = 22.5.
                ' The next line then formats the result as "22.50".
                lblsub.Text = txtqtd.Text * lblpreco.Text

                lblsub.Text = Format(CDec(lblsub.Text), "0.00")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads a different layout of result2(0): description in column 2, stock in 4 and price in 5.
    ''' The search form is closed only when the quantity fits the stock.
    ''' </summary>
    Private Sub mostrar_dados3()
        txtdesc.Text = result2(0)(0)

        lbldesc.Text = result2(0)(2).ToString
        lblest.Text = result2(0)(4)

        If lblest.Text = 0 Then
            MessageBox.Show("Não existe o produto no estoque atual")

        Else
            Dim valor As String = result2(0)(5)
            ' When vemdopacote is set, vlorcamento replaces the product's own price. That value is
            ' not reformatted.
            If vemdopacote = True Then
                lblpreco.Text = vlorcamento

            Else
                lblpreco.Text = Format(CSng(valor), "0.00")
            End If
            ' An empty or zero quantity defaults to 1 before it is compared with stock.
            If txtqtd.Text = "" Then
                txtqtd.Text = 1
            ElseIf txtqtd.Text = 0 Then
                txtqtd.Text = 1
            End If

            If Val(txtqtd.Text) > Val(lblest.Text) Then
                MessageBox.Show("A quantidade do produto selecionada esta maior que a quantidade atual no estoque.")
                txtdesc.Text = ""
                lbldesc.Text = ""
                txtqtd.Text = ""

            Else


                lblsub.Text = txtqtd.Text * lblpreco.Text

                lblsub.Text = Format(CSng(lblsub.Text), "0.00")


                frmpesquisaproduto.Close()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Only a minimized form changes state, and it becomes maximized. Normal and maximized forms
    ''' keep their state and are just brought to the front.
    ''' </summary>
    Public Sub Abrir()
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
        End If
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()

        End If

        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()

        End If

    End Sub
    Private Sub txtqtd_LostFocus(sender As Object, e As System.EventArgs) Handles txtqtd.LostFocus

        ' OrElse makes the empty checks short-circuit, so the numeric test against 0 never sees an
        ' empty string. The product recalculated here is left unformatted.
        If lblsub.Text = "" OrElse txtqtd.Text = "" OrElse lblsub.Text = 0 Then
            Exit Sub
        Else
            lblsub.Text = lblpreco.Text * txtqtd.Text
        End If

    End Sub

    Private Sub txtqtd_TextChanged(sender As Object, e As System.EventArgs) Handles txtqtd.TextChanged

        ' Product code "02" skips all stock checks and subtotal updates while the quantity is
        ' typed.
        If codprod.Text = "02" Then
            Exit Sub
        End If

        If lblest.Text <> "" Then
            ' Refreshes the shared estoque from the label's leading number. baixarestoque later
            ' subtracts from this value.
            estoque = Val(lblest.Text)
        End If
        If txtqtd.Text = "" Or lblpreco.Text = "" Then
            lblsub.Text = ""
        Else
            If txtqtd.Text > estoque Then
                MessageBox.Show("ESTOQUE INSUFICIENTE, POSSUIMOS APENAS " & lblest.Text & " " & lbldesc.Text)
                ' Clearing the box raises TextChanged again. That second pass takes the empty
                ' branch and blanks lblsub.
                txtqtd.Text = ""
                txtqtd.Focus()
            Else
                lblsub.Text = txtqtd.Text * lblpreco.Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sums every purchase entry of the product into estoque. The integer id is joined into the SQL
    ''' as a number.
    ''' </summary>
    Sub estoque_atual(ByVal idproduto As Integer)

        dt = banco.Consulta("select sum(qtdcomprada) from entradaprodutosestoque where idproduto = " & idproduto)
        estoque = dt.Rows(0)(0).ToString

    End Sub

    Private Sub baixarestoque()
        ' The comparison is numeric, so "1", "01", "2" and "02" all skip the stock update.
        If codprod.Text = 1 Or codprod.Text = 2 Then
            Exit Sub
        End If

        If txtqtd.Enabled = True Then
            ' Takes the quantity from column 8 of the grid's last row, so the item being sold must
            ' be that row when this runs. For example, with estoque 20 and quantity 3, the new
            ' stock is 17.
            Dim tot As Single = estoque - dgdgrade.Rows(dgdgrade.Rows.Count - 1).Cells(8).Value
            estoque = tot
            ' m receives the entry id and the resulting total, not the amount removed, before its
            ' baixarestoque is called.
            m.M_identradaproduto = identradaproduto.Text
            m.M_qtd = tot
            m.baixarestoque()
        End If

    End Sub
    ''' <summary>
    ''' Returns the current row's quantity to its stock entry. The entry id in column 11 and the
    ''' quantity in column 8 are read from the selected grid row.
    ''' </summary>
    Private Sub devolver_estoque()
        Dim codigo As Object = verificacodigo2()

        ' A verificacodigo2 result of 2 leaves stock untouched.
        If codigo = 2 Then
            Exit Sub

        Else

            estoqueatual = valorestoque()
            Dim identrada As Integer = Int(dgdgrade.CurrentRow.Cells(11).Value)

            ' valorestoque queries again here. For example, a stored 17 plus a returned 3 is
            ' written back as 18 through the same m.baixarestoque used for sales.
            Dim tot As Single = valorestoque() + dgdgrade.CurrentRow.Cells(8).Value
            estoque = tot
            m.M_identradaproduto = identrada
            m.M_qtd = tot
            m.baixarestoque()
        End If

    End Sub

    ''' <summary>
    ''' Sums qtdcomprada for the selected row's entry id. Assigning the sum to the Integer result
    ''' rounds a fractional value.
    ''' </summary>
    Private Function valorestoque() As Integer
        var2 = banco.Consulta("select sum(qtdcomprada) from entradaprodutosestoque where identradaproduto='" & MySqlHelper.EscapeString(Convert.ToString(dgdgrade.CurrentRow.Cells(11).Value)) & "'")

        If var2.Rows.Count = 0 Then
            ' Leaving here returns the Integer default 0.
            Exit Function
        Else
            valorestoque = var2.Rows(0)(0)
        End If
    End Function
    ''' <summary>
    ''' variacao is the requested start and horafinal the length added to it. The window runs from
    ''' start to start plus length minus one minute, and each pass queries the bookings of the
    ''' employee in txtfuncionario on dataescolha's date.
    ''' </summary>
    Public Function consultahoras2(ByVal variacao As String, ByVal horafinal As String) As Integer
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        Dim data2 As Date = dataescolha.Text

        Dim inicio As String = CDate(variacao)
        Dim fim As String = CDate(horafinal)
        Dim regra3 As String = CDate(variacao)

        hrtotal = SOMAHORAS(CDate(variacao), CDate(horafinal))

        ' Dropping one minute lets a booking that starts exactly at the window's end not count as
        ' a clash. regra4 keeps this first end so later passes can tell they have moved.
        hrtotal = SOMAHORAS2(CDate(hrtotal), CDate("00:01:00"))

        Dim regra4 As String = CDate(hrtotal)

        ' At most 103 windows are tried. If every one finds bookings, the loop ends without
        ' setting hrcerta.
        For j = 0 To 102

            ' After the first pass the end has moved away from regra4, so another minute is taken
            ' off. That undoes the minute added before the window was rebuilt.
            If hrtotal <> regra4 Then
                hrtotal = SOMAHORAS2(CDate(hrtotal), CDate("00:01:00"))
                dt = banco.Consulta("Select hora from horaagenda where hora between '" & MySqlHelper.EscapeString(variacao) & "'and '" & hrtotal & "' and data1 = '" & Format(data2, "yyyyMMdd") & "'and idfuncionario = '" & MySqlHelper.EscapeString(txtfuncionario.Text) & "'")

            Else

                dt = banco.Consulta("Select hora from horaagenda where hora between '" & MySqlHelper.EscapeString(variacao) & "'and '" & hrtotal & "' and data1 = '" & Format(data2, "yyyyMMdd") & "'and idfuncionario = '" & MySqlHelper.EscapeString(txtfuncionario.Text) & "'")

            End If

            If dt.Rows.Count = 0 Then
                ' inicio keeps the requested start. An empty first window gives hrcerta = -1,
                ' meaning the requested time is free.
                If inicio = variacao Then
                    hrcerta = -1
                    Exit For
                Else
                    ' A later empty window means the start had to move. hrtotal regains its
                    ' minute, and the suggestion is shown with hrcerta = 0.
                    hrcerta = 0
                    hrtotal = SOMAHORAS(CDate(hrtotal), CDate("00:01:00"))


                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido entre às " & variacao & " e " & hrtotal & "")
                    Exit For
                End If
            End If

            hrtotal = SOMAHORAS3(CDate(hrtotal), CDate("00:01:00"))

            ' Only the last row returned is used. The loop bound Count is never indexed, because
            ' the body acts only at Count - 1.
            For i = 0 To dt.Rows.Count
                If i = dt.Rows.Count - 1 Then
                    variacao = dt.Rows(i)(0).ToString

                    ' The next window starts one minute after that booking.
                    variacao = SOMAHORAS(CDate(variacao), CDate("00:01:00"))
                End If

            Next
            ' Example: 10:00:00 with 00:30:00 first checks 10:00:00–10:29:00. A booking at
            ' 10:15:00 moves the start to 10:16:00 and the end to 10:46:00, which the next pass
            ' trims to 10:45:00.
            hrtotal = SOMAHORAS(CDate(variacao), CDate(horafinal))

        Next
    End Function

    ''' <summary>
    ''' Adds two times field by field. It relies on each Date converting to text with two-digit
    ''' hours, minutes and seconds at positions 1, 4 and 7.
    ''' </summary>
    Function SOMAHORAS(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date


        Dim ResultadoFinal As String
        Dim Auxiliar As String

        Auxiliar = "00:00:00"
        ResultadoFinal = "00:00:00"

        'Calcular Horas
        Dim Hora1Hor As Integer
        Dim Hora2Hor As Integer
        Dim TotalHor As Integer

        Hora1Hor = Mid(HORA1, 1, 2)
        Hora2Hor = Mid(HORA2, 1, 2)

        TotalHor = Val(Hora1Hor) + Val(Hora2Hor)

        'Calcular Minutos
        Dim Hora1Min As Integer
        Dim Hora2Min As Integer
        Dim TotalMin As Integer

        Hora1Min = Mid(HORA1, 4, 2)
        Hora2Min = Mid(HORA2, 4, 2)

        TotalMin = Val(Hora1Min) + Val(Hora2Min)

        'Calcular Segundos
        Dim Hora1Segun As Integer
        Dim Hora2Segun As Integer
        Dim TotalSegun As Integer

        Hora1Segun = Mid(HORA1, 7, 2)
        Hora2Segun = Mid(HORA2, 7, 2)

        TotalSegun = Val(Hora1Segun) + Val(Hora2Segun)

        ' DateAdd carries overflow. For example, 10:50:00 + 00:20:00 gives 10 hours and 70
        ' minutes, which becomes 11:10:00. A total past 24 hours moves into the date part.
        ResultadoFinal = DateAdd("h", TotalHor, Auxiliar)
        Auxiliar = ResultadoFinal

        ResultadoFinal = DateAdd("n", TotalMin, Auxiliar)
        Auxiliar = ResultadoFinal

        ResultadoFinal = DateAdd("s", TotalSegun, Auxiliar)
        Auxiliar = ResultadoFinal

        Return CDate(Auxiliar)

    End Function
    ''' <summary>
    ''' Subtracts HORA2 from HORA1 by the same field split. Negative field totals are resolved by
    ''' DateAdd. For example, 10:00:00 − 00:01:00 gives 10 hours and −1 minute, which becomes
    ''' 09:59:00.
    ''' </summary>
    Function SOMAHORAS2(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim ResultadoFinal As String
        Dim Auxiliar As String

        Auxiliar = "00:00:00"
        ResultadoFinal = "00:00:00"

        'Calcular Horas
        Dim Hora1Hor As Integer
        Dim Hora2Hor As Integer
        Dim TotalHor As Integer

        Hora1Hor = Mid(HORA1, 1, 2)
        Hora2Hor = Mid(HORA2, 1, 2)

        TotalHor = Val(Hora1Hor) - Val(Hora2Hor)

        'Calcular Minutos
        Dim Hora1Min As Integer
        Dim Hora2Min As Integer
        Dim TotalMin As Integer

        Hora1Min = Mid(HORA1, 4, 2)
        Hora2Min = Mid(HORA2, 4, 2)

        TotalMin = Val(Hora1Min) - Val(Hora2Min)

        'Calcular Segundos
        Dim Hora1Segun As Integer
        Dim Hora2Segun As Integer
        Dim TotalSegun As Integer

        Hora1Segun = Mid(HORA1, 7, 2)
        Hora2Segun = Mid(HORA2, 7, 2)

        TotalSegun = Val(Hora1Segun) - Val(Hora2Segun)

        ResultadoFinal = DateAdd("h", TotalHor, Auxiliar)

        Auxiliar = ResultadoFinal

        ResultadoFinal = DateAdd("n", TotalMin, Auxiliar)

        Auxiliar = ResultadoFinal

        ResultadoFinal = DateAdd("s", TotalSegun, Auxiliar)

        Auxiliar = ResultadoFinal

        Return CDate(Auxiliar)
    End Function
    ''' <summary>
    ''' Adds exactly as SOMAHORAS does. consultahoras2 uses it to restore the minute removed from a
    ''' window's end.
    ''' </summary>
    Function SOMAHORAS3(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim ResultadoFinal As String
        Dim Auxiliar As String

        Auxiliar = "00:00:00"
        ResultadoFinal = "00:00:00"

        'Calcular Horas
        Dim Hora1Hor As Integer
        Dim Hora2Hor As Integer
        Dim TotalHor As Integer

        Hora1Hor = Mid(HORA1, 1, 2)
        Hora2Hor = Mid(HORA2, 1, 2)

        TotalHor = Val(Hora1Hor) + Val(Hora2Hor)

        'Calcular Minutos
        Dim Hora1Min As Integer
        Dim Hora2Min As Integer
        Dim TotalMin As Integer

        Hora1Min = Mid(HORA1, 4, 2)
        Hora2Min = Mid(HORA2, 4, 2)

        TotalMin = Val(Hora1Min) + Val(Hora2Min)

        'Calcular Segundos
        Dim Hora1Segun As Integer
        Dim Hora2Segun As Integer
        Dim TotalSegun As Integer

        Hora1Segun = Mid(HORA1, 7, 2)
        Hora2Segun = Mid(HORA2, 7, 2)

        TotalSegun = Val(Hora1Segun) + Val(Hora2Segun)

        ResultadoFinal = DateAdd("h", TotalHor, Auxiliar)

        Auxiliar = ResultadoFinal

        ResultadoFinal = DateAdd("n", TotalMin, Auxiliar)

        Auxiliar = ResultadoFinal

        ResultadoFinal = DateAdd("s", TotalSegun, Auxiliar)

        Auxiliar = ResultadoFinal

        Return CDate(Auxiliar)
    End Function
    ''' <summary>
    ''' Converts HH:mm to total minutes, ignoring seconds, and divides by 10.
    ''' </summary>
    Public Function dividehoras(ByVal HORA1 As Date) As Integer
        Dim ResultadoFinal As String
        Dim Auxiliar As String

        Auxiliar = "00:00:00"
        ResultadoFinal = "00:00:00"

        'Calcular Horas
        Dim Hora1Hor As Integer

        Hora1Hor = Mid(HORA1, 1, 2)
        Hora1Hor = Val(Hora1Hor) * 60


        'Calcular Minutos
        Dim Hora1Min As Integer
        Dim resultado As Integer

        Hora1Min = Mid(HORA1, 4, 2)

        resultado = Val(Hora1Min) + Hora1Hor


        ' Assigning the Double to an Integer rounds half to even. For example, 01:25 gives 85 / 10
        ' = 8.5, which becomes 8, while 01:35 gives 9.5, which becomes 10.
        resultado = resultado / 10

        Return resultado

    End Function
End Class
