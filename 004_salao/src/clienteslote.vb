' Lists every client name with a check box bound to its acionafacil value. Button1 then sends each
' row's name and flag through Clsservicoweb, one row at a time. Load fills the grid once from the
' form's own Consulta, and the button reads the values back from the grid cells by column
' position.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileSystem
Imports System.Data.OleDb
Public Class clienteslote

    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim sqlstring As String
    Dim classeweb As New Clsservicoweb

    Private Sub clienteslote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlstring = "Select  nome,acionafacil from clientes  order by nome"
        Dim objconsulta As New DataTable
        objconsulta = colunalogica(Consulta(sqlstring), "acionafacil")
        Dim mstrCol1 As New DataGridViewTextBoxColumn
        mstrCol1.DataPropertyName = "nome"
        mstrCol1.HeaderText = "Nome"

        Dim chkPreFilled As New DataGridViewCheckBoxColumn
        chkPreFilled.HeaderText = "Aciona Fácil"
        chkPreFilled.DataPropertyName = "acionafacil"
        ' The columns are added before DataSource is set and bound by DataPropertyName, so
        ' Cells(0) holds the name and Cells(1) the check box that Button1_Click reads.
        gradegeral.Columns.AddRange(New DataGridViewColumn() {mstrCol1, chkPreFilled})
        gradegeral.DataSource = objconsulta

    End Sub
    Private Function Consulta(ByVal sqlX As String) As DataTable
        Dim ObjCon As New MySqlConnection(conexao)
        Dim ObjAdp As New MySqlDataAdapter(sqlX, ObjCon)

        objds.Tables.Clear()
        ' Fill opens and closes a closed connection by itself, so no explicit Open is needed.
        ' Clearing objds first puts the result at Tables(0).
        ObjAdp.Fill(objds)
        objdt = objds.Tables(0)
        Return (objdt)
    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim i As Integer
        Dim achou As String
        For i = 0 To gradegeral.Rows.Count - 1
            classeweb.M_nome = gradegeral.Rows(i).Cells(0).Value
            ' A DBNull cell gives "" from ToString and is turned into "False" below, so each row
            ' sends "True" or "False".
            achou = gradegeral.Rows(i).Cells(1).Value.ToString
            If achou = "" Then
                achou = False
            End If
            classeweb.M_aciona = achou

            ' The same classeweb object serves every row, so M_nome and M_aciona are overwritten
            ' before each call.
            classeweb.alterarcliente()
        Next
        ' Shown once after the loop, whatever each alterarcliente call did.
        MessageBox.Show("SERVIÇO ALTERADO COM SUCESSO")
    End Sub
End Class
