Imports MySql.Data.MySqlClient

Partial Public Class consultaos
    Inherits System.Windows.Forms.Form

    Sub consultaos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        l1.Visible = False
        l2.Visible = False
        l3.Visible = False
        l4.Visible = False
        l5.Visible = False
        btfaturar.Visible = False
        btcancelar.Visible = False
        datain.Visible = False
        datafim.Visible = False
        txtlote.Visible = False
        txtnota.Visible = False
        combocentro.Visible = False
        cbclientes.Visible = False
        Label3.Visible = False
        Panel1.Visible = False
        gradeos.AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
        cestado.Text = "SP"
        ' ref is read before the list loads and fin after them. Both come from the pickers'
        ' values at that moment.
        ref = datainicial.Value
        ' Today's date as eight digits, year first, so text order matches date order. ref2 and
        ' fin2 do not follow the pickers.
        ref2 = Format(Date.Now, "yyyyMMdd")
        carrega_operadora()
        carregacombo()
        carrega_estados()
        carrega_combo_profi()
        carrega_empresa()
        fin = datafinal.Value
        fin2 = Format(Date.Now, "yyyyMMdd")

    End Sub

    ''' <summary>
    ''' Returns True only for a first character outside 0 to 9 that is not Backspace. Digits and
    ''' Backspace fall through and return the default False.
    ''' </summary>
    Function sonumeros(ByVal codtecla As String) As Boolean

        ' In VB an empty string also equals Nothing, so both become Backspace before Asc runs,
        ' since Asc fails on an empty string.
        If codtecla = Nothing Then

            codtecla = vbBack

        End If

        ' Only the first character of the string is checked.
        If Asc(codtecla) = System.Windows.Forms.Keys.Back Then

            ' Se for Backspace então não retorne FALSE

        ElseIf Asc(codtecla) < Asc("0") Or Asc(codtecla) > Asc("9") Then

            Return True

        Else

            'o código digitado é um número

        End If

    End Function

    Private Sub carrega_operadora()
        ' Both lists are cleared first so that calling this again does not add the names twice.
        cboperadoras.Items.Clear()
        cbclientes.Items.Clear()
        Dim tabela1 = Form1.operadoras
        ' Verifica se o DataTable possui registros
        If tabela1.Rows.Count <> 0 Then
            cboperadoras.Items.Add("Todos")
            Dim row As System.Data.DataRow
            ' Percorre os registros 
            For i As Integer = 0 To tabela1.Rows.Count - 1
                row = tabela1.Rows(i)
                cboperadoras.Items.Add(row.Item("nome"))
                cbclientes.Items.Add(row.Item("nome"))
            Next
            cboperadoras.Text = cboperadoras.Items(0).ToString
        Else
        End If
    End Sub
End Class
