Imports System.Data
Imports System.Data.Sql
Imports System.Net.Mail
Imports System.IO
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary
Imports MySql.Data.Types
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.io.ports
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports salao.String_Functions
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Startup runs in a fixed order. The news feed is filled first, then every shared table is
    ''' loaded with one progress step each. Next come the offline agenda file, the bill, stock,
    ''' recurring and birthday alerts, the update check, the license read, and finally the download
    ''' of missing support files. carregavarcliente and carregausuario are called outside any Try
    ''' here. An empty atualiza table or no matching usuario row therefore ends Form1_Load at that
    ''' step, and nothing after it runs.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim str_agenda As String
        Dim str_fim_agenda As String


        Dim Html As Object


        ' chavegooglemaps is copied from chavemaps here and again as the last step of the load.
        chavegooglemaps = chavemaps

        'Código utilizado para ler um arquivo RSS

        Try
            Dim SiteDestino As String
            SiteDestino = "https://rss.tecmundo.com.br/feed"


            Dim rssReader As XmlTextReader = New XmlTextReader(SiteDestino)
            Html = Html + "<font face='arial'>"
            Html = Html + "<img src='http://www.atualizacoes.example/fixo/bannertempo.png' alt='Tempo' style='width:300px;height:50px;>"
            Html = Html + "<font face='arial'>" + "<h3> PREVISÃO DO TEMPO - REGIÕES </h3><br>"


            Dim docfeed As XmlDocument = New XmlDocument()


            Dim node As XmlNode
            ' If the feed cannot be loaded, the error is ignored and docfeed stays empty, so the
            ' next SelectNodes finds no items.
            Try ' caso seu servidor esteja fora da rede ou o site cancele o RSS
                docfeed.Load(SiteDestino)
            Catch
            End Try

            Dim docitems As XmlNodeList
            Dim titulo, link As Object
            Dim titulonoticia As String

            docitems = docfeed.SelectNodes("/rss/channel/item")

            ' With no items, Item(0) returns Nothing and InnerText throws. The outer Catch then
            ' skips the grid setup below, so DataGridView1 stays unfilled.
            titulo = docitems.Item(0).InnerText
            Html = Html + ("<p><font color='#000000'>" + "CIDADE:" & titulo & "</font></p>")

            DataGridView1.RowHeadersVisible = False

            docitems = docfeed.SelectNodes("/rss/channel/item")
            ' The grid is rebuilt from nothing on each load: two text columns, and the Link column
            ' is hidden so only titles show.
            DataGridView1.Columns.Clear()

            DataGridView1.ColumnCount = 2

            DataGridView1.Columns(0).Name = "Título"
            DataGridView1.Columns(1).Name = "Link"
            DataGridView1.Columns(1).Visible = False

            For Each node In docitems


                ' Children are read by position: the first child of each item is used as the title
                ' and the second as the link. A feed whose items order their children differently
                ' fills the columns with other values.
                titulonoticia = node.ChildNodes.Item(0).InnerText
                Html = Html + ("<br><font color='##000000'>" + "Data:" + titulonoticia + "</font>")
                link = node.ChildNodes.Item(1).InnerText
                Html = Html + ("<br>" + "<font color='##000000'>" + "Link:" & link & "</font>")
                DataGridView1.Rows.Add(titulonoticia, link)
            Next


        Catch ex As Exception
        End Try


        Panel2.Visible = False
        Panel4.Visible = True
        Timer3.Stop()
        Panel13.Visible = False
        rota.Visible = False
        ' This query and the agenda query below run outside any Try, so a database failure here
        ' escapes the load.
        tablogo = banco.Consulta("select imagem from logo")

        Try

            Dim dtbmaps As DataTable
            dtbmaps = banco.Consulta("Select sigla from maps")
            ' The first row of maps supplies sigla. An empty table falls back to "244", and a
            ' query error leaves sigla unchanged.
            If dtbmaps.Rows.Count > 0 Then
                sigla = dtbmaps.Rows(0).Item(0).ToString
            Else
                sigla = "244"
            End If

        Catch
        End Try
        sendMessage(Me.pBar1.Handle, &H410, 1, 0)
        pBar1.PerformStep()

        ' Panel10 and Panel9 start hidden. verniver may show Panel10 later in this load, and
        ' smstext_TextChanged shows Panel9 once an SMS text is set.
        seta.Visible = False
        Panel10.Visible = False
        Panel9.Visible = False
        ' Each loader below replaces one shared DataTable, and pBar1 advances after most of them,
        ' not after every one. The weekday loaders must run before anything reads segundafeira
        ' through domingo, and carregadomingo also sets domingofeira.
        carregaForm()
        pBar1.PerformStep()
        carregavarprofissional()
        pBar1.PerformStep()
        carregavarcliente()
        pBar1.PerformStep()

        carregavarservico()
        pBar1.PerformStep()
        carregacadproduto()
        pBar1.PerformStep()
        carregavarcategoria()
        pBar1.PerformStep()
        carregaespecialidades()
        pBar1.PerformStep()
        carregaoperadora()
        pBar1.PerformStep()
        carregasegundafeira()
        pBar1.PerformStep()


        carregatercafeira()
        pBar1.PerformStep()

        carregaquartafeira()
        pBar1.PerformStep()

        carregaquintafeira()
        pBar1.PerformStep()

        carregasextafeira()

        chamaempresa()

        pBar1.PerformStep()
        carregasabado()

        pBar1.PerformStep()
        carregadomingo()
        pBar1.PerformStep()
        carregaformpag()
        pBar1.PerformStep()
        carregavarprodutoestoque()
        pBar1.PerformStep()


        carregacentrodecusto()
        carregacentrodereceita()
        pBar1.PerformStep()
        carregagrupoestoque()
        pBar1.PerformStep()
        carregaajudante()
        pBar1.PerformStep()
        ' carregausuario reads permifinanceiro for nomemanipulador, so nomemanipulador must
        ' already be set before the form loads.
        carregausuario()
        pBar1.PerformStep()
        carrega_cidade_estados()
        pBar1.PerformStep()


        btnatu2.Visible = False
        btnatu3.Visible = False


        Button13.Visible = False
        PictureBox6.Visible = False
        picatualiza.Visible = False
        Panel5.Visible = False
        Panel8.Visible = False
        ' 2.1.7 exibe as imagens somente se o estoque estiver zerado
        PictureBox10.Visible = False
        PictureBox11.Visible = False

        ' verifica agendamentos do dia e desenha a agenda OFF-line

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(Now, "yyyyMMdd") & " and xx.finalizado='N' or xx.data1 = " & Format(Now, "yyyyMMdd") & " and xx.finalizado is null order by hora asc"


        Dim dtyagenda As DataTable
        ' AND binds tighter than OR in the query above. Today's rows are kept when their item is
        ' not finalized ('N') or when they have no item at all, sorted by hour.
        dtyagenda = banco.Consulta(sqlstring)
        Try
            Dim escreve As New StreamWriter(arquivo)
            Try

                ' The box height grows 20px per booking: 135 + ((n - 1) * 20 + 20) = 135 + 20n.
                ' For example, 3 bookings give 195px and none gives 135px.
                str_agenda = "<html><head><meta http-equiv='Content-Type' content='text/html'; charset=utf-8><title>Agenda OFF LINE</b><br></title> <style type='text/css'><!-- " _
                                  & "#main {" _
                                  & vbTab & "margin: 0 auto;" _
                                  & vbTab & "width: 1100px;" _
                                  & "} #Div {" _
                                  & "background-color:rgb(255,221,238);" _
                                  & "width:954px;" _
                                  & "height:" & 135 + ((dtyagenda.Rows.Count - 1) * 20 + 20) & "px;" _
                                  & "border-color:rgb(133,59,120);" _
                                  & "border-width:1px;" _
                                  & "-moz-border-radius:30px ;" _
                                  & "-webkit-border-radius:30px ;" _
                                  & "border-radius:30px ;" _
                                  & "border-style:solid;" _
                                 & "}CENTRALIZA {" & "text-align: center;" & "}" _
                                  & " #main #Div table tr td {" & "text-align: center;" & "}" _
                                  & " body {" _
                                  & "margin-left: 10px;" _
                                  & vbTab & "margin-top: 10px;" _
                                  & vbTab & "margin-right: 10px;" _
                                  & vbTab & "margin-bottom: 10px;" _
                                  & "}" _
                                  & " .medium {" _
                                  & "font-family: Verdana, Arial, Helvetica, sans-serif;" _
                                  & "font-size: 17px;" _
                                  & "font-weight: bold;" _
                                  & "color: #FFDDEE;" _
                                  & "text-decoration: none" _
                                 & "}" _
                               & "  .normal {" _
                                  & "font-family: Verdana, Arial, Helvetica, sans-serif; font-size: 17px; font-weight: normal; color: #853B78" _
                                 & "}--></style><head>" _
                                & "<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />" _
                                 & "<title>Agenda Off line</title>" _
                                 & "</head><body><div id='main'>" _
                                & "<div id='Div'><table width='605' border='0' align='center'>" _
                               & "<tr>" _
                               & "<td width='595'><span class='normal'><b> AGENDA OFF LINE </b></span></td></tr>" _
                               & "</table>" _
                               & "<table border='0' align='center'>" _
                               & "<tr><td width='86' bgcolor='#FF4FA7' class='medium'>Hora</td>" _
                               & "<td width='220' bgcolor='#FF4FA7' class='medium'>Profissional</td>" _
                                & "<td width='220' bgcolor='#FF4FA7' class='medium'>Cliente</td>" _
                                 & "<td width='175' bgcolor='#FF4FA7' class='medium'>Serviço</td>" _
                                  & "<td width='168' bgcolor=#FF4FA7 class='medium'>Duração</td></tr>"
                escreve.WriteLine(str_agenda)

                Dim hor As Object
                Dim nome, dur As Object
                Dim prof As Object
                Dim serv As Object
                Dim htmlagenda As String
                ' One table row is written per booking. Columns are read by position 5 to 9, which
                ' are Hora, Profissional, Cliente, Servico and Duracao in the select order, so
                ' reordering that select changes what each cell shows.
                For i = 0 To dtyagenda.Rows.Count - 1

                    hor = dtyagenda.Rows(i).Item(5).ToString()
                    prof = dtyagenda.Rows(i).Item(6).ToString()
                    nome = dtyagenda.Rows(i).Item(7).ToString()
                    serv = dtyagenda.Rows(i).Item(8).ToString()
                    dur = dtyagenda.Rows(i).Item(9).ToString()


                    ' Desenha o site.
                    htmlagenda = "<tr><td valign='top' bgcolor='#FFFFFF' class='normal'><b>" & hor & "</b></td>" _
                            & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & prof & "</td>" _
                            & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & nome & "</td>" _
                            & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & serv & "</td>" _
                             & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & dur & "</td>" _
                             & "</tr>"

                    ' Escreve uma linha
                    escreve.WriteLine(htmlagenda)
                Next

                str_fim_agenda = " </div>" _
                            & "</table>" _
                            & "<div class='clearFloat'></div></div>" _
                            & "</body></html>"

                ' Escreve ultima linha.
                escreve.WriteLine(str_fim_agenda)

            Finally
                ' The Finally block closes the writer even when a row fails, so arquivo is not
                ' left open. Errors while opening or writing are ignored, and startup goes on.
                escreve.Close() 'Finaliza o objeto
            End Try

        Catch
        End Try
        Label1.Text = Format(Now, "Long Date")


        Try

            Dim senv As String
            senv = "select * from paramfidelis"
            var = banco.Consulta(senv)
            If var.Rows.Count > 0 Then
                ' hora_envio comes from the ninth column of the first paramfidelis row, or 2 when
                ' the table is empty.
                hora_envio = var.Rows(0).Item(8)
            Else
                hora_envio = 2
            End If

        Catch
        End Try
        Try


            ' The connection labels and the offline picture are hidden at the start. If this block
            ' throws partway, the controls after the failing step keep their designer state.
            lblconexao.Visible = False

            lblconexao2.Visible = False
            picoff.Visible = False


            Dim clsbancoo As New Clsbanco
            var.Clear()
            Dim datasemformatacao As Date
            datasemformatacao = DateTime.Now.Date

            ' The date is sent as yyyyMMdd text. Any bill due today shows Panel5, whose
            ' PictureBox8 then opens Contas after the contas permission check.
            var = clsbancoo.Consulta("select idcontas,nomeconta,pagamento,valor,data from contaspag where data = " & "'" & Format(datasemformatacao, "yyyyMMdd") & "'")
            If var.Rows.Count = 0 Then
            Else
                Panel5.Visible = True

            End If
        Catch
        End Try
        Try

            Dim clsbancoo As New Clsbanco
            var.Clear()
            Dim datasemformatacao As Date
            datasemformatacao = DateTime.Now.Date
            ' Lists stock entries whose purchased quantity is at or below the product's minimum,
            ' excluding code '02'. The group by leaves one row per stock entry.
            var = banco.Consulta("select   entradaprodutosestoque.idproduto,produtos.codigo,entradaprodutosestoque.nomedoproduto,produtos.tipo,entradaprodutosestoque.qtdcomprada,produtos.preco,produtos.descricao,produtos.qtdmin from  entradaprodutosestoque,produtos where entradaprodutosestoque.qtdcomprada <= produtos.qtdmin and entradaprodutosestoque.idproduto = produtos.idproduto and produtos.codigo <> '02' group by entradaprodutosestoque.identradaproduto")
            If var.Rows.Count = 0 Then
            Else

                ' Any low-stock row shows the three alert pictures. PictureBox11 then opens the
                ' product form on its out-of-stock tab, and PictureBox10 hides all three again.
                PictureBox6.Visible = True


                PictureBox10.Visible = True
                PictureBox11.Visible = True
            End If

        Catch
        End Try

        ' Recurring bills are posted before the birthday check. Each of these two methods handles
        ' its own errors, so neither stops the load.
        verificarecorrencia()
        verniver()


        ' Verificação do arquivo


        If File.Exists("C:\OS Admin\config.ini") Then


            ' Both branches run the same download and comparison, so whether config.ini exists
            ' does not change what happens.
            Try


                ' The arguments are an empty user and password, no progress UI, a timeout of 1000
                ' ms and overwrite on. A timeout or a network error is swallowed, and the prompt
                ' is skipped.
                My.Computer.Network.DownloadFile(
 "http://www.atualizacoes.example/programa/assembly.txt",
 "C:/OS Admin/assembly.txt", "", "", False, 1000, True)

                ' When comparador returns True, no prompt appears. On Yes, the updater is started,
                ' the form closes and End stops the process at once.
                If comparaArquivos.comparador("C:\OS Admin\versao.txt", "C:\OS Admin\assembly.txt") = True Then

                Else
                    If MessageBox.Show("Existe uma atualização disponível. Gostaria de atualizar agora o OS Admin? Se sim o programa será fechado para atualizar.", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then


                        Process.Start("C:\OS Admin\atualiza.exe") 'abre um arquivo
                        Me.Close()
                        End
                    End If

                End If
            Catch
            End Try
        Else
            Try


                My.Computer.Network.DownloadFile(
 "http://www.atualizacoes.example/programa/assembly.txt",
 "C:/OS Admin/assembly.txt", "", "", False, 1000, True)
                If comparaArquivos.comparador("C:\OS Admin\versao.txt", "C:\OS Admin\assembly.txt") = True Then

                Else
                    If MessageBox.Show("Existe uma atualização disponível. Gostaria de atualizar agora o OS Admin? Se sim o programa será fechado para atualizar.", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then


                        Process.Start("C:\OS Admin\atualiza.exe") 'abre um arquivo
                        Me.Close()
                        End
                    End If

                End If
            Catch
            End Try
        End If


        Try

            Dim Postado As String

            ' The config text is fetched from the configured server over HTTP and split on "&".
            ' Part 1 holds the license name and part 2 holds the phone. Fewer than three parts
            ' make the index throw, and the Catch skips the rest of this block, including the
            ' window title.
            Postado = "http://" & banco.servidor & "/sistema/config.txt"

            Dim conteudo As New System.Net.WebClient() 'Função que contem todos webclient
            ' This local arquivo holds the downloaded config text. It is not the offline agenda
            ' path written earlier.
            Dim arquivo As String = conteudo.DownloadString(Postado)
            Dim arrStr As Object
            arrStr = Split(arquivo, "&")

            Dim licença
            licença = arrStr(1).ToString
            ' Mid is 1-based. Characters 16 to 65 of the license part become nomecliente, and a
            ' part shorter than 16 characters gives "". nomecliente is later used by finaliza_sms
            ' as the company text.
            nomecliente = Mid(licença, 16, 50)
            ' An empty name shows the unlicensed warning and closes the form.
            If nomecliente = "" Then
                MessageBox.Show("ESTA INSTALAÇÃO NÃO É LICENCIADA. VOCÊ DEVE SOLICITAR UMA LICENÇA PARA SEU SISTEMA", "ATENÇÃO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            Dim telemail
            telemail = arrStr(2).ToString
            ' telcliente is taken from character 21 onward of the third part, and it is used in
            ' the pilates SMS wording.
            telcliente = Mid(telemail, 21, 50)

            ' The local version text becomes the window title suffix. The same versao.txt is what
            ' comparador checks against the downloaded assembly.txt.
            Dim ler As New StreamReader("C:\OS Admin\versao.txt")
            txtCaminho.Text = ler.ReadToEnd
            ler.Close()
            Me.Text = "OS Admin " + txtCaminho.Text
        Catch
        End Try

        ' The timers start only after all tables are loaded, with inicia set to False.
        Timer2.Start()
        Timer1.Start()
        inicia = False

        statusos()

        ' The progress bar is hidden and Panel13 shown only once the steps above have finished.
        pBar1.Visible = False
        Panel13.Visible = True


        Try


            ' Each support file is downloaded only when it is missing both beside the executable
            ' and in C:\OS Admin. These downloads show the progress UI, time out after 500 ms and
            ' overwrite.
            If Not File.Exists(Path.Combine(Application.StartupPath, "Zen.Barcode.Core.dll")) Then

                If Not File.Exists("C:\OS Admin\Zen.Barcode.Core.dll") Then
                    My.Computer.Network.DownloadFile(
 "http://www.atualizacoes.example/programa/dll/Zen.Barcode.Core.dll",
 "C:/OS Admin/Zen.Barcode.Core.dll", "", "", True, 500, True)
                Else

                End If


            End If

            If Not File.Exists(Path.Combine(Application.StartupPath, "AxInterop.AcroPDFLib.dll")) Then

                If Not File.Exists("C:\OS Admin\AxInterop.AcroPDFLib.dll") Then
                    My.Computer.Network.DownloadFile(
 "http://www.atualizacoes.example/programa/dll/AxInterop.AcroPDFLib.dll",
 "C:/OS Admin/AxInterop.AcroPDFLib.dll", "", "", True, 500, True)
                Else

                End If


            End If
            If Not File.Exists(Path.Combine(Application.StartupPath, "Interop.AcroPDFLib.dll")) Then

                If Not File.Exists("C:\OS Admin\Interop.AcroPDFLib.dll") Then
                    My.Computer.Network.DownloadFile(
 "http://www.atualizacoes.example/programa/dll/Interop.AcroPDFLib.dll",
 "C:/OS Admin/Interop.AcroPDFLib.dll", "", "", True, 500, True)
                Else

                End If


            End If

            If Not File.Exists(Path.Combine(Application.StartupPath, "Montserrat-VariableFont_wght.ttf")) Then
                If Not File.Exists("C:\OS Admin\Montserrat-VariableFont_wght.ttf") Then
                    My.Computer.Network.DownloadFile(
"http://www.atualizacoes.example/programa/fonts/Montserrat/Montserrat-VariableFont_wght.ttf",
"C:/OS Admin/Montserrat-VariableFont_wght.ttf", "", "", True, 500, True)
                    ' After its download, the font file is opened with its associated program,
                    ' which lets the user install it.
                    Process.Start("C:\OS Admin\Montserrat-VariableFont_wght.ttf") 'abre um arquivo
                Else
                End If
            Else
            End If

        Catch ex As Exception
            ' Any failed check or download jumps here, shows this one warning, and skips the
            ' remaining files.
            MessageBox.Show("A PARTIR DA VERSÃO 2.4.7 O SISTEMA OS ADMIN GERA QRCOD PARA AS OS GERADAS. É NECESSÁRIO BAIXAR ESTA DLL PARA O PROGRAMA FUNCIONAR. DESLIGUE OU HABILITE SEU ANTI VÍRUS PARA ATUALIZAÇÕES DO OS ADMIN. FECHE O PROGRAMA E TENTE NOVAMENTE. SE NÃO FIZER O DOWNLOAD O SISTEMA NÃO CONSEGUIRÁ GERAR OS.", "ATENÇÃO", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        chavegooglemaps = chavemaps


    End Sub


    Function boasvindas()


        Try
            Dim strfala As String = "Olá'" + nomemanipulador + "'. Seja bem vindo!'"
            ' Speaks the greeting with nomemanipulador wrapped in quote marks. A failure of the
            ' voice object is ignored.
            voice.speak(strfala)
        Catch ex As Exception

        End Try

    End Function


    ''' <summary>
    ''' Posts this month's recurring bills into contaspag. For each active recurring row dated in
    ''' the current month, the next due date is its stored date plus its interval in days, and that
    ''' date is inserted only once per recurring id. A failure on one row is reported, and the loop
    ''' moves on to the next row.
    ''' </summary>
    Private Function verificarecorrencia()
        Try
            Try


                ' A failure while clearing var is ignored, so the query below still runs.
                var.Clear()
            Catch
            End Try

            Dim hoje As Date
            hoje = DateTime.Now.Date
            ' This gives the last day of the month. For example, on 14 March, AddDays(-13) gives 1
            ' March, AddMonths(1) gives 1 April, and AddDays(-1) gives 31 March.
            Dim ultimodia As Object = hoje.AddDays(-(hoje.Day - 1)).AddMonths(1).AddDays(-1)
            Dim ano As Object
            Dim mes1 As Object
            ano = Format(hoje, "yyyy")
            mes1 = Format(hoje, "MM")


            Dim inicio As Object
            Dim fim As Object
            ' The "01/MM/yyyy" text is parsed with the current culture's date order, so it gives
            ' the first of the month only where day comes first.
            inicio = CDate("01/" & mes1 & "/" & ano)

            fim = ultimodia
            ' Bounds are sent as yyyyMMdd text and the rows are ordered by date.
            var = banco.Consulta("select *from recorrente where ativo=true and data between " & "'" & Format(inicio, "yyyyMMdd") & "'" & " and " & "'" & Format(fim, "yyyyMMdd") & "'" & "order by data")
            ' The loop reads a copy because var is cleared and reassigned inside it, which would
            ' otherwise change the rows being walked.
            Dim recorrentes As DataTable = var.Copy()
            If var.Rows.Count <> 0 Then
                ' abre pela data do primeiro dia e do último dia.

                For i = 0 To recorrentes.Rows.Count - 1
                    ' This Try is per row, so a bad date or a failing insert stops only that bill.
                    Try

                    ' Pega a data de vencimento original

                    Dim datatexto As String
                    Dim datadevencimento As Date
                    Dim dataoriginal As Object
                    Dim idrecorrente As Integer
                    Dim datadaultimapagcao As String
                    Dim valor As Double
                    Dim pago As Boolean
                    Dim datarecorrenteteste As String
                    Dim tipo As Integer
                    Dim intervalo As Integer
                    Dim nomeconta As String
                    Dim op As String
                    Dim obs As String
                    ' Columns are read by position: 0 id, 1 last date, 2 value, 3 paid, 4 type, 5
                    ' interval, 6 account name, 7 payment method, 8 notes. Changing the column
                    ' order of recorrente shifts these values.
                    idrecorrente = recorrentes.Rows(i).Item(0)
                    datadaultimapagcao = recorrentes.Rows(i).Item(1).ToString
                    valor = recorrentes.Rows(i).Item(2).ToString
                    pago = recorrentes.Rows(i).Item(3)

                    tipo = recorrentes.Rows(i).Item(4).ToString
                    intervalo = recorrentes.Rows(i).Item(5).ToString

                    nomeconta = recorrentes.Rows(i).Item(6).ToString
                    op = recorrentes.Rows(i).Item(7).ToString
                    obs = recorrentes.Rows(i).Item(8).ToString
                    datadevencimento = CDate(datadaultimapagcao)
                    datarecorrenteteste = Mid(datadaultimapagcao, 1, 2)
                    datatexto = Mid(datadaultimapagcao, 4, 2)
                    ' The due date is the stored date plus intervalo days. For example, 5 March
                    ' with an interval of 30 gives 4 April, which is checked against contaspag
                    ' with chave equal to the recurring id.
                    dataoriginal = datadevencimento.AddDays(intervalo)
                    var.Clear()
                    ' faz a verificação para ver se já requer existe a data lançada.
                    var = banco.Consulta("select * from contaspag where data = " & "'" & Format(dataoriginal, "yyyyMMdd") & "'" & " and " & "  chave= " & "'" & idrecorrente & "'")
                    ' A bill with the same date and chave is not inserted again, so running the
                    ' load twice in a month posts each due date only once.
                    If var.Rows.Count = 0 Then ' data não existente, insere.
                        clscaixa.M_nomeconta = nomeconta
                        clscaixa.M_chaveprimaria = idrecorrente
                        clscaixa.M_pagamento = op
                        clscaixa.M_valor = valor
                        clscaixa.M_data = dataoriginal
                        clscaixa.M_observacao = obs
                        clscaixa.M_chaveprimaria = idrecorrente
                        ' The insert runs first, and then atualizadatarecorrente is called for the
                        ' same clscaixa values.
                        clscaixa.Incluir()
                        clscaixa.atualizadatarecorrente()

                    Else


                    End If

                    ' Cada pagamento atualiza o ultimo pagamento.

                    Catch ex As Exception
                        ' The message names the error, and the loop continues with the next
                        ' recurring row.
                        MessageBox.Show("Não foi possível lançar uma conta recorrente: " & ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                Next

            End If


        Catch
        End Try


    End Function

    ''' <summary>
    ''' Opens the agenda only when the agendamento column for idlog is 1. agenda.Show runs before
    ''' agenda.Abrir.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim permissao As Integer
        Try
            Try


                var.Clear()

            Catch
            End Try
            var = banco.Consulta("Select agendamento from usuario where id = " & "'" & idlog & "'")
            ' With no usuario row for idlog, Rows(0) throws, and the Catch shows the same
            ' no-permission message.
            permissao = var.Rows(0).Item(0)
            If permissao = 1 Then

                agenda.Show()
                agenda.Abrir()

            Else
                MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Catch
            MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
End Class
