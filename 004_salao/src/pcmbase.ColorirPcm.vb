' Fills the dgdpcm grid from a table, one grid row per source row, and tints the cells of
' scheduled weeks. For each source row it reads identifying fields and a color code from fixed
' column positions. It then looks up the matching cpmexecutados record, whose 52 text flags become
' the values of grid columns 7 to 58. Source columns 3 to 54 then decide, cell by cell, whether a
' cell is colored, made editable and given a week tooltip, or locked. The method shares form state
' with other code: banco runs the query, var2 and idcliente are overwritten on each row, and idec
' is set from every row.
Imports System.Globalization

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' var is read late-bound as a table whose rows have at least 63 columns, indices 0 to 62.
    ''' </summary>
    Private Sub colorirpcm(ByVal var)
        ' Chosen once per source row and applied to every flagged cell of that row.
        Dim cor As Color
        Dim validar1
        Dim validar2
        Dim validar3
        Dim validar4
        Dim validar5
        Dim validar6
        Dim validar7
        Dim validar8
        Dim validar9
        Dim validar10
        Dim validar11
        Dim validar12
        Dim validar13
        Dim validar14
        Dim validar15
        Dim validar16
        Dim validar17
        Dim validar18
        Dim validar19
        Dim validar20
        Dim validar21
        Dim validar22
        Dim validar23
        Dim validar24
        Dim validar25
        Dim validar26
        Dim validar27
        Dim validar28
        Dim validar29
        Dim validar30
        Dim validar31
        Dim validar32
        Dim validar33
        Dim validar34
        Dim validar35
        Dim validar36
        Dim validar37
        Dim validar38
        Dim validar39
        Dim validar40
        Dim validar41
        Dim validar42
        Dim validar43
        Dim validar44
        Dim validar45
        Dim validar46
        Dim validar47
        Dim validar48
        Dim validar49
        Dim validar50
        Dim validar51
        Dim validar52
        Dim validar53
        Dim validar54
        Dim validar55
        Dim validar56
        Dim validar57
        Dim validar58

        ' An empty table adds no grid rows and leaves idec unchanged.
        For i As Integer = 0 To var.rows.count - 1
            validar1 = var.rows(i)(0)
            validar2 = var.rows(i)(1)
            validar3 = var.rows(i)(2)
            ' A null in column 59 is stored as the text "0", so the grid cell gets a value instead
            ' of DBNull.
            If IsDBNull(var.Rows(i)(59)) Then
                validar4 = "0"
            Else
                validar4 = var.Rows(i)(59)
            End If
            validar5 = var.Rows(i)(60)
            ' idec is updated on every pass, so after the loop it shows the client id of the last
            ' row.
            idcliente = var.Rows(i)(61)
            idec.Text = idcliente
            validar6 = var.rows(i)(62)
            ' The asset id from column 0 is placed between quotes in the SQL text, and the result
            ' replaces the form-level var2. Only its first row is read below, so a query with no
            ' rows makes Rows(0) raise.
            var2 = banco.Consulta("select * from cpmexecutados where idativo ='" & validar1 & "'")
            ' Column 58 is a color code. Each value from 1 to 8 picks a fixed color, and any other
            ' integer, such as 0 or 9, falls through to Peru.
            Dim acess As Integer = var.rows(i)(58)

            If acess = 1 Then
                cor = Color.PaleVioletRed
            ElseIf acess = 2 Then
                cor = Color.Orange
            ElseIf acess = 3 Then
                cor = Color.SkyBlue
            ElseIf acess = 4 Then
                cor = Color.SteelBlue
            ElseIf acess = 5 Then
                cor = Color.LightSalmon
            ElseIf acess = 6 Then
                cor = Color.Red
            ElseIf acess = 7 Then
                cor = Color.Tan
            ElseIf acess = 8 Then
                cor = Color.DarkSeaGreen
            Else
                cor = Color.Peru
            End If

            ' Columns 2 to 53 of the cpmexecutados row become validar7 to validar58 in order. Each
            ' is True only when the value equals the text "true", and any other value gives False.
            ' For example, column 2 feeds grid column 7 and column 53 feeds grid column 58.
            If var2.Rows(0)(2) = "true" Then
                validar7 = True
            Else
                validar7 = False
            End If
            If var2.Rows(0)(3) = "true" Then
                validar8 = True
            Else
                validar8 = False
            End If
            If var2.Rows(0)(4) = "true" Then
                validar9 = True
            Else
                validar9 = False
            End If
            If var2.Rows(0)(5) = "true" Then
                validar10 = True
            Else
                validar10 = False
            End If
            If var2.Rows(0)(6) = "true" Then
                validar11 = True
            Else
                validar11 = False
            End If
            If var2.Rows(0)(7) = "true" Then
                validar12 = True
            Else
                validar12 = False
            End If
            If var2.Rows(0)(8) = "true" Then
                validar13 = True
            Else
                validar13 = False
            End If
            If var2.Rows(0)(9) = "true" Then
                validar14 = True
            Else
                validar14 = False
            End If
            If var2.Rows(0)(10) = "true" Then
                validar15 = True
            Else
                validar15 = False
            End If
            If var2.Rows(0)(11) = "true" Then
                validar16 = True
            Else
                validar16 = False
            End If
            If var2.Rows(0)(12) = "true" Then
                validar17 = True
            Else
                validar17 = False
            End If
            If var2.Rows(0)(13) = "true" Then
                validar18 = True
            Else
                validar18 = False
            End If
            If var2.Rows(0)(14) = "true" Then
                validar19 = True
            Else
                validar19 = False
            End If
            If var2.Rows(0)(15) = "true" Then
                validar20 = True
            Else
                validar20 = False
            End If
            If var2.Rows(0)(16) = "true" Then
                validar21 = True
            Else
                validar21 = False
            End If
            If var2.Rows(0)(17) = "true" Then
                validar22 = True
            Else
                validar22 = False
            End If
            If var2.Rows(0)(18) = "true" Then
                validar23 = True
            Else
                validar23 = False
            End If
            If var2.Rows(0)(19) = "true" Then
                validar24 = True
            Else
                validar24 = False
            End If
            If var2.Rows(0)(20) = "true" Then
                validar25 = True
            Else
                validar25 = False
            End If
            If var2.Rows(0)(21) = "true" Then
                validar26 = True
            Else
                validar26 = False
            End If
            If var2.Rows(0)(22) = "true" Then
                validar27 = True
            Else
                validar27 = False
            End If
            If var2.Rows(0)(23) = "true" Then
                validar28 = True
            Else
                validar28 = False
            End If
            If var2.Rows(0)(24) = "true" Then
                validar29 = True
            Else
                validar29 = False
            End If
            If var2.Rows(0)(25) = "true" Then
                validar30 = True
            Else
                validar30 = False
            End If
            If var2.Rows(0)(26) = "true" Then
                validar31 = True
            Else
                validar31 = False
            End If
            If var2.Rows(0)(27) = "true" Then
                validar32 = True
            Else
                validar32 = False
            End If
            If var2.Rows(0)(28) = "true" Then
                validar33 = True
            Else
                validar33 = False
            End If
            If var2.Rows(0)(29) = "true" Then
                validar34 = True
            Else
                validar34 = False
            End If
            If var2.Rows(0)(30) = "true" Then
                validar35 = True
            Else
                validar35 = False
            End If
            If var2.Rows(0)(31) = "true" Then
                validar36 = True
            Else
                validar36 = False
            End If
            If var2.Rows(0)(32) = "true" Then
                validar37 = True
            Else
                validar37 = False
            End If
            If var2.Rows(0)(33) = "true" Then
                validar38 = True
            Else
                validar38 = False
            End If
            If var2.Rows(0)(34) = "true" Then
                validar39 = True
            Else
                validar39 = False
            End If
            If var2.Rows(0)(35) = "true" Then
                validar40 = True
            Else
                validar40 = False
            End If
            If var2.Rows(0)(36) = "true" Then
                validar41 = True
            Else
                validar41 = False
            End If
            If var2.Rows(0)(37) = "true" Then
                validar42 = True
            Else
                validar42 = False
            End If
            If var2.Rows(0)(38) = "true" Then
                validar43 = True
            Else
                validar43 = False
            End If
            If var2.Rows(0)(39) = "true" Then
                validar44 = True
            Else
                validar44 = False
            End If
            If var2.Rows(0)(40) = "true" Then
                validar45 = True
            Else
                validar45 = False
            End If
            If var2.Rows(0)(41) = "true" Then
                validar46 = True
            Else
                validar46 = False
            End If
            If var2.Rows(0)(42) = "true" Then
                validar47 = True
            Else
                validar47 = False
            End If
            If var2.Rows(0)(43) = "true" Then
                validar48 = True
            Else
                validar48 = False
            End If
            If var2.Rows(0)(44) = "true" Then
                validar49 = True
            Else
                validar49 = False
            End If
            If var2.Rows(0)(45) = "true" Then
                validar50 = True
            Else
                validar50 = False
            End If
            If var2.Rows(0)(46) = "true" Then
                validar51 = True
            Else
                validar51 = False
            End If
            If var2.Rows(0)(47) = "true" Then
                validar52 = True
            Else
                validar52 = False
            End If
            If var2.Rows(0)(48) = "true" Then
                validar53 = True
            Else
                validar53 = False
            End If
            If var2.Rows(0)(49) = "true" Then
                validar54 = True
            Else
                validar54 = False
            End If
            If var2.Rows(0)(50) = "true" Then
                validar55 = True
            Else
                validar55 = False
            End If
            If var2.Rows(0)(51) = "true" Then
                validar56 = True
            Else
                validar56 = False
            End If
            If var2.Rows(0)(52) = "true" Then
                validar57 = True
            Else
                validar57 = False
            End If
            If var2.Rows(0)(53) = "true" Then
                validar58 = True
            Else
                validar58 = False
            End If

            idcliente = var.rows(i)(61)
            ' The array holds 59 values: validar1 to validar5, the client id, validar6, then the
            ' 52 flags. Grid column k, for k from 7 to 58, therefore shows the flag from
            ' cpmexecutados column k minus 5. The Boolean flags become their text form when stored
            ' in the String array.
            Dim tabela As String() = {validar1, validar2, validar3, validar4, validar5, idcliente, validar6, validar7, validar8, validar9, validar10, validar11, validar12, validar13, validar14, validar15, validar16, validar17, validar18, validar19, validar20, validar21, validar22, validar23, validar24, validar25, validar26, validar27, validar28, validar29, validar30, validar31, validar32, validar33, validar34, validar35, validar36, validar37, validar38, validar39, validar40, validar41, validar42, validar43, validar44, validar45, validar46, validar47, validar48, validar49, validar50, validar51, validar52, validar53, validar54, validar55, validar56, validar57, validar58}
            ' Rows.Add appends the row. Its index equals i only when the grid was empty before the
            ' loop, and the cell addressing below depends on that.
            dgdpcm.Rows.Add(tabela)

            ' Source column c, from 3 to 54, controls grid column c plus 4, from 7 to 58. That is
            ' the same cell filled from cpmexecutados column c minus 1. For example, source column
            ' 3 governs grid column 7, which shows the flag from column 2.
            For columas = 3 To 54
                If var.rows(i)(columas) = True Then
                    ' The column header text identifies the week and is passed to GetWeekStartDate
                    ' together with the current year, not a year taken from the data.
                    Dim nvs As Object = dgdpcm.Columns(columas + 4).HeaderText
                    Dim CurrentCulture = CultureInfo.CurrentCulture
                    Dim comoif = GetWeekStartDate(nvs, Date.Now.Year)
                    ' The returned date is turned into a week number using weeks that start on
                    ' Monday, where week 1 is the first week with at least four days in the year.
                    ' CurrentCulture only supplies the calendar used for the count.
                    Dim nmerosemana = CurrentCulture.Calendar.GetWeekOfYear(comoif, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
                    dgdpcm.Item(columas + 4, i).Style.BackColor = cor
                    ' Only flagged cells get the row color and become editable.
                    dgdpcm.Item(columas + 4, i).ReadOnly = False
                    ' The week number is fed back to GetWeekStartDate with the current year, and
                    ' that result is the start date shown in the tooltip.
                    Dim comoich = GetWeekStartDate(nmerosemana, Date.Now.Year)
                    ' Adding 6 days gives the end of the same week: a start on day D gives an end
                    ' on day D plus 6, labelled Monday to Sunday in the tooltip.
                    Dim dataFinal = comoich.AddDays(6)

                    ' The dates are joined as text, so their format follows the current culture.
                    dgdpcm.Item(columas + 4, i).ToolTipText = "Semana se inicia Seg: " & comoich & " | Finaliza Dom: " & dataFinal
                Else
                    ' Unflagged cells are locked and keep the grid's default color, so the user
                    ' can edit only the weeks marked in the source row.
                    dgdpcm.Item(columas + 4, i).ReadOnly = True
                End If
            Next
        Next
    End Sub
End Class
