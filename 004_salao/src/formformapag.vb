' Manages the user-defined payment methods stored in the formapag table. On load, and after each
' insert or delete, ListBox1 is rebuilt from the second column of rows where fixo is 'False'.
' After an insert or delete, Form1.carregaformpag is called. All methods share the Clsbanco
' instance and the form-level tabela and i.
Imports System.Data.SqlClient

Public Class formformapag

    Dim tabela As DataTable
    Dim banco As Clsbanco = New Clsbanco()
    Dim sql As String
    Dim i As Integer

    ''' <summary>
    ''' Doubles backslashes and single quotes so the name can sit inside a quoted SQL literal; for
    ''' example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function EscaparTexto(ByVal texto As String) As String
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Stores the name as typed, then reloads the list and clears the text box. It is declared as a
    ''' Function, but callers ignore its result.
    ''' </summary>
    Private Function gravarforma()

        sql = "insert into formapag( nomeforma            ) " & _
             "values          ('" & EscaparTexto(txtnomeforma.Text) & "' )"

        banco.EXECUTAR_COMANDO(sql)
        tabela = banco.Consulta("select * from formapag where fixo='False'")

        Dim formapagamento As New List(Of String)

        For i = 0 To tabela.Rows.Count - 1
            ' Item(1) is each row's second column. Assigning a new List to DataSource replaces
            ' every previous entry.
            formapagamento.Add(tabela.Rows(i).Item(1))

        Next
        ListBox1.DataSource = formapagamento
        txtnomeforma.Text = ""
        Form1.carregaformpag()
    End Function

    Public Function RemoveAcentos(ByVal texto As String) As String

        ' Each character here maps to the character at the same index in semAcentos, so the two
        ' strings must stay aligned; for example, "Cartão Crédito" becomes "Cartao Credito".
        Dim acentos = "ŠŒŽšœžŸ¥µÀÁÂÃÄÅÆÇÈÉÊËÌÍÎÏÐÑÒÓÔÕÖØÙÚÛÜÝßàáâãäåæçèéêëìíîïðñòóôõöøùúûüýÿ"
        Dim semAcentos = "SOZsozYYuAAAAAAACEEEEIIIIDNOOOOOOUUUUYsaaaaaaaceeeeiiiionoooooouuuuyy"

        For i As Integer = 0 To acentos.Length - 1
            texto = Replace(texto, acentos.Chars(i), semAcentos.Chars(i))
       
        Next

        Return texto

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txtnomeforma.Text.Trim = "" Then
            MessageBox.Show("Você deve preencher uma forma de pagamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' No fixo filter is applied, so a name that matches a fixed row also blocks the insert.
        tabela = banco.Consulta("Select nomeforma from formapag where nomeforma = '" & EscaparTexto(RemoveAcentos(txtnomeforma.Text)) & "'")
        If tabela.Rows.Count <> 0 Then
            MessageBox.Show("Essa forma de pagamento já está cadastrada", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        gravarforma()

    End Sub

    Public Sub formformapag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tabela = banco.Consulta("select * from formapag where fixo='False'")

        Dim formapagamento As New List(Of String)

        For i = 0 To tabela.Rows.Count - 1
            formapagamento.Add(tabela.Rows(i).Item(1))

        Next
        ListBox1.DataSource = formapagamento

    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        If ListBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If

        Dim selecionado As Object
        selecionado = ListBox1.SelectedItem.ToString
        ' Maps the displayed name back to an id by its accent-stripped form. If no row matches,
        ' nothing happens; otherwise only the first row's id is used.
        tabela = banco.Consulta("Select idforma from formapag where nomeforma = '" & EscaparTexto(RemoveAcentos(selecionado)) & "'")
        If tabela.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim id As Integer = CInt(tabela.Rows(0).Item(0))


        If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            apagarforma(id)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The list and Form1 refresh only after a successful delete. Any exception, including one
    ''' raised during the reload, shows the failure message instead.
    ''' </summary>
    Private Sub apagarforma(ByVal id)
        Try

            sql = "delete from formapag where idforma ='" & id & "' "
            banco.EXECUTAR_COMANDO(sql)

            MessageBox.Show("Forma de pagamento removida com sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tabela = banco.Consulta("select * from formapag where fixo='False'")

            Dim formapagamento As New List(Of String)

            For i = 0 To tabela.Rows.Count - 1
                formapagamento.Add(tabela.Rows(i).Item(1))
            Next
            ListBox1.DataSource = formapagamento

            Form1.carregaformpag()

        Catch
            MessageBox.Show("Não foi possível remover a forma de pagamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
