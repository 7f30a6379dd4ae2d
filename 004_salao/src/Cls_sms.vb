' Sends a message and phone number to a PHP endpoint over HTTP, and stores the SMS send hour in
' the paramfidelis table. Callers set M_horasms (and M_idparametro for updates) before calling
' Incluirhora or alterarhora. Both of those copy the saved value into Form1.hora_envio. enviasms
' prefixes the message and passes it to PHP, which builds the request address and opens it with
' WebClient.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Mail

Public Class Cls_sms
    Dim banco As New Clsbanco()
    Dim telefone As String
    Dim mensagem As String
    Dim hora_sms As Integer
    Dim sql As String
    Dim idparametro As Integer
    Dim res As String

    Public Property M_telefone() As String
        Get
            Return telefone
        End Get
        Set(ByVal Value As String)
            telefone = Value
        End Set
    End Property

    Public Property M_mensagem() As String
        Get
            Return mensagem
        End Get
        Set(ByVal Value As String)
            mensagem = Value
        End Set
    End Property

    Public Property M_horasms() As Integer
        Get
            Return hora_sms
        End Get
        Set(ByVal Value As Integer)
            hora_sms = Value
        End Set
    End Property

    Public Property M_idparametro() As Integer
        Get
            Return idparametro
        End Get
        Set(ByVal Value As Integer)
            idparametro = Value
        End Set
    End Property


    ''' <summary>
    ''' Any exception raised while sending is caught and dropped, so the caller gets no sign that
    ''' sending failed.
    ''' </summary>
    Function enviasms(propro, mensagem, telefone)
        Try

            res = PHP("http://" + banco.servidor + "/sistema/php/sendgcm.php", "POST", "Nova Ordem de Serviços " & mensagem, telefone)
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Replaces each character of comAcentos with the character at the same index in semAcentos, so
    ''' the two strings must stay the same length; with the current pair, "10:30" becomes "10 30".
    ''' </summary>
    Function RemoveAcentos(texto As String) As String
        Dim comAcentos As String = ":"
        Dim semAcentos As String = " "

        Dim i As Integer
        For i = 0 To comAcentos.Length - 1
            texto = Replace(texto, comAcentos(i), semAcentos(i))
        Next
        Return texto
    End Function

    Function PHP(url As String, method As String, data As String, telefone As String)

        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create("http://" + banco.userftp + "/" + banco.pasta + "/php/sendgcm.php")
        Dim endereco As String
        ' The query string is built by plain concatenation: recipient is +55 followed by the
        ' number as given, and text carries data unchanged.
        endereco = request.RequestUri.AbsoluteUri + "?recipient=+55" + telefone + "&apikey=YOUR_API_KEY&text=" + data
        Dim wc As System.Net.WebClient = New System.Net.WebClient()
        Dim s As System.IO.Stream = wc.OpenRead(endereco)
        Dim aReader As StreamReader
        aReader = New StreamReader(s)

        Dim str As String
        str = ""
        str = aReader.ReadLine()

    End Function


    Sub Incluirhora()
        ' Inserts a row holding only the hour count, then updates Form1.hora_envio so the open
        ' form uses the new value without reading the table again.
        sql = "insert into paramfidelis( valor_horas     ) values          ('" & hora_sms & "' )"
        banco.EXECUTAR_COMANDO(sql)
        Form1.hora_envio = hora_sms
        MessageBox.Show("Cadastro Inserido com sucesso")
    End Sub

    Sub alterarhora()
        ' Only the row whose id was set through M_idparametro beforehand is changed.
        sql = " update paramfidelis set valor_horas   = '" & hora_sms & "'" &
              "  where idparametro = " & idparametro
        banco.EXECUTAR_COMANDO(sql)
        Form1.hora_envio = hora_sms
        MessageBox.Show("Hora alterada")
    End Sub

End Class
