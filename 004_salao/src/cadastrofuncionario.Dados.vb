' Fills the employee registration form from one row of var, writes the form back through
' funcionario, and moves specialties between two list boxes with their prices and commissions.
' mostrar_dados reads columns of var.Rows(0) by position into the controls. gravar_dados copies
' the controls into funcionario properties and calls incluir when txtid is empty, or alterar
' otherwise; either way it then reruns cadastrofuncionario_Load. A double-click on especialidades
' moves the item into executadas and sets chaveamento, which pins the executadas handlers to that
' one item (kept in testanome). A double-click on executadas moves an item back, deletes its
' especialidades row and clears chaveamento; pegacomissao fills txtvalor and comissao for the
' selected executadas item.
Imports System.Net
Imports System.IO
Imports MySql.Data.MySqlClient
Partial Public Class cadastrofuncionario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to False when gravar_dados takes the insert path.
    ''' </summary>
    Dim btnovoacionado As Boolean
    ''' <summary>
    ''' Holds the text "False" or "True" taken from the dissim/disnao pair and sent as A_status;
    ''' assigning a Boolean to this String gives the same text.
    ''' </summary>
    Public status2 As String 'False = inativo
    ''' <summary>
    ''' Receives the raw commission text at the start of the update path of gravar_dados.
    ''' </summary>
    Dim dec As String
    ''' <summary>
    ''' Receives the product id that pegaidproduto finds for the specialty being moved.
    ''' </summary>
    Dim identificacao As Integer
    ''' <summary>
    ''' Name of the specialty moved by the last double-click on especialidades.
    ''' </summary>
    Dim temp As String
    ''' <summary>
    ''' Passed to cadastrofuncionario_Load when gravar_dados reloads the form; inside event
    ''' handlers, parameters with the same names shadow this field and e.
    ''' </summary>
    Dim sender As Object
    Dim e As EventArgs
    ''' <summary>
    ''' Host part of every http address built for photos and icons.
    ''' </summary>
    Dim userftp As String
    ''' <summary>
    ''' Folder segment placed between the host and imgclientes in photo addresses.
    ''' </summary>
    Dim pasta As String
    ''' <summary>
    ''' Photo file name read from column 136 and sent back as A_nomefoto on update; cleared when no
    ''' photo is stored.
    ''' </summary>
    Dim nomefoto As String
    ''' <summary>
    ''' Icon file name read from column 141.
    ''' </summary>
    Dim avatar As String
    ''' <summary>
    ''' While chaveamento is True, the executadas handlers only accept the item whose text equals
    ''' this name.
    ''' </summary>
    Dim testanome As String
    ' A status of 0 shows the record from profissionalgeral; any other value is the idfuncionario to show.
    Public status As Integer
    Dim linhaTexto, servidor, porta, user, Senha, database, dominio, senhaftp, teste, sql As String
    Dim linhas(), linhaespecilidade() As DataRow
    Dim unica As DataTable
    Dim estoque As Integer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Requires var to hold at least one row with at least 149 columns, since column 148 is read;
    ''' columns 27 to 129 are never read. Column 1 is copied into four controls (txtnome,
    ''' txtfuncionario, nomeprofissional and, later, nomedenovo).
    ''' </summary>
    Private Sub mostrar_dados()
        txtid.Text = var.Rows(0)(0).ToString
        txtnome.Text = var.Rows(0)(1).ToString
        txtfuncionario.Text = var.Rows(0)(1).ToString
        nomeprofissional.Text = var.Rows(0)(1).ToString
        txttelefone.Text = var.Rows(0)(2).ToString
        txttelefone2.Text = var.Rows(0)(3).ToString
        txtcelular.Text = var.Rows(0)(4).ToString
        txtemail.Text = var.Rows(0)(5).ToString
        txtendereco.Text = var.Rows(0)(6).ToString
        txtcep.Text = var.Rows(0)(7).ToString
        txtcidade.Text = var.Rows(0)(8).ToString
        txtformacao.Text = var.Rows(0)(9).ToString
        ' An empty formation leads to carrega_combo instead of keeping the blank value.
        If txtformacao.Text = "" Then
            carrega_combo()
        Else
            txtformacao.Text = var.Rows(0)(9).ToString
        End If
        txttelreffamilia.Text = var.Rows(0)(10).ToString
        calendario.Text = var.Rows(0)(11).ToString
        txtrg.Text = var.Rows(0)(12).ToString
        txtcpf.Text = var.Rows(0)(13).ToString
        txtobservacoes.Text = var.Rows(0)(14).ToString
        ' Unlike the fields above, columns 15 to 17 are assigned without ToString and rely on the
        ' late-bound conversion to String, so a DBNull there raises an exception.
        sexo.Text = var.Rows(0)(15)
        txtcomissao.Text = var.Rows(0)(16)
        ' The text is converted to a number for this comparison, so "0" counts as no commission
        ' and ticks chknao; any nonzero value ticks chksim.
        If txtcomissao.Text = 0 Then
            'pra mostrar o sim e o nao
            chksim.Checked = False
            chknao.Checked = True
        Else
            chksim.Checked = True
            chknao.Checked = False

        End If


        cmbatendimento.Text = var.Rows(0)(17)
        ' Columns 18 to 24 are the Monday to Sunday flags. Only the exact text "N" unticks a day;
        ' "S", an empty string or DBNull (whose ToString is empty) all tick it.
        If var.Rows(0)(18).ToString = "N" Then
            chksegunda.Checked = False
        Else : chksegunda.Checked = True
        End If
        If var.Rows(0)(19).ToString = "N" Then
            chkterca.Checked = False
        Else : chkterca.Checked = True
        End If
        If var.Rows(0)(20).ToString = "N" Then
            chkquarta.Checked = False
        Else : chkquarta.Checked = True
        End If
        If var.Rows(0)(21).ToString = "N" Then
            chkquinta.Checked = False
        Else : chkquinta.Checked = True
        End If
        If var.Rows(0)(22).ToString = "N" Then
            chksexta.Checked = False
        Else : chksexta.Checked = True
        End If
        If var.Rows(0)(23).ToString = "N" Then
            chksabado.Checked = False
        Else : chksabado.Checked = True
        End If
        If var.Rows(0)(24).ToString = "N" Then
            chkdomingo.Checked = False
        Else : chkdomingo.Checked = True
        End If
        ' gravar_dados writes radio1 back as "N" and radio2 as "S", so a round trip keeps the
        ' value.
        If var.Rows(0)(25).ToString = "N" Then
            radio1.Checked = True
        Else
            radio2.Checked = True
        End If
        If var.Rows(0)(26) = False Then
            site.Checked = False
        Else
            site.Checked = True
        End If
        nomedenovo.Text = txtnome.Text
        ' Columns 130 to 135 feed the app login, password, app-authorized flag, number, permission
        ' flag and show-photo flag, which only the update path of gravar_dados writes back.
        txtloginpro.Text = var.Rows(0)(130).ToString
        txtsenhapro.Text = var.Rows(0)(131).ToString
        If var.Rows(0)(132) = False Then
            cbapp.Checked = False
        Else
            cbapp.Checked = True
        End If
        numnumero.Text = var.Rows(0)(133).ToString
        If var.Rows(0)(134) = False Then
            cbpermite.Checked = False
        Else
            cbpermite.Checked = True

        End If
        If var.Rows(0)(135) = False Then
            cbfoto.Checked = False
        Else
            cbfoto.Checked = True

        End If
        ' Column 148 is compared with the string "False", while columns 26, 132, 134 and 135 are
        ' compared with the Boolean False.
        If var.Rows(0)(148) = "False" Then
            cbcomunica.Checked = False
        Else
            cbcomunica.Checked = True

        End If

        If var.Rows(0)(136).ToString <> "" Then
            nomefoto = var.Rows(0)(136).ToString
            Try
                vaso.Load("http://" & userftp & "/" & Me.pasta & "/imgclientes/" & Me.nomefoto)
            Catch
                'pa dizer q n existe imagem na pasta imgclientes
                Dim folder = "http://" & userftp & "/" & Me.pasta & "/imgclientes/erroimagem.jpg"
                vaso.LoadAsync("http://" & userftp & "/" & Me.pasta & "/imgclientes/erroimagem.jpg")
            Finally

            End Try
        Else
            'pa dizer q n existe imagem no banco
            Try
                'pa dizer q n existe imagem na pasta imgclientes
                vaso.Load("http://" & userftp & "/" & Me.pasta & "/imgclientes/erroimagem.jpg")
                ' nomefoto is cleared only after the loads succeed; if a load fails, control jumps
                ' to the empty Catch and nomefoto keeps its previous value.
                vaso.Load("http://" & userftp & "/" & Me.pasta & "/imgclientes/erroimagem.jpg")
                nomefoto = ""

            Catch
            Finally
            End Try
        End If
        ' When an avatar name is stored, gravaavatar is disabled. With or without one, the single
        ' image is shown and the grid is hidden. A host that does not answer leaves the image as it was.
        avatar = var.Rows(0)(141).ToString
        If avatar <> "" Then
            boneco.Visible = True
            gridbonecos.Visible = False
            Try
                ' Icons come from the fixed sistema/icones folder under the host, not from pasta.
                ' Failures are swallowed, so a missing icon leaves the previous image.
                boneco.Image = New Bitmap(New MemoryStream(New System.Net.WebClient().DownloadData("http://" & userftp & "/sistema/icones/" & avatar)))
            Catch
            End Try
            gravaavatar.Enabled = False
        Else
            boneco.Visible = True
            gridbonecos.Visible = False
            Try
                boneco.Image = New Bitmap(New MemoryStream(New System.Net.WebClient().DownloadData("http://" & userftp & "/sistema/icones/semimagem.png")))
            Catch
            End Try

        End If
        ' Mudanca runs before the availability radios are set and Mudanca2 after; gravar_dados
        ' calls them in the reverse order.
        util.Mudanca(Me)
        ' Column 137: False ticks dissim, while True or DBNull ticks disnao. gravar_dados maps
        ' dissim back to "False", so the pair round-trips.
        If Not IsDBNull(var.Rows(0)(137)) Then
            If var.Rows(0)(137) = False Then
                dissim.Checked = True
            Else
                disnao.Checked = True
            End If
        Else
            disnao.Checked = True
        End If
        util.Mudanca2(Me)
        ' A DBNull type or cost center shows a placeholder that the user must change: "Selecione"
        ' for the type, uppercase "SELECIONE" for the cost center.
        If Not IsDBNull(var.Rows(0)(142)) Then
            tipo.Text = var.Rows(0)(142).ToString
        Else
            tipo.Text = "Selecione"
        End If

        ' No null check is needed here because ToString turns DBNull into an empty string.
        cboperadoraoutros.Text = var.Rows(0)(144).ToString
        If Not IsDBNull(var.Rows(0)(146)) Then
            cbcentrodecusto.Text = var.Rows(0)(146).ToString
        Else
            cbcentrodecusto.Text = "SELECIONE"

        End If

    End Sub

    ''' <summary>
    ''' An empty txtid selects the insert path, which sets fewer fields than the update path: it
    ''' skips login, password, app, permission, photo, clock, communication, photo name and
    ''' coordinates. If chksim is ticked with an empty or zero commission, a warning is shown and
    ''' nothing is saved. Otherwise both paths end by calling cadastrofuncionario_Load.
    ''' </summary>
    Private Sub gravar_dados()
        util.Mudanca2(Me)
        util.Mudanca(Me)
        If txtid.Text.Trim = "" Then
            btnovoacionado = False
            funcionario.A_nome = txtnome.Text
            funcionario.A_telefone = txttelefone.Text
            funcionario.A_telefone2 = txttelefone2.Text
            funcionario.A_celular = txtcelular.Text
            funcionario.A_email = txtemail.Text
            funcionario.A_endereco = txtendereco.Text
            funcionario.A_cep = txtcep.Text
            funcionario.A_cidade = txtcidade.Text
            funcionario.A_formacao = txtformacao.Text
            funcionario.A_telreffamilia = txttelreffamilia.Text
            funcionario.A_nascimento = calendario.Value.Date
            funcionario.A_rg = txtrg.Text
            funcionario.A_cpf = txtcpf.Text
            funcionario.A_observacoes = txtobservacoes.Text
            funcionario.A_sexo = sexo.Text
            If chksim.Checked = True Then
                If txtcomissao.Text = "" Then
                    MessageBox.Show("Preencher a Porcentagem de Comissão", "Aviso", MessageBoxButtons.OK)
                    Exit Sub
                End If
                ' The empty check must come first, because converting "" to a number for this
                ' comparison raises an exception.
                If txtcomissao.Text = 0 Then

                    MessageBox.Show("Preencher a Porcentagem de Comissão", "Aviso", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
            ' With chknao ticked, the commission is forced to 0 even if text remains; for example
            ' chknao with "10" saves 0. An empty field with neither box ticked also becomes 0.
            If txtcomissao.Text = "" Or chknao.Checked = True Then
                txtcomissao.Text = 0
            End If
            funcionario.A_comissao = txtcomissao.Text
            funcionario.A_atendimento = cmbatendimento.Text
            If chksegunda.Checked = True Then
                funcionario.A_segunda = "S"
            Else
                funcionario.A_segunda = "N"
            End If
            If chkterca.Checked = True Then
                funcionario.A_terca = "S"
            Else
                funcionario.A_terca = "N"
            End If
            If chkquarta.Checked = True Then
                funcionario.A_quarta = "S"
            Else
                funcionario.A_quarta = "N"
            End If
            If chkquinta.Checked = True Then
                funcionario.A_quinta = "S"
            Else
                funcionario.A_quinta = "N"
            End If
            If chksexta.Checked = True Then
                funcionario.A_sexta = "S"
            Else
                funcionario.A_sexta = "N"
            End If
            If chksabado.Checked = True Then
                funcionario.A_sabado = "S"
            Else
                funcionario.A_sabado = "N"
            End If
            If chkdomingo.Checked = True Then
                funcionario.A_domingo = "S"
            Else
                funcionario.A_domingo = "N"
            End If
            If site.Checked = True Then
                funcionario.A_site = True
            Else
                funcionario.A_site = False
            End If
            If radio1.Checked = True Then
                funcionario.A_situacao = "N"
            Else
                funcionario.A_situacao = "S"
            End If
            If dissim.Checked = True Then
                ' The Boolean False becomes the text "False" in the String field, the same text
                ' the update path assigns as a literal.
                status2 = False
            Else : status2 = True
            End If

            funcionario.A_status = status2
            funcionario.A_tipo = tipo.Text
            funcionario.A_numerodefinido = numnumero.Text
            funcionario.A_vincoperadora = cboperadoraoutros.Text
            funcionario.A_centrodecusto = cbcentrodecusto.Text

            ' The reload after incluir refreshes the form with the stored data.
            funcionario.incluir()
            Call cadastrofuncionario_Load(sender, e)


        Else

            ' On this path, txtid supplies the key of the record that alterar changes.
            funcionario.A_id = txtid.Text
            funcionario.A_nome = txtnome.Text
            funcionario.A_telefone = txttelefone.Text
            funcionario.A_telefone2 = txttelefone2.Text
            funcionario.A_celular = txtcelular.Text
            funcionario.A_email = txtemail.Text
            funcionario.A_endereco = txtendereco.Text
            funcionario.A_cep = txtcep.Text
            funcionario.A_cidade = txtcidade.Text
            funcionario.A_formacao = txtformacao.Text
            funcionario.A_telreffamilia = txttelreffamilia.Text
            funcionario.A_nascimento = calendario.Value.Date
            funcionario.A_rg = txtrg.Text
            funcionario.A_cpf = txtcpf.Text
            funcionario.A_observacoes = txtobservacoes.Text
            funcionario.A_sexo = sexo.Text
            dec = txtcomissao.Text

            If chksim.Checked = True Then
                If txtcomissao.Text = "" Then
                    MessageBox.Show("Preencher a Porcentagem de Comissão", "Aviso", MessageBoxButtons.OK)
                    Exit Sub
                End If
                If txtcomissao.Text = 0 Then

                    MessageBox.Show("Preencher a Porcentagem de Comissão", "Aviso", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If

            ' Same forcing rule as on the insert path: chknao or an empty field saves a commission
            ' of 0.
            If txtcomissao.Text = "" Or chknao.Checked = True Then
                txtcomissao.Text = 0
            End If
            funcionario.A_comissao = txtcomissao.Text
            funcionario.A_atendimento = cmbatendimento.Text
            If chksegunda.Checked = True Then
                funcionario.A_segunda = "S"
            Else
                funcionario.A_segunda = "N"
            End If
            If chkterca.Checked = True Then
                funcionario.A_terca = "S"
            Else
                funcionario.A_terca = "N"
            End If
            If chkquarta.Checked = True Then
                funcionario.A_quarta = "S"
            Else
                funcionario.A_quarta = "N"
            End If
            If chkquinta.Checked = True Then
                funcionario.A_quinta = "S"
            Else
                funcionario.A_quinta = "N"
            End If
            If chksexta.Checked = True Then
                funcionario.A_sexta = "S"
            Else
                funcionario.A_sexta = "N"
            End If
            If chksabado.Checked = True Then
                funcionario.A_sabado = "S"
            Else
                funcionario.A_sabado = "N"
            End If
            If chkdomingo.Checked = True Then
                funcionario.A_domingo = "S"
            Else
                funcionario.A_domingo = "N"
            End If
            If radio1.Checked = True Then
                funcionario.A_situacao = "N"
            Else
                funcionario.A_situacao = "S"
            End If
            If site.Checked = True Then
                funcionario.A_site = True
            Else
                funcionario.A_site = False
            End If
            ' These app and permission fields are written only here, which is why mostrar_dados
            ' reads columns 130 to 135 back.
            funcionario.A_loginpro = txtloginpro.Text
            funcionario.A_senhapro = txtsenhapro.Text
            If cbapp.Checked = True Then
                funcionario.A_autorizadopro = True
            Else
                funcionario.A_autorizadopro = False
            End If

            If radio1.Checked = True Then
                funcionario.A_situacao = "N"
            Else
                funcionario.A_situacao = "S"
            End If
            funcionario.A_numerodefinido = numnumero.Text
            If cbpermite.Checked = True Then
                funcionario.A_permite = True
            Else
                funcionario.A_permite = False
            End If

            If cbfoto.Checked = True Then
                funcionario.A_mostrafoto = True
            Else
                funcionario.A_mostrafoto = False
            End If
            If cbponto.Checked = True Then
                funcionario.A_ponto = True
            Else
                funcionario.A_ponto = False
            End If
            If cbcomunica.Checked = True Then
                'posso usar oproprio campo, de boleano para string, n tem problema, isso que sao campos nao definidos ainda
                funcionario.A_comunica = True
            Else
                funcionario.A_comunica = False
            End If
            ' dissim maps to "False" and disnao to "True", the reverse of how column 137 is shown,
            ' so the stored value matches what mostrar_dados expects.
            If dissim.Checked = True Then
                status2 = "False"
            Else
                status2 = "True"
            End If
            funcionario.A_tipo = tipo.Text
            funcionario.A_nomefoto = nomefoto
            funcionario.A_status = status2
            funcionario.A_vincoperadora = cboperadoraoutros.Text
            funcionario.A_centrodecusto = cbcentrodecusto.Text
            ' Coordinates are sent only when updating an existing record.
            funcionario.A_lati = lati.Text
            funcionario.A_longi = longi.Text

            funcionario.alterar()
            Call cadastrofuncionario_Load(sender, e)


        End If
    End Sub

    ''' <summary>
    ''' Ticking chksim unticks chknao and shows and enables the commission field with its label;
    ''' unticking only hides them.
    ''' </summary>
    Private Sub chksim_CheckedChanged(sender As Object, e As EventArgs)
        If chksim.Checked = True Then
            'retirar o nao
            chknao.Checked = False
            txtcomissao.Visible = True
            txtcomissao.Enabled = True
            Label2.Visible = True
        Else
            txtcomissao.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking chknao disables the commission field without hiding it and unticks chksim; unticking
    ''' shows and enables it again.
    ''' </summary>
    Private Sub chknao_CheckedChanged(sender As Object, e As EventArgs)
        'retirar o botao sim 
        If chknao.Checked = True Then
            txtcomissao.Enabled = False
            chksim.Checked = False

        Else
            txtcomissao.Visible = True
            txtcomissao.Enabled = True
            Label2.Visible = True
        End If
    End Sub

    Private Sub especialidades_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles especialidades.DoubleClick
        'aqui comeca uma alteração para que todas as consquencias do tratamento sejam controladas
        'EMPREGANDO BOOLEANO PARA CONTROLAR ESTA SITUACAO
        'que sai do listbox 
        'colocar daqui nela mesma para tratar esse efeito em cascada 
        ' If nothing is selected, the method returns here, before anything is moved or locked.
        Dim w = especialidades.SelectedIndex
        If w < 0 Then
            Exit Sub
        End If
        ' The item is added to executadas and especialidades is locked, so only one specialty can
        ' be pending at a time. The lock is lifted by the double-click on executadas.
        executadas.Items.Add(especialidades.Text)
        executadas.Sorted = True
        especialidades.Enabled = False
        testanome = especialidades.Text
        ' Raising chaveamento makes the executadas handlers reject any item other than testanome
        ' until the move is finished.
        chaveamento = True
        varfuncionario.Clear()
        ' Clear empties the previous table object before the variable is pointed at the new query
        ' result.
        varfuncionario = banco.Consulta("select especialidades from especialidades where idprofissional='" & MySqlHelper.EscapeString(txtid.Text) & "'")

        ' pegaidproduto and temp read especialidades.Text, so they must run before RemoveAt
        ' changes the selection.
        identificacao = pegaidproduto()
        temp = especialidades.Text
        'vinculacao contextual
        comissao.Text = ""
        ' Rows.Count - 1 <= 0 holds for zero or one stored specialty, for example 1 row gives 0;
        ' in that case the commission box and save button are enabled at once.
        If varfuncionario.Rows.Count - 1 <= 0 Then
            especialidades.Enabled = False
            comissao.Enabled = True
            btngrava.Enabled = True
        End If
        ' Removing at w is still valid here, because the earlier Add went to the other list.
        especialidades.Items.RemoveAt(w)
        'este pedacinho é do preço
        Dim a_preco As DataTable
        a_preco = banco.Consulta("select preco from produtos where nome='" & MySqlHelper.EscapeString(testanome) & "' ")
        ' Needs a product with exactly this name; with no matching row, Rows(0) raises an
        ' exception.
        txtvalor.Text = a_preco.Rows(0).Item(0)
    End Sub
    Private Sub executadas_Click(sender As Object, e As EventArgs) Handles executadas.Click
        ' While a move is pending, clicking any other item disables editing and shows a message.
        ' Clicking the pending item, or any item when nothing is pending, enables editing and
        ' loads its values through pegacomissao.
        If chaveamento = True Then
            'esta aqui pra evitar se clicar na comissao sem colocar a comissao
            If testanome <> executadas.Text Then
                MessageBox.Show("Você deve finalizar a operação selecionando " & testanome & " em seguida inserir a comissão e encerrar apertando o botão gravar")
                comissao.Enabled = False
                btngrava.Enabled = False
            Else
                comissao.Enabled = True
                btngrava.Enabled = True
                pegacomissao()
            End If
        Else
            comissao.Enabled = True
            btngrava.Enabled = True
            'aqui é pra deixar quando ja tenho e preciso somente alterar e clico la
            pegacomissao()
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected item back to especialidades, deletes its especialidades row for this
    ''' professional, refreshes Form1 and resets the pending state. While a move is pending, only
    ''' the pending item may be moved back.
    ''' </summary>
    Private Sub executadas_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles executadas.DoubleClick
        If chaveamento = True Then
            If testanome <> executadas.Text Then
                MessageBox.Show("Você finalizar a operação inserindo a comissão para " & testanome & " e apertando o botão gravar")
                Exit Sub
            End If
        End If
        Dim x = executadas.SelectedIndex
        If x < 0 Then
            Exit Sub
        End If
        especialidades.Items.Add(executadas.Text)
        especialidades.Sorted = True
        'pego o id q vou a tabela especialidades e vou retirar esta pessoa dla
        Dim mytable As DataTable
        mytable = New DataTable
        Dim idespecialidadex As Integer
        mytable = banco.Consulta("select idespecialidades from especialidades where idprofissional= '" & MySqlHelper.EscapeString(txtid.Text) & "' and especialidades= '" & MySqlHelper.EscapeString(executadas.Text) & "'")
        ' With no matching row, idespecialidadex keeps its default 0, and excluirespecialidades is
        ' called with that id.
        If mytable.Rows.Count = 0 Then
        Else
            idespecialidadex = mytable.Rows(0).Item(0).ToString
        End If
        funcionario.A_idespecialidades = idespecialidadex
        funcionario.excluirespecialidades()
        ' The removal from executadas comes after the query, because the query uses
        ' executadas.Text.
        Form1.carregaespecialidades()
        executadas.Items.RemoveAt(x)
        comissao.Enabled = False
        btngrava.Enabled = False
        comissao.Text = ""
        ' Clearing chaveamento and re-enabling especialidades finishes the pending move started by
        ' the double-click on especialidades.
        chaveamento = False
        especialidades.Enabled = True

    End Sub
    ''' <summary>
    ''' Returns the idproduto as text through an Object result. With no matching product it returns
    ''' Nothing, which becomes 0 when stored in the Integer identificacao.
    ''' </summary>
    Public Function pegaidproduto()
        varverifica.Clear()
        varverifica = banco.Consulta("select idproduto from produtos where nome='" & MySqlHelper.EscapeString(especialidades.Text) & "'")
        If varverifica.Rows.Count = 0 Then
        Else
            pegaidproduto = varverifica.Rows(0).Item(0).ToString
        End If
    End Function
    ''' <summary>
    ''' Joins especialidades with produtos on the product name for the current professional and
    ''' writes the results into txtvalor and comissao rather than returning them. The first matching
    ''' row is used; with no row, both controls are left unchanged.
    ''' </summary>
    Public Function pegacomissao()
        varverifica.Clear()
        varverifica = banco.Consulta("select especialidades.comissao,produtos.preco from especialidades,produtos where especialidades='" & MySqlHelper.EscapeString(executadas.Text) & "' and idprofissional='" & MySqlHelper.EscapeString(txtid.Text) & "' and produtos.nome= especialidades.especialidades")
        If varverifica.Rows.Count = 0 Then
        Else
            'aqui esta sendo pego depois do sorted e o checkbox mostra se ta marcado 

            If porvalor.Checked = False Then
                txtvalor.Text = varverifica.Rows(0).Item(1).ToString
                ' Percent mode rounds to two places; for example 12.3456 shows as "12.35 %".
                comissao.Text = Math.Round(varverifica.Rows(0).Item(0), 2)
                comissao.Text = comissao.Text & " %"

            Else
                Dim x
                txtvalor.Text = varverifica.Rows(0).Item(1).ToString
                comissao.Text = varverifica.Rows(0).Item(0).ToString & " %"
                ' Amount mode strips the " %" and "R$" markers and multiplies by the price as
                ' numbers in the current culture. For example, price 50 and commission 10 give 50
                ' * 10 / 100 = 5, shown as "R$ 5".
                x = Replace(comissao.Text, " %", "")
                x = Replace(x, "R$", "")
                Dim y = (txtvalor.Text * x) / 100
                comissao.Text = "R$ " & Math.Round(y, 2)

            End If
        End If

    End Function
End Class
