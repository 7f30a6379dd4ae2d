Imports MySql.Data.MySqlClient

''' <summary>
''' Screen for the veiculos table that shows one row in text boxes and a checkbox, and saves,
''' inserts or deletes that row through menu items.
''' </summary>
Public Class cadveiculos
    Dim banco As New Clsbanco
    Dim sql As String
    Dim tab As DataTable
    ''' <summary>
    ''' Chooses which row Load shows: "local" shows the row with the highest idveiculo,
    ''' "cadveiculos" shows the row whose id is in variavel, and any other value leaves the fields
    ''' as they are.
    ''' </summary>
    Public origem As String = "local"
    Public variavel As Integer
    ''' <summary>
    ''' Holds "ok" or "no" for the documentacao column. It starts as "ok", and the ckdoc handler and
    ''' atualiza_veiculo keep it matched to the checkbox.
    ''' </summary>
    Dim documentacao As String = "ok"
    Public Sub cadveiculos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If origem = "local" Then
            ' The derived table m always yields one row, even when veiculos is empty, so Rows(0)
            ' exists; the left join then gives null vehicle columns, which ToString turns into
            ' empty text. For example, with ids 3, 7 and 9, maxid is 9, total is 3, and row 9
            ' fills the fields.
            sql = "select m.maxid,v.idveiculo,v.veiculo,v.modelo,v.ano,v.renavan,v.chassi,v.documentacao,v.placa,m.total from (select max(idveiculo) as maxid,count(idveiculo) as total from veiculos) m left join veiculos v on v.idveiculo = m.maxid"
            tab = banco.Consulta(sql)
            idveiculo.Text = tab.Rows(0).Item(1).ToString

            veiculo.Text = tab.Rows(0).Item(2).ToString
            modelo.Text = tab.Rows(0).Item(3).ToString
            ano.Text = tab.Rows(0).Item(4).ToString
            renavam.Text = tab.Rows(0).Item(5).ToString
            chassi.Text = tab.Rows(0).Item(6).ToString

            ' Any value other than "ok", including a null, leaves the box unchecked.
            If tab.Rows(0).Item(7).ToString = "ok" Then
                ckdoc.Checked = True
            Else
                ckdoc.Checked = False
            End If
            placa.Text = tab.Rows(0).Item(8).ToString

        ElseIf origem = "cadveiculos" Then

            ' The columns are in the same positions as the first query, so the same indexes 1 to 8
            ' fill the same fields.
            sql = "select max(idveiculo),idveiculo,veiculo,modelo,ano,renavan,chassi,documentacao,placa,count(idveiculo) from veiculos where idveiculo='" & variavel & "'"
            tab = banco.Consulta(sql)
            idveiculo.Text = tab.Rows(0).Item(1).ToString

            veiculo.Text = tab.Rows(0).Item(2).ToString
            modelo.Text = tab.Rows(0).Item(3).ToString
            ano.Text = tab.Rows(0).Item(4).ToString
            renavam.Text = tab.Rows(0).Item(5).ToString
            chassi.Text = tab.Rows(0).Item(6).ToString
            If tab.Rows(0).Item(7).ToString = "ok" Then
                ckdoc.Checked = True
            Else
                ckdoc.Checked = False
            End If
            placa.Text = tab.Rows(0).Item(8).ToString

        End If
    End Sub


    ''' <summary>
    ''' Clearing idveiculo is what sends the next Save down the insert path instead of the update.
    ''' </summary>
    Private Sub NovoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NovoToolStripMenuItem.Click
        idveiculo.Text = ""
        veiculo.Text = ""
        modelo.Text = ""
        ano.Text = ""
        renavam.Text = ""
        chassi.Text = ""
        ckdoc.Checked = False
        placa.Text = ""

    End Sub

    ''' <summary>
    ''' Cancels edits by reloading the row that origem selects, which overwrites whatever was typed.
    ''' </summary>
    Private Sub CANCELARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CANCELARToolStripMenuItem.Click
        Call cadveiculos_Load(sender, e)
    End Sub

    Private Sub PesquisarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesquisarToolStripMenuItem.Click
        ' Show opens pesquisacarro without waiting for it to close.
        pesquisacarro.Show()
    End Sub

    ''' <summary>
    ''' Checks the required fields in order, stopping at the first empty one and focusing it; chassi
    ''' is not checked. An empty idveiculo means insert, anything else means update.
    ''' </summary>
    Private Sub SalvarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvarToolStripMenuItem.Click
        'validacoes---------------------------------------------------------------
        If veiculo.Text = "" Then
            MessageBox.Show("Você precisa inserir o Veículo")
            veiculo.Focus()
            Exit Sub
        End If

        If modelo.Text = "" Then
            MessageBox.Show("Você precisa inserir o Modelo")
            modelo.Focus()
            Exit Sub
        End If

        If ano.Text = "" Then
            MessageBox.Show("Você precisa inserir o Ano")
            ano.Focus()
            Exit Sub
        End If

        If renavam.Text = "" Then
            MessageBox.Show("Você precisa inserir o Renavan")
            renavam.Focus()
            Exit Sub
        End If

        If placa.Text = "" Then
            MessageBox.Show("Você precisa inserir a Placa")
            placa.Focus()
            Exit Sub
        End If

        If idveiculo.Text = "" Then
            ' inserir ----------------------
            Call grava_veiculo()
        Else
            'atualizar
            Call atualiza_veiculo()
        End If
    End Sub

    ''' <summary>
    ''' Adds a new row without an idveiculo value, then reloads with Nothing arguments; under origem
    ''' "local" this shows the row with the highest id.
    ''' </summary>
    Private Function grava_veiculo()

        ' Each typed value is escaped with MySqlHelper.EscapeString and quoted. documentacao is
        ' added as it stands, since it is only ever set to "ok" or "no".
        sqlstring = "insert into veiculos (veiculo,   modelo,  ano,      renavan, chassi,    documentacao,    placa    ) values ('" _
                    & MySqlHelper.EscapeString(Me.veiculo.Text) & "','" & MySqlHelper.EscapeString(Me.modelo.Text) & "','" & MySqlHelper.EscapeString(Me.ano.Text) & "','" & MySqlHelper.EscapeString(Me.renavam.Text) & "','" & MySqlHelper.EscapeString(Me.chassi.Text) & "','" _
                     & Me.documentacao & "','" & MySqlHelper.EscapeString(Me.placa.Text) & "')"
        Call executarcomando(sqlstring)
        Call cadveiculos_Load(Nothing, Nothing)
    End Function
    ''' <summary>
    ''' Reads ckdoc again before building the statement, so documentacao matches the box even if the
    ''' handler did not run.
    ''' </summary>
    Private Sub atualiza_veiculo()

        If ckdoc.Checked = True Then
            documentacao = "ok"
        Else
            documentacao = "no"
        End If


        ' The row to change is picked by the idveiculo text, placed in the where clause without
        ' quotes.
        sql = " update veiculos set veiculo   = '" & MySqlHelper.EscapeString(Me.veiculo.Text) _
                  & "'  , modelo           = '" & MySqlHelper.EscapeString(Me.modelo.Text) _
                  & "'  , ano           = '" & MySqlHelper.EscapeString(Me.ano.Text) _
                  & "'  , renavan              = '" & MySqlHelper.EscapeString(Me.renavam.Text) _
        & "'  , chassi            = '" & MySqlHelper.EscapeString(Me.chassi.Text) _
                & "'  , documentacao         = '" & documentacao _
        & "'  , placa         = '" & MySqlHelper.EscapeString(Me.placa.Text) _
        & "'  where idveiculo = " & Me.idveiculo.Text

        banco.EXECUTAR_COMANDO(sql)
        ' Hides tempoimagem on the cadastrocliente form once the update has run.
        cadastrocliente.tempoimagem.Visible = False
        MessageBox.Show("Veículo atualizado com sucesso")

    End Sub

    Private Sub RemoverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoverToolStripMenuItem.Click
        ' Deletes only when an id is shown and the user answers Yes; the reload then shows the row
        ' that origem selects.
        If Not idveiculo.Text = "" Then
            If MessageBox.Show("DESEJA REMOVER O VEÍCULO DO CADASTRO?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                sqlstring = "delete from veiculos where idveiculo =" & idveiculo.Text
                Call executarcomando(sqlstring)
                Call cadveiculos_Load(sender, e)
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ckdoc_CheckedChanged(sender As Object, e As EventArgs) Handles ckdoc.CheckedChanged
        ' Keeps documentacao matched to the box so that the insert writes the current state.
        If ckdoc.Checked = True Then
            documentacao = "ok"
        Else
            documentacao = "no"
        End If
    End Sub

End Class
