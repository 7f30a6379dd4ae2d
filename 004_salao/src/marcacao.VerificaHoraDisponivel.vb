' Searches one employee's booked slots for the weekday in diadasemana and returns the first free
' time after a given start. Each time is turned into a short code that names a hora column: the
' hour without its leading zero, then the tens digit of the minutes unless it is zero. The Form1
' table for that weekday is filtered for rows whose idfuncionario equals txtfuncionario.Text and
' whose column is 'True'. If the start slot has no such row the text "23:00:00" is returned.
' Otherwise up to 22 successive times from SOMAHORAS are tested, and "24:00:00" means none was
' free.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the first free ten-minute slot after variacao for the employee in txtfuncionario on
    ''' weekday diadasemana. It returns "23:00:00" when the starting slot is unbooked, and "24:00:00"
    ''' when 23:00 is reached and still booked or the loop ends without a free slot.
    ''' </summary>
    Public Function VerificaHoraDisponivel(ByVal variacao As String) As String
        'examina as marcações ja existentes para o dia 
        Dim dtMarcar As New DataTable
        Dim dt As Date
        Dim dataescolhida As New DateTime
        Dim hora_ As Long
        Dim string_hora As String
        Dim string_horaaux As String
        Dim string_hora_ As Integer
        dataescolhida = dataescolha.Text


        Dim variacao_ As String
        ' Assigning the Date to a String uses the culture's time format. The Mid positions below
        ' assume the text reads hh:mm:ss with a two-digit hour, so 09:30 becomes "093000" once the
        ' colons are removed.
        variacao_ = CDate(variacao)
        variacao_ = variacao_.Replace(":", "")
        'tira os dois pontos da hora inicial
        If CDbl(Mid(variacao_, 1, 1)) = 0 Then
            ' The third character is the tens digit of the minutes. When it and the leading digit
            ' are both zero only the single hour digit is kept, so 090000 gives 9, while 093000
            ' gives 93.
            If CDbl(Mid(variacao_, 1, 1)) = 0 And CDbl(Mid(variacao_, 3, 1)) = 0 Then
                variacao_ = Mid(variacao_, 2, 1)
            Else
                variacao_ = Mid(variacao_, 2, 2)
            End If
        Else
            ' Mid(…,3,3) reads the minute digits and the first seconds digit, and 000 means the
            ' time is on the hour. So 140000 gives 14, and 143000 gives 143.
            If CDbl(Mid(variacao_, 3, 3)) = 0 Then
                variacao_ = Mid(variacao_, 1, 2)
            Else
                variacao_ = Mid(variacao_, 1, 3)
            End If
        End If


        Dim contamarcacao As Integer
        Dim row_() As DataRow
        ' Weekday values 1 to 7 pick Form1's day tables from domingo to sabado. Any other value
        ' leaves row_ as Nothing, and reading its Length then raises an exception.
        Select Case diadasemana
            Case 1
                row_ = Form1.domingo.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & variacao_ & " = 'True'  ")
            Case 2
                row_ = Form1.segundafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & variacao_ & " = 'True'  ")
            Case 3
                row_ = Form1.tercafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & variacao_ & " = 'True'  ")
            Case 4
                row_ = Form1.quartafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & variacao_ & " = 'True'  ")
            Case 5
                row_ = Form1.quintafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & variacao_ & " = 'True'  ")
            Case 6
                row_ = Form1.sextafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & variacao_ & " = 'True'  ")
            Case 7
                row_ = Form1.sabado.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & variacao_ & " = 'True'  ")


        End Select
        contamarcacao = row_.Length
        ' Only the starting slot is tested here. The loop runs only when this slot is already
        ' taken.
        If contamarcacao = 0 Then
            ' não existem marcações para o dia escolhido, logo toda o dia se encontra disponível

            variacao_ = "23:00:00"
            VerificaHoraDisponivel = variacao_
            Exit Function
        ElseIf contamarcacao > 0 Then
            Dim ok As Boolean
            Dim i As Integer
            ok = False
            ' Up to 22 candidates are tried, one 00:10:00 step each, so a start of 09:00 reaches
            ' 12:40 at most. ok records whether the first step has been taken.
            For i = 0 To 21
                If ok = False Then
                    ' The first step starts from the caller's variacao. Each later step, in the
                    ' Else branch, starts from the previous candidate held in variacao_, so the
                    ' slots advance as a chain.
                    variacao_ = SOMAHORAS(CDate(variacao), CDate("00:10:00"))
                    'limpa os dois pontos da hora que é necessário para verificar se a hora esta ocupada
                    string_hora = variacao_.Replace(":", "")

                    'tira os dois pontos da hora inicial
                    If CDbl(Mid(string_hora, 1, 1)) = 0 Then
                        ' Unlike the conversion before the loop, this branch always keeps two
                        ' characters, so 090000 first becomes 90. The checks below cut 60–90 back
                        ' to one digit so the column name matches the earlier form.
                        string_hora = Mid(string_hora, 2, 2)
                    Else
                        If CDbl(Mid(string_hora, 3, 3)) = 0 Then
                            string_hora = Mid(string_hora, 1, 2)
                        Else
                            string_hora = Mid(string_hora, 1, 3)
                        End If
                    End If
                    If string_hora = "60" Then
                        string_hora = "6"
                    End If
                    If string_hora = "70" Then
                        string_hora = "7"
                    End If
                    If string_hora = "80" Then
                        string_hora = "8"
                    End If
                    If string_hora = "90" Then
                        string_hora = "9"
                    End If
                    ' Same filter as before the loop, now on the candidate slot's column.
                    Select Case diadasemana
                        Case 1
                            row_ = Form1.domingo.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 2
                            row_ = Form1.segundafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 3
                            row_ = Form1.tercafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 4
                            row_ = Form1.quartafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 5
                            row_ = Form1.quintafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 6
                            row_ = Form1.sextafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 7
                            row_ = Form1.sabado.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                    End Select
                    ok = True
                Else
                    ' Steps on from the candidate tested in the previous pass.
                    variacao_ = SOMAHORAS(CDate(variacao_), CDate("00:10:00"))
                    'limpa os dois pontos da hora que é necessário para verificar se a hora esta ocupada
                    string_hora = variacao_.Replace(":", "")

                    'tira os dois pontos da hora inicial
                    If CDbl(Mid(string_hora, 1, 1)) = 0 Then
                        ' This repeats the first-pass conversion, so both copies must change
                        ' together if the column naming changes.
                        string_hora = Mid(string_hora, 2, 2)
                    Else
                        If CDbl(Mid(string_hora, 3, 3)) = 0 Then
                            string_hora = Mid(string_hora, 1, 2)
                        Else
                            string_hora = Mid(string_hora, 1, 3)
                        End If
                    End If
                    If string_hora = "60" Then
                        string_hora = "6"
                    End If
                    If string_hora = "70" Then
                        string_hora = "7"
                    End If
                    If string_hora = "80" Then
                        string_hora = "8"
                    End If
                    If string_hora = "90" Then
                        string_hora = "9"
                    End If
                    Select Case diadasemana
                        Case 1
                            row_ = Form1.domingo.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 2
                            row_ = Form1.segundafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 3
                            row_ = Form1.tercafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 4
                            row_ = Form1.quartafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 5
                            row_ = Form1.quintafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 6
                            row_ = Form1.sextafeira.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                        Case 7
                            row_ = Form1.sabado.Select(" idfuncionario= '" & txtfuncionario.Text & "' and hora" & string_hora & " = 'True'  ")
                    End Select
                End If


                ' The implicit String-to-Integer conversion turns a suffix such as 143 into 143.
                ' The value 23 stands for 23:00 exactly.
                string_hora_ = string_hora
                'se estiver tudo livre
                If row_.Length = 0 Then
                    ' Returns the candidate in the text form SOMAHORAS produced, with colons, not
                    ' the column suffix.
                    VerificaHoraDisponivel = variacao_

                    Exit Function
                ElseIf string_hora_ = 23 Then
                    'não existe horas disponíveis para aquele dia' 
                    VerificaHoraDisponivel = "24:00:00"
                    ' A booked 23:00 ends the search even if iterations remain.
                    Exit Function
                End If
            Next
        End If
        ' Reached when all 22 candidates were booked before 23:00 came up. For example, a start of
        ' 09:00 with every slot up to 12:40 marked True ends here.
        VerificaHoraDisponivel = "24:00:00"
    End Function

End Class
