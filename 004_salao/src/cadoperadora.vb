''' <summary>
''' Windows form that maintains rows of the operadora table, each holding a name, two due days, a
''' revenue centre, a grace period and two dates. On load it fills the operator combo from
''' Form1.operadoras and the revenue-centre combo from Form1.centrodereceitatab. Picking an operator
''' queries its row and copies the columns into the controls and into the idoperadora field. Saving
''' updates that id or inserts a new uppercase name, and deleting removes by name. Both ask Form1 to
''' reload its cached tables before this form re-reads them, so the combos only show database
''' changes after that reload.
''' </summary>
Public Class cadoperadora
    Dim sql As String
    Dim banco As New Clsbanco
    Dim var As New DataTable
    Dim unica As DataTable
    Dim linhas As DataRow()
    Private Sub cadoperadora_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboperadora.Text = "Nome da Operadora"
        carrega_operadora()
        cbcentrodereceita.Items.Clear()
        ' unica refers to Form1's own table object, so this form reads whatever Form1 last loaded.
        unica = Form1.centrodereceitatab
        If unica.Rows.Count <> 0 Then
            Dim rowd As DataRow
            ' "SELECIONE" sits at index 0, so SelectedIndex = 0 shows it, and the save button
            ' treats it as no choice.
            cbcentrodereceita.Items.Add("SELECIONE")
            For Each rowd In unica.Rows
                cbcentrodereceita.Items.Add(rowd("nomecentro"))
            Next
            cbcentrodereceita.Enabled = True
            cbcentrodereceita.SelectedIndex = 0
        Else
            ' With no centres the list is empty, so Items(0) throws and the empty Catch leaves the
            ' text as it was.
            Try
                cbcentrodereceita.Text = cbcentrodereceita.Items.Item(0).ToString
            Catch
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads only Form1.operadoras and never the database, so callers run Form1.carregaoperadora
    ''' first to see new rows.
    ''' </summary>
    Private Sub carrega_operadora()
        cboperadora.Items.Clear()
        var = Form1.operadoras
        If var.Rows.Count <> 0 Then
            Dim rowd As DataRow
            For Each rowd In var.Rows
                cboperadora.Items.Add(rowd("nome"))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes for a MySQL quoted literal; for example, O'B\ becomes
    ''' O''B\\.
    ''' </summary>
    Private Function textosql(ByVal texto As String) As String
        If texto Is Nothing Then Return texto
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Only a minimized form changes state, becoming maximized; the other states are reassigned
    ''' unchanged before the form is raised.
    ''' </summary>
    Sub Abrir()
        If Me.WindowState = System.Windows.Forms.FormWindowState.Maximized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If
    End Sub
    ''' <summary>
    ''' Returns True for any character other than a digit or backspace (code 8); "a" (97) gives True
    ''' and "5" (53) gives False. Nothing becomes the string "8" (code 56), a digit, so it also
    ''' gives False.
    ''' </summary>
    Function sonumeros(ByVal codtecla As String) As Boolean
        Dim retorno As Boolean
        If codtecla = Nothing Then
            codtecla = 8
        End If
        If Asc(codtecla) = 8 Then
        ElseIf Asc(codtecla) < 48 Or Asc(codtecla) > 57 Then
            retorno = True
        End If
        Return retorno
    End Function

    Private Sub btnajugrava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnajugrava.Click
        Dim primeiroval As String
        ' These texts are the placeholders this form itself sets, so they count as no selection.
        If cboperadora.Text = "Escolha a Operadora" Or cboperadora.Text = "Nome da Operadora" Or cboperadora.Text = "" Then
            MessageBox.Show("SELECIONE A OPERADORA")
        ElseIf cbcentrodereceita.Text = "SELECIONE" Or cbcentrodereceita.Text = "" Then
            MessageBox.Show("SELECIONE O CENTRO DE RECEITA")
        ElseIf numero1.Text = "0" Or numero1.Text = "" Then
            MessageBox.Show("Vencto 1 não pode ser 0 ou estar em branco")
        Else
            Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter("Select idoperadora from operadora where nome = @nome", banco.conexao)
            da.SelectCommand.Parameters.AddWithValue("@nome", cboperadora.Text)
            Dim atual As New DataTable
            da.Fill(atual)
            ' Clears the id when the typed name is missing or belongs to another id. For example,
            ' selecting "A" (id 3) and retyping "B" sends the save to the insert branch rather
            ' than renaming row 3.
            If atual.Rows.Count = 0 OrElse atual.Rows(0)(0).ToString <> idoperadora.Text Then idoperadora.Text = ""
            If idoperadora.Text <> "" Then '''''''''Altera a operadora
                sqlstring = " update operadora set vcprimeiro   = '" & numero1.Value & "'  , vcsegundo           = '" & (numero2.Value) & "'  , vcunico           = '" & primeiroval & "'  , centrodereceita           = '" & textosql(cbcentrodereceita.Text) & "'  , carencia           = '" & numcarencia.Value & "'  , rec1           = '" & dtrec1.Value & "'  , rec2           = '" & dtrec2.Value & "'  where idoperadora = " & idoperadora.Text & ""
                banco.EXECUTAR_COMANDO(sqlstring)
                MessageBox.Show("OPERADORA ALTERADO COM SUCESSO.", "SUCESSO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Form1.carregaoperadora()
            Else '''Cadastra a operadora
                If cboperadora.Text.Trim = "" Then
                    MessageBox.Show("PREENCHA O NOME DA OPERADORA", "OPERADORA EM BRANCO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' The duplicate check runs on the cached table in DataTable.Select filter
                    ' syntax, with quotes doubled. It compares the uppercased name, which matches
                    ' because inserts store names uppercased.
                    linhas = Form1.operadoras.Select("nome='" & cboperadora.Text.ToUpper.Replace("'", "''") & "'")

                    If linhas.Length = 0 Then
                        ' The insert sets only the name, the due days and the centre; carencia and
                        ' the dates are written by a later update.
                        sql = "insert into operadora (nome,vcprimeiro,vcsegundo,centrodereceita) values ('" & textosql(cboperadora.Text.ToUpper) & "','" & numero1.Value & "','" & numero2.Value & "','" & textosql(cbcentrodereceita.Text) & "')"
                        Me.banco.EXECUTAR_COMANDO(sql)
                        MessageBox.Show("OPERADORA CADASTRADO COM SUCESSO", "Aviso", MessageBoxButtons.OK)
                        Form1.carregaoperadora()
                        Me.carrega_operadora()
                    Else
                        MessageBox.Show("JÁ EXISTE NO SISTEMA UMA OPERADORA DE MESMO NOME. ALTERE O NOME.", "Aviso", MessageBoxButtons.OK)
                        ' Leaves before the revenue-centre reload, which only runs after an update
                        ' or insert attempt.
                        Exit Sub
                    End If
                End If
            End If
            Form1.carregacentrodereceita()
        End If
    End Sub
    Private Sub btnexclui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexclui.Click
        If cboperadora.Text.Trim = "" Then
            MessageBox.Show("Escolha a Operadora que Deseja Excluir", "Operadora em Branco", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Deletes by uppercased name, not by id, so every row with that name goes.
            sql = "delete from operadora where nome ='" & textosql(cboperadora.Text.ToUpper) & "'"
            Me.banco.EXECUTAR_COMANDO(sql)
            Form1.carregaoperadora()
            MessageBox.Show("Operadora excluída com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
            ' The row count of Form1.tabelaajudante only picks the placeholder text; the combo is
            ' refilled at the end either way.
            var = Form1.tabelaajudante
            If var.Rows.Count <> 0 Then
                cboperadora.Items.Clear()
                cboperadora.Text = "Escolha a Operadora"
            Else
                cboperadora.Items.Clear()
                cboperadora.Text = "Preencha a Operadora"
            End If
        End If
        Form1.carregaoperadora()
        carrega_operadora()
    End Sub
    Private Sub cboperadora_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboperadora.SelectedIndexChanged
        ' Columns are read by position (0 id, 2 and 3 due days, 5 centre, 6 carencia, 7 and 8
        ' dates), so reordering the table's columns breaks this mapping.
        var = banco.Consulta("Select * from operadora where nome = '" & textosql(cboperadora.Text) & "'")
        If var.Rows.Count = 0 Then Exit Sub
        numero1.Enabled = True
        numero2.Enabled = True
        idoperadora.Text = var.Rows(0)(0)
        If System.DBNull.Value.Equals(var.Rows(0)(2)) <> True Then
            numero1.Value = CDec(var.Rows(0)(2))
        Else
            numero1.Value = 0
        End If
        If System.DBNull.Value.Equals(var.Rows(0)(3)) <> True Then
            numero2.Value = CDec(var.Rows(0)(3))
        Else
            numero2.Value = 0
        End If

        ' A null centre leaves the combo showing its previous text.
        If System.DBNull.Value.Equals(var.Rows(0)(5)) <> True Then
            cbcentrodereceita.Text = var.Rows(0)(5)
        Else

        End If
        If System.DBNull.Value.Equals(var.Rows(0)(6)) <> True Then
            numcarencia.Text = var.Rows(0)(6)
        Else
            numcarencia.Value = 0
        End If
        If System.DBNull.Value.Equals(var.Rows(0)(7)) <> True Then
            dtrec1.Text = var.Rows(0)(7)
        Else
            dtrec1.Value = 0
        End If
        If System.DBNull.Value.Equals(var.Rows(0)(8)) <> True Then
            dtrec2.Text = var.Rows(0)(8)
        Else
            dtrec2.Value = 0
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
