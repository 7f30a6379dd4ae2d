' Shared helpers for the program's MySQL access and its forms. Config_ini reads server, port,
' user, password, database and map key lines from config.ini and builds a MySQL connection string.
' The module field conexao is set from that string the first time the module is used, and objcon
' and each executarcomando call connect with it. The map key is copied to chavemaps and to Form1.
' Limpar_tela blanks input controls, and sonumeros tells digit keystrokes from other keys.
Imports System.IO
Imports MySql.Data
Imports MySql.Data.MySqlClient
Module Module1

    ''' <summary>
    ''' Module-wide loop variable that Limpar_tela reuses on every call.
    ''' </summary>
    Dim controle As Control
    Public sqlstring As String
    Public objdr As MySqlDataReader
    Public i As Integer
    ''' <summary>
    ''' Set by Config_ini from the key line; it stays Nothing when config.ini is absent.
    ''' </summary>
    Public chavemaps As String

    ''' <summary>
    ''' Only controls held directly in Tela.Controls are cleared, so a text box inside a panel or
    ''' group box keeps its text; Tela is untyped, so Controls is resolved at run time.
    ''' </summary>
    Public Sub Limpar_tela(ByRef Tela)
        For Each controle In Tela.Controls
            If TypeOf controle Is TextBox Or TypeOf controle Is ComboBox Or TypeOf controle Is MaskedTextBox Then
                controle.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' The untyped result stays Nothing when config.ini is absent or reading fails before the
    ''' string is built, because the empty Catch swallows the error and the result is only assigned
    ''' just before Exit Function.
    ''' </summary>
    Function Config_ini()
        Dim servidor As String = ""
        Dim porta As String = ""
        Dim user As String = ""
        Dim senha As String = ""
        Dim database As String = ""
        Dim var As String = ""
        Dim keyma As String = ""
        'SE O ARQUIVO DE DB OS FOI REMOVIDO OU ESTá DANIFICO FALSE PARA CONEXAO
        Try


            If File.Exists("C:\OS Admin\config.ini") = True Then
                Using sr As StreamReader = New StreamReader("C:\OS Admin\config.ini")
                Do While sr.EndOfStream <> True
                    ' Prefixes are tested in the order below, so only the first matching key
                    ' applies to a line; a key written twice keeps the last line's value, and a
                    ' key missing from the file keeps its initial value.
                    var = Trim(sr.ReadLine())
                    If Mid(var, 1, 8) = "servidor" Then
                        ' The prefix and one separator character are skipped: for servidor=db01,
                        ' Mid from position 10 gives db01, capped at 38 characters.
                        servidor = Mid(var, 10, 38)
                    Else

                        If Mid(var, 1, 5) = "porta" Then
                            porta = Mid(var, 7, 27)
                        Else

                            If Mid(var, 1, 4) = "user" Then
                                user = Mid(var, 6, 27)
                            Else

                                If Mid(var, 1, 6) = "senha=" Then
                                    senha = Mid(var, 7, 30)
                                Else

                                    If Mid(var, 1, 8) = "database" Then
                                        database = Mid(var, 10, 30)
                                    Else

                                        If Mid(var, 1, 3) = "key" Then
                                            ' Everything after the fourth character is taken, with
                                            ' no length cap.
                                            keyma = Mid(var, 5, var.Length)
                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If


                Loop

                ' Example: servidor=db01, porta=3306, database=salao, user=app and senha=x give
                ' Server=db01;Port=3306;Database=salao;uid=app; Pwd=x.
                Config_ini = "Server=" & servidor & ";Port=" & porta & ";Database=" & database & ";uid=" & user & "; Pwd=" & senha & ""

                chavemaps = keyma
                Form1.chavegooglemaps = keyma
                Exit Function
                End Using

            End If
            If File.Exists("C:\OS Admin\config.ini") Then
                Using sr As StreamReader = New StreamReader("C:\OS Admin\config.ini")
                ' entra no LOOP enquanto a sr não atingir o final do arquivo
                Do While sr.EndOfStream <> True
                    ' readline mostra a linha de leitura do aqrquivo

                    var = Trim(sr.ReadLine())
                    If Mid(var, 1, 8) = "servidor" Then
                        servidor = Mid(var, 10, 38)
                    Else

                        If Mid(var, 1, 5) = "porta" Then
                            porta = Mid(var, 7, 27)
                        Else

                            If Mid(var, 1, 4) = "user" Then
                                user = Mid(var, 6, 27)
                            Else

                                If Mid(var, 1, 6) = "senha=" Then
                                    senha = Mid(var, 7, 30)
                                Else

                                    If Mid(var, 1, 8) = "database" Then
                                        database = Mid(var, 10, 30)
                                    Else

                                        If Mid(var, 1, 3) = "key" Then
                                            keyma = Mid(var, 5, var.Length)
                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If


                Loop

                Config_ini = "Server=" & servidor & ";Port=" & porta & ";Database=" & database & ";uid=" & user & "; Pwd=" & senha & ""

                chavemaps = keyma
                Form1.chavegooglemaps = keyma
                Exit Function
                End Using
            End If

        Catch

        End Try


    End Function


    Sub executarcomando(ByVal sqlstring As String)
        ' Each call opens its own connection from conexao and closes it in Finally, so the
        ' connection is released even when the command throws; the exception still reaches the
        ' caller because there is no Catch, and the parameter hides the module's sqlstring field.
        Dim objcon As New MySqlConnection(conexao)
        Dim objcmd As New MySqlCommand(sqlstring, objcon)
        Try
            objcon.Open()
            objcmd.ExecuteNonQuery()
        Finally
            objcon.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Field initializers run in declaration order when the module is first used, so Config_ini
    ''' runs at that moment and objcon and objcmd are built from its result.
    ''' </summary>
    Public conexao As String = Config_ini() ' incluido 02/06/2015
    Public objcon As New MySqlConnection(conexao)
    ''' <summary>
    ''' objcmd takes sqlstring's value at initialization, so a later assignment to sqlstring does
    ''' not change this command's text.
    ''' </summary>
    Public objcmd As MySqlCommand = New MySqlCommand(sqlstring, objcon)
    'String para string de conexão
    Public Function sonumeros(ByVal codtecla As String) As Boolean
        ' A VB String equal to Nothing also matches the empty string, so both are handled as a
        ' backspace, Chr(8).
        If codtecla = Nothing Then
            codtecla = Chr(8)
        End If
        ' Returns True only for a key outside 0-9 that is not backspace: "a" gives True, while "5"
        ' or a backspace fall through to the default False.
        If Asc(codtecla) = 8 Then
        ElseIf (Asc(codtecla) < 48) Or (Asc(codtecla) > 57) Then
            Return True
        Else
        End If
    End Function
End Module
