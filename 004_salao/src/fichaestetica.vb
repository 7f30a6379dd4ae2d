''' <summary>
''' Lists the evolution records stored for the service order number typed in txtos, and shows the
''' session items of a chosen record in a second grid. Changing txtos runs mostraevolucao, which
''' fills gradealemao and then either opens marcacaoficha for a new record (when nothing is found)
''' or selects the first row and loads its items through mostradetalhe_evolucao. Double-clicking
''' either grid opens the same marcacaoficha instance in "insercao" or "edicao" mode, with ids and
''' text copied from the current rows. The fields estatus, numeromedico and nomemedico hold values
''' from the first record row, and editing falls back on them when the current row cannot be read.
''' </summary>
Public Class fichaestetica
    ''' <summary>
    ''' Query helper for every select on this form; Load also reads its userftp and pasta values to
    ''' build the image URL.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim var As DataTable                                                                                                            'objeto para a tabela de pesquisa
    Public origem As String
    ''' <summary>
    ''' Filled by mostradetalhe_evolucao from column 2 of the first record row, which is the Nome
    ''' (nomeevolucao) column, not a status column.
    ''' </summary>
    Dim estatus
    Dim numeromedico
    Dim nomemedico


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

        ' An empty client name opens nothing, so an order with no records and no client loaded
        ' leaves the form idle.
        If nomecliente.Text = "" Then
            Exit Sub
        End If
        marcacaoficha.txtidmedico.Text = ""                                                                                         'limpo a caixa dos profissional
        marcacaoficha.Button2.Enabled = True                                                                                        'habilita o botao para pesquisar profissional
        marcacaoficha.txtidmedico.Enabled = True                                                                                    'habilito o identificador do medico
        marcacaoficha.txtnomeevolucao.Enabled = True
        ' The text of nomecliente is passed both as the patient id and as the visible patient
        ' label.
        marcacaoficha.txtidpaciente.Text = nomecliente.Text                                                                             'recebo o codigo do cliente da outra tela
        marcacaoficha.lblpaciente.Text = nomecliente.Text                                                                               'recebo o codigo do cliente da outra tela
        ' The valor string sets the mode for marcacaoficha; "novaficha" creates the record itself,
        ' unlike "insercao", which adds an item to an existing record.
        marcacaoficha.valor = "novaficha"
        ' A new record starts with item number 1.
        marcacaoficha.txtnumero.Text = "1"
        marcacaoficha.lblnomepro.Text = txtprofissional.Text
        marcacaoficha.txtnomeevolucao.Text = txtnome.Text
        marcacaoficha.txtnumos.Text = txtos.Text
        ' marcacaoficha is used through its default instance, so each call reuses one form object,
        ' and values from an earlier call stay in fields that are not reset here.
        marcacaoficha.Show()


    End Sub
    Public Sub mostraevolucao()                                                                                                     'mosta fichas
        ' Result columns by index: 0 idevolucao, 1 Data, 2 Nome, 3 idprofissional, 4 Profissional,
        ' 5 idpaciente, 6 nomepaciente. The index-based reads below depend on this order. Sorting
        ' by data makes row 0 the earliest record.
        sqlstring = "select idevolucao,data as Data,nomeevolucao as Nome,idprofissional,nomeprofissional as Profissional ,idpaciente, nomepaciente from evolucaoestetica where numos= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Me.txtos.Text) & "' order by data "           'comando select
        var = banco.Consulta(sqlstring)                                                                                             'executo a pesquisa passando a string e a variavel

        Dim nomad As Object
        nomad = ""

        gradealemao.DataSource = var                                                                                                'dataset grdclientes recebe o conteudo da variavel tabela de pesquisa
        ' With no records, the item grid and label are cleared and the new-record handler runs,
        ' which opens marcacaoficha only if a client name is present.
        If var.Rows.Count = 0 Then                                                                                                  'faz um teste caso nao tenha nada 
            gradesessao.DataSource = Nothing
            lblnomevisual.Text = ""
            ToolStripButton5_Click(Nothing, Nothing)                                                                                                   'chamo o botao de inclui nova ficha
        Else
            ' Hides the id columns 0, 3, 5 and 6, leaving Data, Nome and Profissional visible.
            gradealemao.Columns(0).Visible = False
            gradealemao.Columns(3).Visible = False
            gradealemao.Columns(5).Visible = False
            gradealemao.Columns(6).Visible = False

            ' The first record is treated as selected: its name goes to the label and its id to
            ' txtidevolucao before its items are loaded.
            lblnomevisual.Text = gradealemao.Item(2, 0).Value
            txtidevolucao.Text = gradealemao.Item(0, 0).Value
            mostradetalhe_evolucao()
        End If
    End Sub


    Sub mostradetalhe_evolucao()                                                                                             'mosta a datagrig detalhes
        Dim var2 As DataTable                                                                                                'objeto para a tabela de pesquisa
        Dim x
        ' Right after the grid is rebound, CurrentRow can be Nothing; the resulting exception
        ' drops to row 0, which matches the row mostraevolucao has just shown.
        Try

            x = gradealemao.CurrentRow.Cells(0).Value
        Catch ex As Exception
            x = Me.gradealemao.Item(0, 0).Value                                                                             'pego o id
        End Try
        ' Item columns by index: 0 iditensevolucao, 1 idevolucao, 2 Data, 3 Status (numero), 4
        ' Observacoes, 5 Consideracoes. Rows are sorted by item number.
        sqlstring = "select   iditensevolucao, idevolucao, data as Data,numero as Status, observacoes as Obeservacoes,traproposto as Consideracoes from itens_evolucao where idevolucao= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(x)) & "' order by numero"
        var2 = banco.Consulta(sqlstring)                                                                               'executo a pesquisa passando a string e a variavel
        gradesessao.DataSource = var2                                                                                       'dataset grdclientes recebe o conteudo da variavel tabela de pesquisa
        gradesessao.Columns(0).Visible = False
        gradesessao.Columns(1).Visible = False


        ' These three values are read from row 0 whatever row is current, and they are read after
        ' each detail load.
        estatus = Me.gradealemao.Item(2, 0).Value                               ' pego o status atual
        numeromedico = Me.gradealemao.Item(3, 0).Value
        nomemedico = Me.gradealemao.Item(4, 0).Value

    End Sub

    Private Sub gradesessao_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradesessao.CellDoubleClick
        ' Without a current item row there is nothing to edit.
        If gradesessao.CurrentRow Is Nothing Then Exit Sub
        ' If any step fails, for example when gradealemao has no current row, the catch block
        ' repeats the same transfer. It takes the record id and item fields from the item row
        ' again, but uses the cached first-row values for the professional, the name and the
        ' status label.
        Try

            marcacaoficha.lblstatus.Text = "Editar O.S da " & gradealemao.CurrentRow.Cells(2).Value & ""

            marcacaoficha.txtidmedico.Enabled = False
            marcacaoficha.txtnomeevolucao.Enabled = False
            marcacaoficha.Button2.Enabled = False
            marcacaoficha.Show()
            marcacaoficha.valor = "edicao"
            marcacaoficha.txtiditensevolucao.Text = gradesessao.CurrentRow.Cells(0).Value
            marcacaoficha.txtidevolucao.Text = gradesessao.CurrentRow.Cells(1).Value
            ' The cell value is turned into a string and then into a date, so a null or unparsable
            ' date throws here.
            marcacaoficha.datapic.Text = CDate(gradesessao.CurrentRow.Cells(2).Value.ToString)
            marcacaoficha.txtidpaciente.Text = nomecliente.Text                                                                             'recebo o codigo do cliente da outra tela
            marcacaoficha.lblpaciente.Text = nomecliente.Text                                                                               'recebo o codigo do cliente da outra tel
            marcacaoficha.txtnumero.Text = gradesessao.CurrentRow.Cells(3).Value
            marcacaoficha.txtobservacoes.Text = gradesessao.CurrentRow.Cells(4).Value
            marcacaoficha.txttraproposto.Text = gradesessao.CurrentRow.Cells(5).Value
            marcacaoficha.txtidmedico.Text = gradealemao.CurrentRow.Cells(3).Value
            marcacaoficha.lblnomepro.Text = gradealemao.CurrentRow.Cells(4).Value
            marcacaoficha.txtnomeevolucao.Text = gradealemao.CurrentRow.Cells(2).Value
            marcacaoficha.btnfinaliza.Text = "Grava O.S"
        Catch ex As Exception
            marcacaoficha.lblstatus.Text = estatus

            marcacaoficha.txtidmedico.Enabled = False
            marcacaoficha.txtnomeevolucao.Enabled = False
            marcacaoficha.Button2.Enabled = False
            marcacaoficha.Show()
            marcacaoficha.valor = "edicao"
            marcacaoficha.txtiditensevolucao.Text = gradesessao.CurrentRow.Cells(0).Value
            marcacaoficha.txtidevolucao.Text = gradesessao.CurrentRow.Cells(1).Value
            marcacaoficha.datapic.Text = CDate(gradesessao.CurrentRow.Cells(2).Value.ToString)
            marcacaoficha.txtidpaciente.Text = nomecliente.Text                                                                             'recebo o codigo do cliente da outra tela
            marcacaoficha.lblpaciente.Text = nomecliente.Text                                                                               'recebo o codigo do cliente da outra tel
            marcacaoficha.txtnumero.Text = gradesessao.CurrentRow.Cells(3).Value
            marcacaoficha.txtobservacoes.Text = gradesessao.CurrentRow.Cells(4).Value
            marcacaoficha.txttraproposto.Text = gradesessao.CurrentRow.Cells(5).Value
            marcacaoficha.txtidmedico.Text = numeromedico
            marcacaoficha.lblnomepro.Text = nomemedico
            marcacaoficha.txtnomeevolucao.Text = estatus
            marcacaoficha.btnfinaliza.Text = "Grava O.S"
        End Try
    End Sub

    Private Sub gradealemao_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradealemao.CellDoubleClick
        ' Opens marcacaoficha to add an item under the double-clicked record. Only the record id,
        ' name and professional are passed, and the fields that pick the professional are locked.
        marcacaoficha.btnfinaliza.Text = "Grava OS"
        marcacaoficha.Button5.Text = "Remove Ficha OS"
        marcacaoficha.Show()
        marcacaoficha.valor = "insercao"
        marcacaoficha.lblstatus.Text = "Inserir nova ordem de serviço para " & gradealemao.CurrentRow.Cells(2).Value & ""
        marcacaoficha.Button2.Enabled = False
        marcacaoficha.txtidmedico.Enabled = False
        marcacaoficha.txtnomeevolucao.Enabled = False
        marcacaoficha.txtidpaciente.Text = nomecliente.Text                                                                             'recebo o codigo do cliente da outra tela
        marcacaoficha.lblpaciente.Text = nomecliente.Text                                                                               'recebo o codigo do cliente da outra tela
        ' Column 0 is the record id, so the new item is tied to the selected record.
        marcacaoficha.txtidevolucao.Text = gradealemao.CurrentRow.Cells(0).Value
        marcacaoficha.txtnomeevolucao.Text = gradealemao.CurrentRow.Cells(2).Value
        marcacaoficha.txtidmedico.Text = gradealemao.CurrentRow.Cells(3).Value
        marcacaoficha.lblnomepro.Text = gradealemao.CurrentRow.Cells(4).Value


    End Sub

    Sub maiornumero()

    End Sub


    Private Sub gradealemao_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradealemao.CellContentClick
        ' Reloads the items for the clicked row and shows its name; the cached estatus,
        ' numeromedico and nomemedico still come from row 0.
        mostradetalhe_evolucao()
        lblnomevisual.Text = gradealemao.CurrentRow.Cells(2).Value
    End Sub
    Private Sub fichaestetica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The placeholder image is fetched over HTTP from the host and folder held by banco.
            ' Any failure is ignored and the control is left as it was.
            vaso2.Load("http://" & banco.userftp & "/" & banco.pasta & "/imgclientes/erroimagem.jpg")
        Catch erro As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Brings the form to the front only when it is maximized or normal; the state assignments keep
    ''' the current state, and a minimized form is left untouched.
    ''' </summary>
    Sub Abrir()                                                                                                             'procedimento para abertura do cadastro
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
        End If

        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub txtos_TextChanged(sender As Object, e As EventArgs) Handles txtos.TextChanged
        ' Every change reruns the query, keystroke by keystroke. For example, typing "12" first
        ' queries order "1"; if that order has no records, the new-record form opens before "2" is
        ' typed.
        If Me.txtos.Text <> "" Then
            mostraevolucao()
        Else
            txtos.Text = ""
        End If


    End Sub


End Class
