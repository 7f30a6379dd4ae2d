' Loads one professional's record into this form and prepares the controls around it. On load, the
' cost-center, category and carrier combos are filled from tables held by Form1, and the capture
' and avatar controls are hidden. carregaDispositivos then lists video capture drivers and picks
' the record source from status: it clears the screen or fills the fields through mostrar_dados or
' mostrar_dados2. Once txtid holds an id, it splits the specialty catalogue into ones the
' professional already performs and ones still available. Shared variables such as linhas,
' varfuncionario and linhaespecilidade carry rows from one method to the next, so the call order
' in the Load handler matters.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.WebClient
Imports System.Net
Partial Public Class cadastrofuncionario
    Inherits System.Windows.Forms.Form

    Friend WithEvents btncancela As System.Windows.Forms.Button
    Friend WithEvents btgrava As System.Windows.Forms.Button
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckunico As System.Windows.Forms.CheckBox
    Friend WithEvents btncancela2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbcentrodecusto As System.Windows.Forms.ComboBox
    Friend WithEvents cbponto As System.Windows.Forms.CheckBox
    Friend WithEvents cbcomunica As System.Windows.Forms.CheckBox
    Friend WithEvents cbfoto As System.Windows.Forms.CheckBox
    Friend WithEvents log As System.Windows.Forms.Label
    Friend WithEvents lat As System.Windows.Forms.Label
    Friend WithEvents longi As System.Windows.Forms.TextBox
    Friend WithEvents lati As System.Windows.Forms.TextBox
    Friend WithEvents txtuf As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Fills gridbonecos with the avatars marked free. Each row gets two hidden text columns, id
    ''' and file name, plus a zoomed image downloaded over HTTP. The downloads run one after another
    ''' on the calling thread.
    ''' </summary>
    Function chamaimagem()
        gridbonecos.Columns.Clear()
        Dim wc As New WebClient
        Dim dt As DataTable
        Dim imagem As DataGridViewImageColumn
        Dim url As String = String.Empty
        dt = New DataTable

        dt = banco.Consulta("select * from avatar where livre='true'")

        gridbonecos.ColumnCount = 2

        gridbonecos.Columns(0).Name = "idavatar"
        gridbonecos.Columns(1).Name = "nome"

        gridbonecos.Columns(0).Visible = False
        gridbonecos.Columns(1).Visible = False

        For i As Integer = 0 To dt.Rows.Count - 1
            ' Column 0 of the query result is taken as the id and column 1 as the file name; the
            ' name also forms the image URL below.
            Dim row() As String = {dt.Rows(i)(0), dt.Rows(i)(1)}
            gridbonecos.Rows.Add(row)
        Next

        ' The image column is added after the rows exist, so it becomes index 2 and its cells
        ' start empty until the loop below fills them.
        imagem = New DataGridViewImageColumn()
        imagem.ImageLayout = DataGridViewImageCellLayout.Zoom
        gridbonecos.Columns.Add(imagem)

        For K As Integer = 0 To dt.Rows.Count - 1
            url = "http://" & userftp & "/sistema/icones/" & dt.Rows(K)(1)
            gridbonecos.Rows(K).Height = 100
            gridbonecos.Columns(2).Width = 238
            gridbonecos.Rows(K).Cells(2).Value = New Bitmap(New MemoryStream(wc.DownloadData(url)))
        Next

        ' The wait indicator is hidden only after every image has been loaded.
        aguarde.Visible = False

    End Function

    Public Sub cadastrofuncionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Cost centers come from Form1's table. A non-empty table yields "SELECIONE" at index 0
        ' followed by each nomecentro, with the placeholder selected.
        unica = Form1.centrodecustos

        cbcentrodecusto.Items.Clear()

        If unica.Rows.Count <> 0 Then
            cbcentrodecusto.Items.Add("SELECIONE")
            For i As Integer = 0 To unica.Rows.Count - 1
                Dim linha As DataRow
                linha = unica.Rows(i)
                cbcentrodecusto.Items.Add(linha.Item("nomecentro"))
            Next
            cbcentrodecusto.SelectedIndex = 0
        Else
            Try
                ' With an empty table the combo has no items, so Items(0) throws and the empty
                ' Catch leaves the text unchanged.
                cbcentrodecusto.Text = cbcentrodecusto.Items(0).ToString
            Catch
            End Try
        End If

        CheckedListBox1.Visible = True
        ckcopia.Visible = True
        especialidades.Visible = True
        btncancela.Visible = False
        btgrava.Visible = False
        CheckedListBox2.Visible = False
        CheckedListBox1.Visible = False
        btncancela2.Visible = False
        gravaavatar.Visible = False
        aguarde.Visible = False
        picok.Visible = False
        textook.Visible = False
        titulofoto.Visible = False
        tempoimagem.Visible = False
        btnvoltar.Visible = False
        titulo.Visible = True
        titulofoto2.Visible = False
        capcap.Visible = True
        cboprofissional.Visible = True

        driver.Visible = False
        cam.Visible = False
        lstDispositivos.Visible = False
        lblDevice.Visible = False
        picCaptura.Visible = False
        btnIniciar.Visible = False
        btnSalvar.Visible = False
        btnsalvar2.Visible = False
        btnParar.Visible = False
        Config_ini()


        ' The category combo is filled before carregaDispositivos runs, so mostrar_dados2 can
        ' later set txtformacao.Text against an already loaded list.
        carrega_combo()

        ' Besides listing drivers, this call loads the professional's data and the specialty
        ' lists.
        carregaDispositivos()

        If lstDispositivos.Items.Count > 0 Then
            btnIniciar.Enabled = True
            lstDispositivos.SelectedIndex = 0
            btnIniciar.Enabled = True
        Else
            ' The message is added as an item, so the list is never empty afterwards; the disabled
            ' start button is what marks the missing device.
            lstDispositivos.Items.Add("Não existe dispositivo de captura instalado.")
            btnIniciar.Enabled = False
        End If

        btnParar.Enabled = False
        btnSalvar.Enabled = False

        picCaptura.SizeMode = PictureBoxSizeMode.StretchImage

        ' txtid stays hidden, but carregaDispositivos reads it to decide whether specialties are
        ' loaded.
        txtid.Visible = False
        txtid.Enabled = False

        carrega_operadora()

    End Sub

    ''' <summary>
    ''' Fills the carrier combo with "Selecione" followed by each name from Form1.operadoras. An
    ''' empty table leaves the combo with no items and no placeholder.
    ''' </summary>
    Private Sub carrega_operadora()
        cboperadoraoutros.Items.Clear()
        var = Form1.operadoras
        If var.Rows.Count <> 0 Then
            cboperadoraoutros.Items.Add("Selecione")
            For i As Integer = 0 To var.Rows.Count - 1
                Dim linha As DataRow
                linha = var.Rows(i)
                cboperadoraoutros.Items.Add(linha.Item("nome"))
            Next
        Else
        End If
    End Sub

    ''' <summary>
    ''' Asks capGetDriverDescriptionA for driver indexes 0, 1, 2 and so on, stopping at the first
    ''' index where it returns false. Each description found is added, using 100-character buffers.
    ''' </summary>
    Private Sub carregaDispositivos()
        lstDispositivos.Items.Clear()
        Dim achou As Boolean
        Dim sNomeDrv As String = Space(100)
        Dim sVersaoDrv As String = Space(100)
        Dim iCont As Integer = 0
        Do
            achou = capGetDriverDescriptionA(iCont, sNomeDrv, 100, sVersaoDrv, 100)
            If achou Then
                lstDispositivos.Items.Add(sNomeDrv)
            End If
            iCont = iCont + 1
        Loop While achou

        ' Commission and save stay disabled until something else enables them.
        comissao.Enabled = False
        btngrava.Enabled = False
        ' status 0 takes data from Form1.profissionalgeral. Any other value is looked up as an
        ' idfuncionario in Form1.profissi.
        If status = 0 Then
            var = Form1.profissionalgeral
            If var.Rows.Count = 0 Then
                util.Limpar_tela(Me)
            Else
                mostrar_dados()
                txtnome.Focus()
            End If
        Else
            ' For example, status 15 builds the filter "idfuncionario= '15' ".
            linhas = Form1.profissi.Select("idfuncionario= '" & status & "' ")

            If linhas.Length = 0 Then
                util.Limpar_tela(Me)
            Else

                mostrar_dados2()
                txtnome.Focus()

            End If
        End If

        '1° - buscar todas as especialidades da tabela espec tendo confirmado que tem especialidades
        varespecialidades.Clear()
        varfuncionario.Clear()
        especialidades.Items.Clear()
        executadas.Items.Clear()


        ' When the screen was cleared or no id was set, the method exits here, leaving both
        ' specialty lists empty and skipping the final carrega_combo.
        If txtid.Text.Trim <> "" Then
            ' Parsing uses the invariant culture; non-numeric text in txtid raises a
            ' FormatException here.
            Dim idprofissional As Long = Long.Parse(txtid.Text.Trim, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture)
            ' Returns the specialty names this professional already has, sorted by name.
            varfuncionario = banco.Consulta("select  especialidades from especialidades inner join produtos on especialidades.idproduto = produtos.idproduto  where idprofissional=" & idprofissional.ToString(System.Globalization.CultureInfo.InvariantCulture) & " order by especialidades")
            ' Catalogue services come from Form1.servicosuper rows with codigo '02'; column 2
            ' holds the specialty name used in the comparison below.
            linhaespecilidade = Form1.servicosuper.Select("codigo='02'")
        Else
            Exit Sub
        End If

        For i = 0 To varfuncionario.Rows.Count - 1
            executadas.Items.Add(varfuncionario.Rows(i).Item(0))
        Next

        Dim variacao As Integer
        ' Each catalogue name goes to especialidades only if no row in varfuncionario has an equal
        ' name. For example, catalogue {A, B, C} and professional {B} give executadas B and
        ' especialidades A, C. A name repeated in the catalogue is added once per occurrence.
        If varfuncionario.Rows.Count <> 0 Then

            'comparar se a especialidade ja esta selecionada ou não
            For i = 0 To linhaespecilidade.Length - 1


                Dim str As String = linhaespecilidade(i).Item(2)
                variacao = 0
                For j = 0 To varfuncionario.Rows.Count - 1
                    If str = varfuncionario.Rows(j).Item(0) Then
                        variacao = 1
                    End If
                Next
                If variacao = 0 Then
                    especialidades.Items.Add(str)
                End If
            Next
        Else
            ' With no specialties recorded, every catalogue name is offered.
            For i = 0 To linhaespecilidade.Length - 1
                especialidades.Items.Add(linhaespecilidade(i).Item(2))
            Next
        End If
        carrega_combo()
    End Sub
    ''' <summary>
    ''' Fills txtformacao from the first column of Form1.categoriageral. An empty table shows one
    ''' placeholder item as the text and leaves Enabled unchanged.
    ''' </summary>
    Sub carrega_combo()

        Dim lista As New DataTable
        lista.Clear()

        ' Clear ran on the fresh empty table; this line replaces it with Form1's table, so Form1's
        ' data is never cleared here.
        lista = Form1.categoriageral

        txtformacao.Items.Clear()

        If lista.Rows.Count <> 0 Then
            For i As Integer = 0 To lista.Rows.Count - 1
                Dim str As String = ""
                str = lista.Rows(i).Item(0)
                txtformacao.Items.Add(str)
            Next
            txtformacao.Enabled = True
        Else
            txtformacao.Items.Add("Nenhuma Categoria Cadastrada")
            txtformacao.Text = txtformacao.Items(0).ToString

        End If

    End Sub

    ''' <summary>
    ''' Copies linhas(0) into the controls by column position, so Form1.profissi must keep this
    ''' column order. Indexes run from 0 to 26 and then 130 to 148; the name in column 1 fills three
    ''' controls.
    ''' </summary>
    Private Sub mostrar_dados2()
        comissao.Text = ""
        txtid.Text = linhas(0)(0).ToString
        txtnome.Text = linhas(0)(1).ToString
        txtfuncionario.Text = linhas(0)(1).ToString
        nomeprofissional.Text = linhas(0)(1).ToString
        txttelefone.Text = linhas(0)(2).ToString
        txttelefone2.Text = linhas(0)(3).ToString
        txtcelular.Text = linhas(0)(4).ToString
        txtemail.Text = linhas(0)(5).ToString
        txtendereco.Text = linhas(0)(6).ToString
        txtcep.Text = linhas(0)(7).ToString
        txtcidade.Text = linhas(0)(8).ToString
        txtformacao.Text = linhas(0)(9).ToString
        ' An empty category reloads the combo list; otherwise the same value is assigned again.
        If txtformacao.Text = "" Then
            carrega_combo()
        Else
            txtformacao.Text = linhas(0)(9).ToString
        End If

        txttelreffamilia.Text = linhas(0)(10).ToString

        ' If setting the calendar from column 11 throws, a fixed fallback date is shown.
        Try
            calendario.Text = linhas(0)(11).ToString
        Catch
            calendario.Text = "16/10/2013"
        End Try

        txtrg.Text = linhas(0)(12).ToString
        txtcpf.Text = linhas(0)(13).ToString
        txtobservacoes.Text = linhas(0)(14).ToString

        '----colocando 0  em opcao de comissao-------------------------------
        sexo.Text = linhas(0)(15)
        txtcomissao.Text = linhas(0)(16)

        ' The text is compared with the number 0. For example, "0" checks chknao and "10" checks
        ' chksim.
        If txtcomissao.Text = 0 Then
            chksim.Checked = False
            chknao.Checked = True
        Else
            chksim.Checked = True
            chknao.Checked = False
        End If

        cmbatendimento.Text = linhas(0)(17)
        ' Each weekday flag, and the radio choice at column 25, treats only "N" as off; any other
        ' value, empty included, counts as on.
        If linhas(0)(18).ToString = "N" Then
            chksegunda.Checked = False
        Else
            chksegunda.Checked = True
        End If

        If linhas(0)(19).ToString = "N" Then
            chkterca.Checked = False
        Else
            chkterca.Checked = True
        End If

        If linhas(0)(20).ToString = "N" Then
            chkquarta.Checked = False
        Else
            chkquarta.Checked = True
        End If

        If linhas(0)(21).ToString = "N" Then
            chkquinta.Checked = False
        Else
            chkquinta.Checked = True
        End If

        If linhas(0)(22).ToString = "N" Then
            chksexta.Checked = False
        Else
            chksexta.Checked = True
        End If

        If linhas(0)(23).ToString = "N" Then
            chksabado.Checked = False
        Else
            chksabado.Checked = True
        End If

        If linhas(0)(24).ToString = "N" Then
            chkdomingo.Checked = False
        Else
            chkdomingo.Checked = True
        End If
        If linhas(0)(25).ToString = "N" Then
            radio1.Checked = True
        Else
            radio2.Checked = True
        End If


        ' These flags are compared with False, while column 148 below is compared with the string
        ' "False".
        If linhas(0)(26) = False Then
            site.Checked = False
        Else
            site.Checked = True
        End If
        nomedenovo.Text = txtnome.Text

        txtloginpro.Text = linhas(0)(130).ToString
        txtsenhapro.Text = linhas(0)(131).ToString
        If linhas(0)(132) = False Then
            cbapp.Checked = False
        Else
            cbapp.Checked = True
        End If
        numnumero.Text = linhas(0)(133).ToString

        If linhas(0)(134) = False Then
            cbpermite.Checked = False
        Else
            cbpermite.Checked = True
        End If
        If linhas(0)(135) = False Then
            cbfoto.Checked = False
        Else
            cbfoto.Checked = True
        End If

        If linhas(0)(148) = "False" Then
            cbcomunica.Checked = False
        Else
            cbcomunica.Checked = True
        End If
        'icone de foto
        If linhas(0)(136).ToString <> "" Then
            ' A stored photo name is loaded synchronously from imgclientes. If that fails, the
            ' error image is started asynchronously instead.
            nomefoto = linhas(0)(136).ToString
            Try

                vaso.Load("http://" & userftp & "/" & pasta & "/imgclientes/" & nomefoto)

            Catch
                Dim caminho = "http://" & userftp & "/" & pasta & "/imgclientes/erroimagem.jpg"
                vaso.LoadAsync("http://" & userftp & "/" & pasta & "/imgclientes/erroimagem.jpg")
            Finally
            End Try

        Else

            ' Without a photo name the error image is shown and nomefoto is cleared.
            Try
                vaso.Load("http://" & userftp & "/" & pasta & "/imgclientes/erroimagem.jpg")
                vaso.Load("http://" & userftp & "/" & pasta & "/imgclientes/erroimagem.jpg")
            Catch
            End Try
            nomefoto = ""
        End If

        ' The flag is inverted: False in column 137 checks dissim.
        If linhas(0)(137) = False Then
            dissim.Checked = True
        Else
            dissim.Checked = False
        End If

        ' A stored avatar is downloaded and gravaavatar is disabled. With no avatar, the generic
        ' image is shown. In both cases the grid of free avatars stays hidden. A host that does
        ' not answer leaves the image as it was.
        avatar = linhas(0)(141).ToString
        If avatar <> "" Then
            boneco.Visible = True
            gridbonecos.Visible = False
            Dim wc = New WebClient()
            Try
                Dim Im = wc.DownloadData("http://" & userftp & "/sistema/icones/" & avatar)
                Dim Stm = New MemoryStream(Im)
                boneco.Image = New Bitmap(Stm)
            Catch
            End Try
            gravaavatar.Enabled = False
        Else
            Dim wc = New WebClient()
            Try
                Dim Im = wc.DownloadData("http://" & userftp & "/sistema/icones/semimagem.png")
                Dim Stm = New MemoryStream(Im)
                boneco.Image = New Bitmap(Stm)
            Catch
            End Try
            boneco.Visible = True
            gridbonecos.Visible = False
        End If

        ' Only DBNull falls back to "Selecione"; an empty string is shown as it is.
        If IsDBNull(linhas(0)(142)) = False Then
            tipo.Text = linhas(0)(142).ToString
        Else
            tipo.Text = "Selecione"
        End If

        ' ToString turns DBNull into an empty string, so both null and empty values show
        ' "Selecione".
        If linhas(0)(144).ToString <> "" Then
            cboperadoraoutros.Text = linhas(0)(144).ToString
        Else
            cboperadoraoutros.Text = "Selecione"
        End If

        If IsDBNull(linhas(0)(146)) = False Then
            cbcentrodecusto.Text = linhas(0)(146).ToString
        Else
            cbcentrodecusto.Text = "SELECIONE"
        End If
        If linhas(0)(147) = False Then
            cbponto.Checked = False
        Else
            cbponto.Checked = True
        End If

    End Sub


End Class
