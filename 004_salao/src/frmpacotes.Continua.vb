' Spreads a package's sessions across the chosen weekdays, starting from the date held in hoje.
' continua splits sessoes into full weeks (vezes) and a remainder (resto) by vzxporsemana, reads
' that many weekday numbers from dinamica, and refuses to start unless hoje falls on one of them.
' It then walks hoje forward a day at a time and calls print_porra for every matching date; with
' one or two days a week, vedia is consulted first for that date and the id in idprof, and a zero
' result stops the walk. hoje, diasemana, resto and the dia fields are class-level state that
' continua overwrites, so hoje ends past the last date handled. Only a run that finishes the
' Select calls reconsulta and hides Label10.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports salao.FuncoesGlobais.FuncoesGlobais
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports salao.protocoloNet
Imports Zen.Barcode
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization.CultureInfo
Partial Public Class frmpacotes
        Inherits System.Windows.Forms.Form
#Region " REGIÃO QUERIES "
#End Region
#Region " REGIÃO FUNÇÕES E SUB-ROTINAS "
#Region "continua"
    ''' <summary>
    ''' vzxporsemana selects the branch: a value outside 1 to 7 matches no Case, so nothing is
    ''' walked but reconsulta still runs, and zero makes the integer division below throw.
    ''' </summary>
    Private Sub continua()
        Dim vezes
        ' Example: sessoes = 10 and vzxporsemana = 3 give vezes = 3 and resto = 1, that is three
        ' full weeks of three dates (nine calls) and then one more date from the remainder loop.
        vezes = sessoes \ vzxporsemana
        resto = sessoes Mod vzxporsemana
        Select Case vzxporsemana
            Case 1
                ' dinamica holds weekday numbers compared against Weekday's default numbering,
                ' Sunday = 1 through Saturday = 7; only its first vzxporsemana entries are read.
                dia1 = dinamica.GetValue(0)
                Dim dia
                dia = Weekday(hoje)
                ' The start date must itself be a chosen weekday; otherwise the sub returns before
                ' anything is handled and before reconsulta.
                If dia <> dia1 Then
                    MessageBox.Show("Você quer marcar em um dia da semana não selecionado")
                    Label10.Visible = False
                    Exit Sub
                End If
                ' Each pass of i covers exactly seven consecutive days, so every distinct chosen
                ' weekday is met once per pass. Because hoje was checked above, the first match is
                ' hoje itself: with dia1 = 2 (Monday), hoje on a Monday and vezes = 2, that Monday
                ' and the next are handled and hoje ends on the Monday after.
                For i = 1 To vezes
                    For j = 1 To 7
                        If (Weekday(hoje)) = dia1 Then
                            diasemana = Weekday(hoje)
                            ' A zero from vedia returns at once: dates already passed to
                            ' print_porra stay handled, and reconsulta and the Label10 reset at
                            ' the end are skipped.
                            If vedia(hoje, idprof.Text) = 0 Then
                                Exit Sub
                            Else
                                ' When print_porra runs, hoje and diasemana hold the matched date
                                ' and its weekday number.
                                print_porra()
                            End If
                        End If
                        ' hoje advances on every day, matched or not, so each outer pass stays
                        ' exactly one week long.
                        hoje = hoje.AddDays(1)
                    Next
                Next
                If resto <> 0 Then
                    Dim v As Integer = resto
                    ' Each pass of j books one session: the inner loop walks hoje forward to the
                    ' next chosen day, at most seven days, and books it. hoje then moves one day
                    ' past it. The loop makes v passes, one per remaining session.
                    For j = 1 To v
                        For h = 1 To 7
                            If (Weekday(hoje)) = dia1 Then
                                diasemana = Weekday(hoje)
                                If vedia(hoje, idprof.Text) = 0 Then
                                    Exit Sub
                                Else
                                    print_porra()
                                    ' Exit For leaves hoje on the date just handled; the extra
                                    ' step after the inner loop moves it on.
                                    Exit For
                                End If
                            End If
                            hoje = hoje.AddDays(1)
                        Next
                        ' Without this step the next remainder pass would start on the date just
                        ' handled and match it again.
                        hoje = hoje.AddDays(1)
                    Next
                End If
            ' Example with two days: dia1 = 2 (Monday), dia2 = 5 (Thursday), sessoes = 5 gives
            ' vezes = 2 and resto = 1; from a Monday the weeks handle Mon, Thu, Mon, Thu and the
            ' remainder handles the following Monday.
            Case 2
                dia1 = dinamica.GetValue(0)
                ' If dinamica repeats a weekday, dia1 and dia2 are equal and each week yields one
                ' call instead of two, so fewer than sessoes dates are handled.
                dia2 = dinamica.GetValue(1)
                Dim dia

                dia = Weekday(hoje)
                ' The And chain rejects only a start date that differs from every chosen day.
                If dia <> dia1 And dia <> dia2 Then
                    MessageBox.Show("Você quer marcar em um dia da semana não selecionado")
                    Label10.Visible = False
                    Exit Sub
                End If

                For i = 1 To vezes

                    For j = 1 To 7
                        If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Then
                            diasemana = Weekday(hoje)
                            If vedia(hoje, idprof.Text) = 0 Then
                                Exit Sub
                            Else
                                print_porra()
                            End If
                        End If
                        hoje = hoje.AddDays(1)
                    Next
                Next
                If resto <> 0 Then
                    Dim v As Integer = resto
                    ' Each remainder pass takes whichever chosen day comes first from hoje, so it
                    ' can be dia2 before dia1.
                    For j = 1 To v
                        For h = 1 To 7
                            If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Then
                                diasemana = Weekday(hoje)
                                If vedia(hoje, idprof.Text) = 0 Then
                                    Exit Sub
                                Else
                                    print_porra()
                                    Exit For
                                End If
                            End If
                            hoje = hoje.AddDays(1)
                        Next
                        hoje = hoje.AddDays(1)
                    Next
                End If
            ' From three days a week upward, vedia is not called: every matching date goes
            ' straight to print_porra and the walk cannot stop early.
            Case 3
                dia1 = dinamica.GetValue(0)
                dia2 = dinamica.GetValue(1)
                dia3 = dinamica.GetValue(2)

                Dim dia
                dia = Weekday(hoje)
                If dia <> dia1 And dia <> dia2 And dia <> dia3 Then
                    MessageBox.Show("Você quer marcar em um dia da semana não selecionado")
                    Label10.Visible = False
                    Exit Sub
                End If

                ' Each pass of i here gives three calls when the three chosen days are distinct.
                For i = 1 To vezes
                    For j = 1 To 7
                        If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Then
                            diasemana = Weekday(hoje)
                            print_porra()
                        End If
                        hoje = hoje.AddDays(1)
                    Next
                Next
                If resto <> 0 Then
                    Dim v As Integer = resto
                    For j = 1 To v
                        For h = 1 To 7
                            ' The remainder picks the next chosen day within seven days of hoje;
                            ' with resto = 2 it handles the next two chosen dates in order.
                            If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Then
                                diasemana = Weekday(hoje)
                                print_porra()
                                Exit For
                            End If
                            hoje = hoje.AddDays(1)
                        Next
                        hoje = hoje.AddDays(1)
                    Next
                End If

            Case 4
                dia1 = dinamica.GetValue(0)
                dia2 = dinamica.GetValue(1)
                dia3 = dinamica.GetValue(2)
                dia4 = dinamica.GetValue(3)

                Dim dia
                dia = Weekday(hoje)
                If dia <> dia1 And dia <> dia2 And dia <> dia3 And dia <> dia4 Then
                    MessageBox.Show("Você quer marcar em um dia da semana não selecionado")
                    Label10.Visible = False
                    Exit Sub
                End If

                ' Example: sessoes = 9 and four days give vezes = 2 (eight dates over two weeks)
                ' and resto = 1 handled below.
                For i = 1 To vezes
                    For j = 1 To 7
                        If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Then
                            diasemana = Weekday(hoje)
                            print_porra()
                        End If
                        hoje = hoje.AddDays(1)
                    Next
                Next
                If resto <> 0 Then
                    Dim v As Integer = resto
                    For j = 1 To v
                        For h = 1 To 7
                            If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Then
                                diasemana = Weekday(hoje)
                                print_porra()
                                Exit For
                            End If
                            hoje = hoje.AddDays(1)
                        Next
                        hoje = hoje.AddDays(1)
                    Next
                End If
            ' Five chosen days follow the same full-week walk and single-date remainder as the
            ' cases above.
            Case 5
                dia1 = dinamica.GetValue(0)
                dia2 = dinamica.GetValue(1)
                dia3 = dinamica.GetValue(2)
                dia4 = dinamica.GetValue(3)
                dia5 = dinamica.GetValue(4)

                Dim dia
                dia = Weekday(hoje)
                If dia <> dia1 And dia <> dia2 And dia <> dia3 And dia <> dia4 And dia <> dia5 Then
                    MessageBox.Show("Você quer marcar em um dia da semana não selecionado")
                    Label10.Visible = False
                    Exit Sub
                End If

                For i = 1 To vezes
                    For j = 1 To 7
                        ' One Or test per chosen day; any one match sends the date to print_porra.
                        If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Or (Weekday(hoje)) = dia5 Then
                            diasemana = Weekday(hoje)
                            print_porra()
                        End If
                        hoje = hoje.AddDays(1)
                    Next
                Next
                If resto <> 0 Then
                    Dim v As Integer = resto
                    For j = 1 To v
                        For h = 1 To 7
                            If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Or (Weekday(hoje)) = dia5 Then
                                diasemana = Weekday(hoje)
                                print_porra()
                                Exit For
                            End If
                            hoje = hoje.AddDays(1)
                        Next
                        hoje = hoje.AddDays(1)
                    Next
                End If
            Case 6
                dia1 = dinamica.GetValue(0)
                dia2 = dinamica.GetValue(1)
                dia3 = dinamica.GetValue(2)
                dia4 = dinamica.GetValue(3)
                dia5 = dinamica.GetValue(4)
                dia6 = dinamica.GetValue(5)

                Dim dia
                dia = Weekday(hoje)
                If dia <> dia1 And dia <> dia2 And dia <> dia3 And dia <> dia4 And dia <> dia5 And dia <> dia6 Then
                    MessageBox.Show("Você quer marcar em um dia da semana não selecionado")
                    Label10.Visible = False
                    Exit Sub
                End If

                ' With six distinct days, each seven-day pass skips exactly one weekday.
                For i = 1 To vezes
                    For j = 1 To 7
                        If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Or (Weekday(hoje)) = dia5 Or (Weekday(hoje)) = dia6 Then
                            diasemana = Weekday(hoje)
                            print_porra()
                        End If
                        hoje = hoje.AddDays(1)
                    Next
                Next
                If resto <> 0 Then
                    Dim v As Integer = resto
                    For j = 1 To v
                        For h = 1 To 7
                            If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Or (Weekday(hoje)) = dia5 Or (Weekday(hoje)) = dia6 Then
                                diasemana = Weekday(hoje)
                                print_porra()
                                Exit For
                            End If
                            hoje = hoje.AddDays(1)
                        Next
                        hoje = hoje.AddDays(1)
                    Next
                End If
            ' All seven weekdays can be chosen here; with seven distinct values in dinamica the
            ' start check below always passes.
            Case 7
                dia1 = dinamica.GetValue(0)
                dia2 = dinamica.GetValue(1)
                dia3 = dinamica.GetValue(2)
                dia4 = dinamica.GetValue(3)
                dia5 = dinamica.GetValue(4)
                dia6 = dinamica.GetValue(5)
                dia7 = dinamica.GetValue(6)

                Dim dia
                dia = Weekday(hoje)
                If dia <> dia1 And dia <> dia2 And dia <> dia3 And dia <> dia4 And dia <> dia5 And dia <> dia6 And dia <> dia7 Then
                    MessageBox.Show("Você quer marcar em um dia da semana não selecionado")
                    Label10.Visible = False
                    Exit Sub
                End If

                For i = 1 To vezes
                    For j = 1 To 7
                        ' With seven distinct days this test matches every date, so each pass of i
                        ' handles seven consecutive dates.
                        If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Or (Weekday(hoje)) = dia5 Or (Weekday(hoje)) = dia6 Or (Weekday(hoje)) = dia7 Then
                            diasemana = Weekday(hoje)
                            print_porra()
                        End If
                        hoje = hoje.AddDays(1)
                    Next
                Next
                If resto <> 0 Then

                    Dim v As Integer = resto
                    ' With every weekday chosen the inner loop matches at h = 1, so the remainder
                    ' handles resto consecutive dates starting at hoje.
                    For j = 1 To v

                        For h = 1 To 7
                            If (Weekday(hoje)) = dia1 Or (Weekday(hoje)) = dia2 Or (Weekday(hoje)) = dia3 Or (Weekday(hoje)) = dia4 Or (Weekday(hoje)) = dia5 Or (Weekday(hoje)) = dia6 Or (Weekday(hoje)) = dia7 Then
                                diasemana = Weekday(hoje)
                                print_porra()
                                Exit For
                            End If
                            hoje = hoje.AddDays(1)
                        Next
                        hoje = hoje.AddDays(1)
                    Next
                End If


        End Select
        ' Reached after any completed Case, and also when vzxporsemana matched no Case and nothing
        ' was handled.
        reconsulta()
        ' Label10 is hidden here and on the wrong-weekday return; a zero from vedia returns before
        ' this and leaves it as it was.
        Label10.Visible = False
    End Sub
#End Region
#End Region
  End Class
