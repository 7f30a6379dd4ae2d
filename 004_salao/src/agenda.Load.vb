' Loads and refreshes the day's appointment screen. On load it hides most controls, reads the
' voice-alert flag and the proximity setting, queries the open appointments for the date in
' verificadata, binds them to gradealemao, adds three icon columns and writes the same rows to an
' HTML file at arquivo. The private Consulta runs SQL through the shared DataSet objds and hands
' back its first table. Timer1 counts timeLabel down and, at zero, triggers a refresh and restarts
' the count from valrecebido minutes. Many grid steps address columns by position, so they depend
' on the exact column order of the SELECT.
Imports System.IO
Imports System.Data.SqlClient

Imports MySql.Data.MySqlClient

Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    Private WithEvents staLblStatus As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Brings the form forward and activates it. A maximized or normal window keeps its state, and
    ''' a minimized one becomes maximized. The checks run in order, and no branch sets a state that
    ''' a later check would match again.
    ''' </summary>
    Public Sub Abrir()
        If Me.WindowState = FormWindowState.Maximized Then
            With Me
                .WindowState = FormWindowState.Maximized
                .BringToFront()
                .Activate()
            End With
        End If
        If Me.WindowState = FormWindowState.Normal Then
            With Me
                .WindowState = FormWindowState.Normal
                .BringToFront()
                .Activate()
            End With
        End If
        If Me.WindowState = FormWindowState.Minimized Then
            With Me
                .WindowState = FormWindowState.Maximized
                .BringToFront()
                .Activate()
            End With
        End If

    End Sub
    '=====================================================================================================================================

    Private Function Consulta(ByVal sqlX As String) As DataTable

        ' A new connection is built from conexao on each call. Fill opens and closes it itself
        ' when it is closed, so no explicit Open is needed.
        Dim objcon As New MySql.Data.MySqlClient.MySqlConnection(conexao)
        Dim Da As MySqlDataAdapter = New MySqlDataAdapter(sqlX, objcon)

        Try
            ' Clearing the shared DataSet first makes the fresh result land alone at Tables(0).
            ' Without it, Fill would load rows into the table left by the previous call.
            objds.Tables.Clear()
            Da.Fill(objds)
            objdt = objds.Tables(0)
            ' The returned table is the shared objdt field. On any exception the empty Catch lets
            ' the function end, and it returns Nothing.
            Return objdt
        Catch ex As Exception
        End Try

    End Function
    '================================================================================================================================================================

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        marcacao.Show()
        marcacao.Abrir()
    End Sub

    ''' <summary>
    ''' Runs when the form loads. It resets the screen to its starting layout, loads the settings it
    ''' displays, fills the grid for the date in verificadata and exports the rows to HTML.
    ''' </summary>
    Public Sub agenda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Activate()
        Panel7.Visible = False
        Panel5.Visible = False
        Panel4.Visible = False
        panelpersonalizado.Visible = False
        '---------------------minuto para atualização da agenda-------------------------------------------------------- 
        v = Form1.minutoconfig.ToString
        '-------------------------------------------------------------------------------------------------


        gradealemao.AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
        gradeorcamento.AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
        lbstatus.Visible = False
        combostatus.Visible = False
        btstatus.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        gradeorcamento.Visible = False
        rb1.Visible = False
        rb2.Visible = False
        rb3.Visible = False
        rb4.Visible = False
        btgravar.Visible = False
        campobusca.Visible = False
        labelbusca.Visible = False
        botaobuscaw.Visible = False
        chequedata.Visible = False
        datainicial.Visible = False
        datafinal.Visible = False

        labelbuscanome.Visible = True
        botaobuscanome.Visible = True
        campobuscanome.Visible = True
        btbuscadata.Visible = False

        ' Shows the countdown start as hours:minutes:seconds with valrecebido as the minutes, the
        ' format Timer1_Tick parses.
        timeLabel.Text = "00:" & valrecebido & ":00"

        Dim sqlTest As String
        sqlTest = "Select fala from atualiza"
        Dim dTest As DataTable
        ' The first column of the first row of atualiza decides voice alerts. "N" or an empty
        ' string turns them off, and any other value turns them on, with one of the two icons
        ' showing the state.
        dTest = banco.Consulta(sqlTest)
        retvoz = dTest.Rows(0)(0)
        If retvoz = "N" Then
            avisovoz = False
            picvozsim.Visible = False
            picvoznot.Visible = True

        ElseIf retvoz = "" Then
            avisovoz = False
            picvozsim.Visible = False
            picvoznot.Visible = True
        Else
            avisovoz = True
            picvozsim.Visible = True
            picvoznot.Visible = False

        End If


        ' The proximity icons mirror Form1.alertaproximidade, with exactly one of the pair
        ' visible.
        If Form1.alertaproximidade = True Then
            proximidadesim.Visible = True
            proximidadenao.Visible = False

        Else
            proximidadesim.Visible = False
            proximidadenao.Visible = True


        End If


        labelok.Visible = False
        picok.Visible = False
        gradelivre.Visible = False
        btdetalhes.Visible = False
        btfecha.Visible = False

        carrega_combo()
        carrega_operadora()

        nomes.Visible = False
        picoff.Visible = False

        desligado.Visible = False

        Label3.Visible = False
        Dim objmeucrm As ArrayList
        objmeucrm = New ArrayList()

        ' Starts the ticks handled by Timer1_Tick.
        Timer1.Start()

        ' Removing old columns, including image columns added on an earlier run, keeps the added
        ' icon columns at positions 43 to 45. A failure here is ignored.
        Try
            gradealemao.Columns.Clear()
        Catch

        End Try

        ' termo picks the GROUP BY column: one row per service order when ckagrupar is checked,
        ' otherwise one row per appointment.
        If ckagrupar.Checked = True Then
            termo = "os"
        Else
            termo = "idagenda"
        End If
        ' The date is inserted as an unquoted eight-digit yyyyMMdd number, and ordenacao names the
        ' sort column. Because AND binds tighter than OR, the WHERE has two alternatives. The
        ' first is service code 02 on that date with finalizado 'N' and orcamento 'N'. The second
        ' is that date with no finalizado value in both the derived and the joined item rows. The
        ' SELECT yields 43 columns, indexes 0 to 42, which every numeric index below relies on.
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar  from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where  produtos.codigo = 02 and xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." + termo + " order by agenda." + ordenacao + " asc"
        Dim DT As DataTable = Consulta(sqlstring)

        gradealemao.DataSource = DT



        ' The three image columns are appended after the 43 query columns, so they take indexes
        ' 43, 44 and 45. The name assignments rely on that.
        Dim dataGridViewImageColumn1 = New DataGridViewImageColumn()

        Me.gradealemao.Columns.Add(dataGridViewImageColumn1)
        gradealemao.Columns(43).Name = "B/A" ''checklist

        Dim dataGridViewImageColumn2 = New DataGridViewImageColumn()

        Me.gradealemao.Columns.Add(dataGridViewImageColumn2)
        gradealemao.Columns(44).Name = "APP"


        Dim dataGridViewImageColumn3 = New DataGridViewImageColumn()

        Me.gradealemao.Columns.Add(dataGridViewImageColumn3)
        gradealemao.Columns(45).Name = "CHAT"


        ' Each row gets new image cells because a DataGridView cell object can occupy only one
        ' position. The icons are chosen from the row's hidden data.
        For i = 0 To gradealemao.Rows.Count - 1

            Dim a1 As New DataGridViewImageCell
            Dim a2 As New DataGridViewImageCell
            Dim a3 As New DataGridViewImageCell
            Dim a4 As New DataGridViewImageCell

            Dim a5 As New DataGridViewImageCell
            Dim a6 As New DataGridViewImageCell
            Dim a7 As New DataGridViewImageCell

            a1.Value = Image.FromFile("c:\OS Admin\imagens\check.png")
            a2.Value = Image.FromFile("c:\OS Admin\imagens\delete.png")
            a4.Value = Image.FromFile("c:\OS Admin\imagens\ok.png")

            ' Column 40 is profissional.ativo (status). It picks which image a3 holds, and a3 is
            ' shown only when column 37 is not True.
            If gradealemao.Item(40, i).Value = "True" Then

                a3.Value = My.Resources.notalk3jpg
            Else
                a3.Value = My.Resources.notalk3_fw
            End If
            a5.Value = My.Resources.yesfcm

            a6.Value = My.Resources.chatappoff_fw
            a7.Value = My.Resources.chatapponn_fw

            ' Column 29 is agenda.latitude and column 37 is agenda.status_sms. A null latitude is
            ' turned into "" so the comparison below never meets DBNull. An empty latitude gives
            ' the delete icon in B/A, and any other value gives the check icon.
            Dim lixo, lixo2 As Object
            lixo = gradealemao.Item(29, i).Value
            lixo2 = gradealemao.Item(37, i).Value
            If IsDBNull(lixo) Then
                lixo = ""
            End If
            If lixo = "" Then
                a2.ImageLayout = DataGridViewImageCellLayout.NotSet
                gradealemao.Rows(i).Cells(43) = a2
            Else

                a1.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(i).Cells(43) = a1
            End If

            ' A True status_sms shows yesfcm in APP; otherwise APP shows the a3 image chosen
            ' above.
            If lixo2 = True Then
                a5.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(i).Cells(44) = a5
            Else

                a3.ImageLayout = DataGridViewImageCellLayout.Normal
                gradealemao.Rows(i).Cells(44) = a3
            End If


            ' The CHAT column gets the same image on every row here.
            a6.ImageLayout = DataGridViewImageCellLayout.Zoom

            gradealemao.Rows(i).Cells(45) = a6
        Next

        ' Hides every query column except Hora, Profissional, Cliente, Servico, OS, TD, Bairro,
        ' Cidade, Operadora and Senha (indexes 5 to 8, 14, 15, 18, 20, 24 and 28).
        gradealemao.Columns(0).Visible = False
        gradealemao.Columns(1).Visible = False
        gradealemao.Columns(2).Visible = False
        gradealemao.Columns(3).Visible = False
        gradealemao.Columns(4).Visible = False
        gradealemao.Columns(9).Visible = False
        gradealemao.Columns(10).Visible = False
        gradealemao.Columns(11).Visible = False
        gradealemao.Columns(12).Visible = False
        gradealemao.Columns(13).Visible = False
        gradealemao.Columns(16).Visible = False

        gradealemao.Columns(17).Visible = False
        gradealemao.Columns(19).Visible = False
        gradealemao.Columns(21).Visible = False
        gradealemao.Columns(22).Visible = False
        gradealemao.Columns(23).Visible = False
        gradealemao.Columns(25).Visible = False
        gradealemao.Columns(26).Visible = False
        gradealemao.Columns(27).Visible = False
        gradealemao.Columns(29).Visible = False
        gradealemao.Columns(30).Visible = False
        gradealemao.Columns(31).Visible = False
        gradealemao.Columns(32).Visible = False
        gradealemao.Columns(33).Visible = False
        gradealemao.Columns(34).Visible = False
        gradealemao.Columns(35).Visible = False
        gradealemao.Columns(36).Visible = False
        gradealemao.Columns(37).Visible = False
        gradealemao.Columns(38).Visible = False
        gradealemao.Columns(39).Visible = False
        gradealemao.Columns(40).Visible = False
        gradealemao.Columns(41).Visible = False
        gradealemao.Columns(42).Visible = False

        ' Widths are set only for visible columns, and Servico (index 8) keeps the default width.
        gradealemao.Columns(5).Width = 100
        gradealemao.Columns(6).Width = 100
        gradealemao.Columns(7).Width = 100
        gradealemao.Columns(14).Width = 110
        gradealemao.Columns(15).Width = 80
        gradealemao.Columns(18).Width = 80
        gradealemao.Columns(20).Width = 80
        gradealemao.Columns(24).Width = 80
        gradealemao.Columns(28).Width = 80
        gradealemao.Columns(43).Width = 40
        gradealemao.Columns(44).Width = 40
        gradealemao.Columns(45).Width = 40


        '--------------------------------------------------------------------------------------------------------------
        Try
            ' The outer Try swallows any error opening or writing arquivo, so a failed export
            ' never stops the load. The inner Finally closes the writer even when a write fails.
            Dim sw As New StreamWriter(arquivo)

            Try


                ' The box height grows with the row count: 135 + ((n - 1) * 20 + 20) equals 135 +
                ' 20n. For example, 5 rows give 235 px, and an empty table gives 135 px.
                cabecalho = "<html><head><meta http-equiv='Content-Type' content='text/html'; charset=utf-8><title>Agenda OFF LINE</b><br></title> <style type='text/css'><!-- #main {" & vbTab & "margin: 0 auto;" & vbTab & "width: 1100px;} #Div {background-color:rgb(255,221,238);width:954px;height:" & 135 + ((DT.Rows.Count - 1) * 20 + 20) & "px;border-color:rgb(133,59,120);border-width:1px;-moz-border-radius:30px ;-webkit-border-radius:30px ;border-radius:30px ;border-style:solid;}" _
& "CENTRALIZA {text-align: center;} #main #Div table tr td {text-align: center;} body {margin-left: 10px;" & vbTab & "margin-top: 10px;" & vbTab & "margin-right: 10px;" & vbTab & "margin-bottom: 10px;} .medium {font-family: Verdana, Arial, Helvetica, sans-serif;font-size: 17px;font-weight: bold;color: #FFDDEE;text-decoration: none}  .normal {font-family: Verdana, Arial, Helvetica, sans-serif; font-size: 17px; font-weight: normal; color: #853B78}-->" _
 & "</style><head><meta http-equiv='Content-Type' content='text/html; charset=utf-8' /><title>Agenda Off line</title></head><body><div id='main'><div id='Div'><table width='605' border='0' align='center'><tr><td width='595'><span class='normal'><b> AGENDA OFF LINE </b></span></td></tr></table><table border='0' align='center'>" _
& "<tr><td width='86' bgcolor='#FF4FA7' class='medium'>Hora</td><td width='220' bgcolor='#FF4FA7' class='medium'>Profissional</td><td width='220' bgcolor='#FF4FA7' class='medium'>Cliente</td><td width='175' bgcolor='#FF4FA7' class='medium'>Serviço</td><td width='168' bgcolor=#FF4FA7 class='medium'>Duração</td></tr>"
                sw.WriteLine(cabecalho)

                ' Writes one HTML row per DataTable row from columns 5 to 9 (hour range,
                ' professional, client, service, duration). The values are read from DT, not the
                ' grid, so hiding grid columns does not affect the file.
                For i = 0 To DT.Rows.Count - 1
                    horaz = DT.Rows(i)(5).ToString
                    profissionalz = DT.Rows(i)(6).ToString
                    clientez = DT.Rows(i)(7).ToString
                    servicoz = DT.Rows(i)(8).ToString
                    duracaoz = DT.Rows(i)(9).ToString

                    meio = "<tr><td valign='top' bgcolor='#FFFFFF' class='normal'><b>" & horaz & "</b></td>" _
                           & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & profissionalz & "</td>" _
                           & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & clientez & "</td>" _
                           & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & servicoz & "</td>" _
                      & "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & duracaoz & "</td>" _
                    & "</tr>"
                    sw.WriteLine(meio)
                Next
                final = " </div></table><div class='clearFloat'></div></div></body></html>"

                sw.WriteLine(final)
            Finally
                sw.Close()
            End Try

        Catch
        End Try
        ' colorir runs after the icon cells are in place, and ClearSelection then leaves no row
        ' selected.
        colorir()
        gradealemao.ClearSelection()

        If cancela = 1 Then
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Counts timeLabel down by one second per tick, whatever the timer interval is.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            ' An empty label restarts the count from Form1.atualizaagenda minutes.
            If timeLabel.Text = "" Then
                timeLabel.Text = "00:" + CStr(Form1.atualizaagenda) + ":00"
            End If
            ' At "00:00:00" the label shows ATUALIZANDO while Consulta() refreshes, and the
            ' countdown then restarts from valrecebido minutes.
            If timeLabel.Text = "00:00:00" Then

                timeLabel.Text = "ATUALIZANDO"

                Consulta()

                timeLabel.Text = "00:" & valrecebido & ":00"
            Else
                ' TimeValue returns DateTime values, and their difference is a TimeSpan whose
                ' ToString gives hh:mm:ss. For example, "00:05:00" becomes "00:04:59", and the
                ' next tick parses that text again.
                Dim currentTime As TimeSpan
                currentTime = TimeValue(timeLabel.Text) - TimeValue("00:00:01")

                timeLabel.Text = currentTime.ToString()
            End If
        Catch
            ' Any failure, such as label text TimeValue cannot parse or an error during the
            ' refresh, resets the countdown to two and a half hours.
            timeLabel.Text = "02:30:00"

        End Try
    End Sub

End Class
