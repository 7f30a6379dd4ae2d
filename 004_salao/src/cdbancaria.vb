' Windows form for keeping bank-institution records in the bancaria table. Loading fills the combo
' with the distinct names, and choosing a name copies that row's id, agency, account, digit and
' key into the fields. The save button updates the row when idbanco holds an id and inserts a new
' row otherwise. Every handler reuses the shared var table for its query results.
Imports MySql.Data.MySqlClient

Public Class cdbancaria
    ''' <summary>
    ''' Holds the latest query result; each query overwrites it, so it is only valid right after the
    ''' call that filled it.
    ''' </summary>
    Dim var As DataTable
    Dim banco As New Clsbanco
    Private Sub cdbancaria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call carrega_combo()
    End Sub
    Public Sub carrega_combo()
        ' Clearing first keeps repeated calls from duplicating names; when the table is empty, the
        ' placeholder item becomes the text, and the save handler refuses that text.
        cbbanco.Items.Clear()
        Dim consulta As String
        consulta = "select distinct nome from bancaria"
        Var = banco.Consulta(consulta)
        Dim linha As DataRow
        If Var.Rows.Count <> 0 Then
            For Each linha In Var.Rows
                cbbanco.Items.Add(linha("nome"))
            Next
            cbbanco.Enabled = True
            cbbanco.Text = cbbanco.Items(0).ToString
        Else
            cbbanco.Items.Add("Preencha a Instituição")
            cbbanco.Text = cbbanco.Items(0).ToString
        End If
    End Sub
    Public Sub Abrir()
        ' A minimized window comes back maximized, a normal or maximized one keeps its state, and
        ' in every case the form is raised and focused.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If
    End Sub
    Private Sub cbbanco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbanco.SelectedIndexChanged
        ' Looks up the row whose name matches the combo text; with no match the fields keep their
        ' previous values.
        var = banco.Consulta("Select * from bancaria where nome = '" & MySqlHelper.EscapeString(Me.cbbanco.Text) & "'")
        If var.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Columns are read by position: 0 goes to idbanco and 1 to 5 go to the name, agency,
        ' account, digit and key fields, with NULL shown as an empty string.
        idbanco.Text = var.Rows(0).Item(0)
        If Not IsDBNull(var.Rows(0).Item(1)) Then
            Me.cbbanco.Text = var.Rows(0).Item(1)
        Else
            Me.cbbanco.Text = ""
        End If
        If Not IsDBNull(var.Rows(0).Item(2)) Then
            Me.txtagencia.Text = var.Rows(0).Item(2)
        Else
            Me.txtagencia.Text = ""
        End If
        If Not IsDBNull(var.Rows(0).Item(3)) Then
            Me.txtconta.Text = var.Rows(0).Item(3)
        Else
            Me.txtconta.Text = ""
        End If
        If Not IsDBNull(var.Rows(0).Item(4)) Then
            Me.txtdigito.Text = var.Rows(0).Item(4)
        Else
            Me.txtdigito.Text = ""
        End If
        If Not IsDBNull(var.Rows(0).Item(5)) Then
            Me.txtchave.Text = var.Rows(0).Item(5)
        Else
            Me.txtchave.Text = ""
        End If
    End Sub

    Private Sub btnajugrava_Click(sender As Object, e As EventArgs) Handles btnajugrava.Click
        ' Placeholder texts are never saved as institution names.
        If cbbanco.Text = "Escolha a Intituição" Or cbbanco.Text = "Preencha a Instituição" Then
            Exit Sub
        End If
        ' A non-empty idbanco means a row was loaded, so the save is an update keyed on
        ' idoperadora; idbanco.Text goes into the statement unquoted, so it has to be numeric.
        If idbanco.Text <> "" Then
            sqlstring = " update bancaria set nome   = '" & MySqlHelper.EscapeString(cbbanco.Text) & "'  , agencia           = '" & MySqlHelper.EscapeString(txtagencia.Text) & "'  , " &
            "conta           = '" & MySqlHelper.EscapeString(txtconta.Text) & "'  , digi           = '" & MySqlHelper.EscapeString(txtdigito.Text) & "'  , " &
            "chavepix           = '" & MySqlHelper.EscapeString(txtchave.Text) & "'  where idoperadora = " & idbanco.Text
            banco.EXECUTAR_COMANDO(sqlstring)
            MessageBox.Show("BANCÀRIA ALTERADA COM SUCESSO.", "SUCESSO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Refreshes the list held by Form1's default instance; the update path does not reload
            ' this form's combo.
            Form1.carregaoperadora()
        ElseIf cbbanco.Text.Trim = "" Then
            MessageBox.Show("PREENCHA O NOME DA INSTITUIÇÂO", "INSTITUIÇÃO EM BRANCO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            'se cad

            Var = banco.Consulta("select nome from bancaria where nome='" & MySqlHelper.EscapeString(Me.cbbanco.Text) & "'")
            Dim Registros As Integer = Var.Rows.Count
            If Registros = 0 Then
                banco.EXECUTAR_COMANDO("insert into bancaria (nome,agencia,conta,digi,chavepix) values ('" & MySqlHelper.EscapeString(cbbanco.Text.ToUpper) & "','" & MySqlHelper.EscapeString(Me.txtagencia.Text) & "','" & MySqlHelper.EscapeString(Me.txtconta.Text) & "','" & MySqlHelper.EscapeString(Me.txtdigito.Text) & "','" & MySqlHelper.EscapeString(Me.txtchave.Text) & "')")
                MessageBox.Show("INSTITUIÇÃO CADASTRADA COM SUCESSO", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
                ' Reloads the combo so the new name can be selected.
                carrega_combo()
            Else
                MessageBox.Show("JÁ EXISTE NO SISTEMA UMA INSTITUIÇÃO DE MESMO NOME. ALTERE O NOME.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
        End If

    End Sub
End Class
