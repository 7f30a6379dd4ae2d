' Provides MySQL access over two connections: objcon, whose connection string Config_ini builds
' from the settings file while the class is being constructed, and objcon2, built from a fixed
' string. EXECUTAR_COMANDO and Consulta open objcon with Abrir, run one statement and close it
' with Fechar. The methods ending in 2 do the same on objcon2 with Abrir2 and Fechar2. Config_ini
' also fills the public setting fields and hands one key to Form1. Both Consulta methods share
' objds and objdt, so a query through either one removes the table the other returned from objds.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileSystem
Imports System.Data.OleDb


Public Class Clsbanco

    ''' <summary>
    ''' Field initializers run in declaration order, so Config_ini runs here before objcon is
    ''' created below. The setting fields it assigns have no initializers of their own, so their
    ''' values survive construction.
    ''' </summary>
    Public conexao As String = Config_ini()
    Public conexao2 As String = "Server=db.example;Port=3306;Database=studio_manager;Uid=app_user;Pwd=DB_PASSWORD_PLACEHOLDER"

    Dim controle As Control

    Public sqlstring As String
    ''' <summary>
    ''' Built from conexao, so it must stay declared after it. Abrir opens it and Fechar closes it
    ''' around each statement instead of keeping it open.
    ''' </summary>
    Public objcon As New MySqlConnection(conexao)
    Public objcon2 As New MySqlConnection(conexao2)
    Public objdr As MySqlDataReader
    Public i As Integer
    ''' <summary>
    ''' Created while sqlstring is still Nothing, so its command text starts empty. The methods
    ''' below build their own commands.
    ''' </summary>
    Public objcmd As New MySqlClient.MySqlCommand(sqlstring, objcon)
    Dim objds As New DataSet
    Dim teste As New System.Data.DataSetSchemaImporterExtension
    Dim objdt As New DataTable
    Public caminho As String
    Public porta As String
    Public servidor As String
    Public database As String
    Public Uid As String
    Public Senha As String
    Public user As String
    Public linhaTexto As String
    Public userftp As String
    Public dominio As String
    Public pasta As String
    Public senhaftp As String
    Public cnpjcliente As String
    Public qtdvias As Integer
    Public imprimir As String
    Public pilates As String
    Public chavegoogle As String

    ''' <summary>
    ''' Any exception is discarded without a message. Fechar runs whether or not the command
    ''' throws.
    ''' </summary>
    Sub EXECUTAR_COMANDO(ByVal sql As String)
        Try
            Dim ObjCmd As New MySqlCommand(sql, objcon)
            Abrir()
            ObjCmd.ExecuteNonQuery()
        Catch
        Finally
            Fechar()
        End Try
    End Sub
    ''' <summary>
    ''' Reads C:\OS Admin\config.ini line by line and matches each trimmed line by its leading key
    ''' with Mid, which is 1-based. The text after key= goes into a field. When the file is missing,
    ''' nothing is assigned, no message appears, and the function returns Nothing.
    ''' </summary>
    Function Config_ini()
        Dim key As Object = "ENCRYPTION_KEY_PLACEHOLDER"

        Try

            If System.IO.File.Exists("C:\OS Admin\config.ini") Then
                Using objReader As New System.IO.StreamReader("C:\OS Admin\config.ini")
                ' Defaults for settings the file may leave out.
                imprimir = False
                qtdvias = 0
                cnpjcliente = 0
                pilates = False
                Do While objReader.EndOfStream <> True
                    linhaTexto = Trim(objReader.ReadLine())
                    ' Each value starts right after the key and its equals sign. "servidor=" is 9
                    ' characters, so Mid from 10 takes up to 38 characters, and "porta=3306" gives
                    ' Mid(..., 7, 27) = "3306". Longer text is cut at the stated length.
                    If Mid(linhaTexto, 1, 8) = "servidor" Then
                        servidor = Mid(linhaTexto, 10, 38)
                    ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                        porta = Mid(linhaTexto, 7, 27)
                    ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                        user = Mid(linhaTexto, 6, 27)
                    ElseIf Mid(linhaTexto, 1, 6) = "senha=" Then
                        ' The key is tested together with its equals sign, so a senhaftp line,
                        ' whose sixth character is f, does not match here and reaches the senhaftp
                        ' branch. A length of linhaTexto.Length always covers the rest of the
                        ' line.
                        Senha = Mid(linhaTexto, 7, linhaTexto.Length)
                    ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                        database = Mid(linhaTexto, 10, 30)

                    ElseIf Mid(linhaTexto, 1, 8) = "servidor" Then
                        servidor = Mid(linhaTexto, 10, 38)
                    ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                        porta = Mid(linhaTexto, 7, 27)
                    ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                        user = Mid(linhaTexto, 6, 27)
                    ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                        database = Mid(linhaTexto, 10, 30)
                    ElseIf Mid(linhaTexto, 1, 3) = "ftp" Then
                        userftp = Mid(linhaTexto, 5, 68)
                    ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then
                        dominio = Mid(linhaTexto, 9, 30)
                    ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then
                        pasta = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then
                        senhaftp = Mid(linhaTexto, 10, 30)
                    ElseIf Mid(linhaTexto, 1, 4) = "cnpj" Then
                        ' Takes up to 24 characters after "cnpj=". cnpjcliente is a String, so the
                        ' default 0 set above is stored as "0".
                        cnpjcliente = Mid(linhaTexto, 6, 24)
                    ElseIf Mid(linhaTexto, 1, 10) = "qtdviasimp" Then
                        ' Only one character is taken and converted to Integer, so qtdviasimp=2
                        ' gives 2, and a two-digit count keeps only its first digit. A non-digit
                        ' there throws and goes to the Catch below.
                        qtdvias = Mid(linhaTexto, 12, 1)
                    ElseIf Mid(linhaTexto, 1, 9) = "impressao" Then
                        ' imprimir and pilates are Strings, so "impressao=True" stores "True" (at
                        ' most five characters), and the False defaults above are stored as
                        ' "False".
                        imprimir = Mid(linhaTexto, 11, 5)
                    ElseIf Mid(linhaTexto, 1, 7) = "pilates" Then
                        pilates = Mid(linhaTexto, 9, 5)
                    ElseIf Mid(linhaTexto, 1, 5) = "chave" Then
                        ' Takes everything after "chave=", and the value is copied to Form1 below.
                        chavegoogle = Mid(linhaTexto, 7, linhaTexto.Length)

                    Else
                        ' Any unmatched line, blank lines included, is ignored. The four settings
                        ' get their defaults before the loop.
                    End If
                Loop
                End Using

                ' Example: servidor=localhost, porta=3306, database=loja and user=app give
                ' "Server=localhost;Port=3306;Database=loja;uid=app; Pwd=...". Convert Zero Datetime
                ' makes zero dates load as DateTime.MinValue instead of throwing, and dates come back as
                ' DateTime, which prints in the user's culture.
                Config_ini = "Server=" & servidor & ";Port=" & porta & ";Database=" & database & ";uid=" & user & "; Pwd=" & Senha & "; Convert Zero Datetime=True;"

                ' Both Form1 fields get the same key, set through Form1's default instance.
                Form1.chavegooglemaps = chavegoogle
                Form1.chavematrix = chavegoogle
                Return Config_ini
            End If


            If System.IO.File.Exists("C:\OS Admin\config.ini") Then
                Dim objReader As New System.IO.StreamReader("C:\OS Admin\config.ini")
                Do While objReader.EndOfStream <> True
                    linhaTexto = Trim(objReader.ReadLine())
                    If Mid(linhaTexto, 1, 8) = "servidor" Then
                        servidor = Mid(linhaTexto, 10, 38)
                    ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                        porta = Mid(linhaTexto, 7, 27)
                    ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                        user = Mid(linhaTexto, 6, 27)
                    ElseIf Mid(linhaTexto, 1, 6) = "senha=" Then
                        Senha = Mid(linhaTexto, 7, linhaTexto.Length)
                    ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                        database = Mid(linhaTexto, 10, 30)

                    ElseIf Mid(linhaTexto, 1, 8) = "servidor" Then
                        servidor = Mid(linhaTexto, 10, 38)
                    ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                        porta = Mid(linhaTexto, 7, 27)
                    ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                        user = Mid(linhaTexto, 6, 27)
                    ElseIf Mid(linhaTexto, 1, 6) = "senha=" Then
                        Senha = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                        database = Mid(linhaTexto, 10, 30)
                    ElseIf Mid(linhaTexto, 1, 3) = "ftp" Then
                        userftp = Mid(linhaTexto, 5, 68)
                    ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then
                        dominio = Mid(linhaTexto, 9, 30)
                    ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then
                        pasta = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then
                        senhaftp = Mid(linhaTexto, 10, 30)
                    ElseIf Mid(linhaTexto, 1, 5) = "cnpj" Then
                        cnpjcliente = Mid(linhaTexto, 6, 24)
                    ElseIf Mid(linhaTexto, 1, 10) = "qtdviasimp" Then
                        qtdvias = Mid(linhaTexto, 12, 1)
                    ElseIf Mid(linhaTexto, 1, 9) = "impressao" Then
                        imprimir = Mid(linhaTexto, 11, 5)
                    ElseIf Mid(linhaTexto, 1, 7) = "pilates" Then
                        pilates = Mid(linhaTexto, 9, 5)
                    ElseIf Mid(linhaTexto, 1, 5) = "chave" Then
                        chavegoogle = Mid(linhaTexto, 7, linhaTexto.Length)
                    Else
                        imprimir = False
                        qtdvias = 0
                        cnpjcliente = 0
                        pilates = False

                    End If

                Loop

                Config_ini = "Server=" & servidor & ";Port=" & porta & ";Database=" & database & ";uid=" & user & "; Pwd=" & Senha & "; Convert Zero Datetime=True;"
                Form1.chavegooglemaps = chavegoogle
                Form1.chavematrix = chavegoogle

                Return Config_ini
            End If

        Catch eX As Exception
            ' Only a failure before the connection string was built is shown; Form1's own
            ' fields build a Clsbanco while Form1 is being made, and the Form1 lines above then
            ' throw after Config_ini is set.
            If Config_ini Is Nothing Then MessageBox.Show(eX.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows the open error and returns normally. The caller carries on, and its own Try handles
    ''' whatever the unopened connection causes next.
    ''' </summary>
    Sub Abrir()
        Try
            objcon.Open()
        Catch eX As Exception
            MessageBox.Show(eX.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closes only an open connection, so calling it after a failed Abrir, as the Finally blocks
    ''' do, does nothing.
    ''' </summary>
    Sub Fechar()
        If objcon.State = ConnectionState.Open Then
            objcon.Close()
        End If

    End Sub
    ''' <summary>
    ''' Works like EXECUTAR_COMANDO on objcon2, except Fechar2 is inside the Try and so runs only
    ''' after the command succeeds. Errors are discarded silently.
    ''' </summary>
    Sub EXECUTAR_COMANDO2(ByVal sql As String)
        Try
            Abrir2()
            Dim ObjCmd2 As New MySqlCommand(sql, objcon2)

            ObjCmd2.ExecuteNonQuery()
            Fechar2()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Unlike Abrir, a failure to open is discarded without any message.
    ''' </summary>
    Sub Abrir2()
        Try
            objcon2.Open()
        Catch eX As Exception

        End Try
    End Sub
    Sub Fechar2()
        If objcon2.State = ConnectionState.Open Then
            objcon2.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shares objds with Consulta2, and each call clears it. On any error a message is shown and
    ''' Nothing is returned, so callers must handle Nothing. Fechar runs even when Fill fails.
    ''' </summary>
    Function Consulta(ByVal sql As Object) As DataTable
        Try
            Abrir()
            Dim ObjAdp As New MySqlDataAdapter(sql, objcon)

            ' Clearing first makes the new result set land at index 0 of objds.
            objds.Tables.Clear()
            ObjAdp.Fill(objds)
            ' When sql returns more than one result set, only the first is kept.
            objdt = objds.Tables(0)

            Return (objdt)

        Catch eX As Exception
            MsgBox("Existe um problema na consulta com o banco de dados. Verifique suas conexões.")
        Finally
            Fechar()
        End Try
    End Function
    ''' <summary>
    ''' Same as Consulta but on objcon2. Fechar2 runs only on success, and on error the message is
    ''' shown and Nothing is returned.
    ''' </summary>
    Function Consulta2(ByVal sql As Object) As DataTable
        Try
            Abrir2()
            Dim ObjAdp2 As New MySqlDataAdapter(sql, objcon2)

            objds.Tables.Clear()
            ObjAdp2.Fill(objds)
            objdt = objds.Tables(0)

            Fechar2()
            Return (objdt)

        Catch eX As Exception
            MsgBox("Existe um problema na consulta com o banco de dados.Verifique suas conexões.")
        End Try
    End Function

End Class
