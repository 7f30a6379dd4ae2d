' Sets up and checks the booking form. On load it hides most booking controls, fills the order
' number, calls carrega_empresa and carrega_operadora, and proposes a start time. The LostFocus
' handlers look up the client in the database and the professional and service in tables held by
' Form1. The expected entry order is client, then professional, then service: the professional
' handler will not keep a value without a client, and the service handler rejects a service
' entered with no client or no professional. Whenever client, professional, hour or minute changes
' while a service code is present, txtdesc_LostFocus runs again so its checks see the new values.
' Matches pass between handlers through the shared fields result2, drc, drc2 and drc3.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Zen.Barcode
Imports System.Drawing.Text
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class marcacao
    Inherits System.Windows.Forms.Form


    Sub agenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblclienteike.Visible = False
        cbnumos.Visible = False
        aviso.Visible = False
        picaviso.Visible = False
        picbarra.Visible = False
        rb3.Visible = False
        rb4.Visible = False
        ' The number from verifica_num_os goes through CInt and is padded with leading zeros to
        ' ten characters, so 42 shows as "0000000042"; a value outside the Integer range makes
        ' CInt throw.
        txtnumos.Text = CInt(verifica_num_os()).ToString.PadLeft(10, "0")
        Panel1.Visible = False
        carrega_empresa()
        carrega_operadora()
        Dim t As Date
        t = Date.Now()
        lbdata.Text = Format(t, "dd")
        pic2.Visible = False
        Button6.Visible = False
        ' SMS sending follows Form1.sms_liberacao: when it is off, the box is unchecked and also
        ' disabled, so the user cannot switch sending back on for this booking.
        If Form1.sms_liberacao Then
            cksms.Checked = True
            smsenviar = True
        Else
            cksms.Checked = False
            smsenviar = False
            cksms.Enabled = False
        End If

        cbduracao.Visible = False
        fundoplus.Visible = False
        fundonew.Visible = False
        txtnome.Visible = False
        txtfone.Visible = False
        btngrava.Visible = False
        btncancela.Visible = False
        btngravares.Visible = False
        btnreservacancela.Visible = False
        labelcelular.Visible = False
        labelresidencia.Visible = False
        RadioButton1.Visible = False
        RadioButton2.Visible = False
        ' marcacaoaberta is a shared flag set once the form has loaded.
        marcacaoaberta = True
        ' A default time is proposed only when origem is "aqui"; otherwise hora and minuto keep
        ' whatever text they already hold.
        If origem = "aqui" Then
            ' horateste is a two-digit string, but the comparisons with 8 and 21 convert it to a
            ' number, so the proposed hour is clamped to 08 through 21: at 05:xx it becomes "08"
            ' and at 22:xx it becomes "21".
            horateste = Format(Date.Now.Hour, "00")
            If horateste < 8 Then
                horateste = "08"
            Else
                If horateste > 21 Then
                    horateste = "21"
                End If
            End If
            ' datainvertida keeps the chosen date in year-month-day order, the form the SQL
            ' elsewhere compares as text.
            datainvertida = Format(dataescolha.Value, "yyyy-MM-dd")
            hora.Text = horateste

            mini = Date.Now.Minute

            ' At the clamped edges, 08 or 21, the minute is always "00". Between them the current
            ' minute rounds up to the next ten-minute slot: 14:03 gives 14:00, 14:07 gives 14:10
            ' and 14:37 gives 14:40. There is no "50" slot, so 14:45 moves to 15:00.
            If horateste >= 21 Or horateste <= 8 Then
                minuto.Text = "00"
            Else
                If mini >= 0 And mini < 5 Then
                    minuto.Text = "00"
                Else
                    If mini > 4 And mini < 11 Then
                        minuto.Text = "10"
                    Else
                        If mini > 10 And mini < 21 Then
                            minuto.Text = "20"
                        Else
                            If mini > 20 And mini < 31 Then
                                minuto.Text = "30"
                            Else
                                If mini > 30 And mini < 41 Then
                                    minuto.Text = "40"
                                Else
                                    ' hora.Text + 1 adds numerically under late binding, so "14"
                                    ' becomes 15. Because the hour here is at most 20, the result
                                    ' never passes 21.
                                    hora.Text = hora.Text + 1
                                    minuto.Text = "00"
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        End If

        lblgeral.Text = Format(lblgeral.Text, "0.00")


    End Sub


    ''' <summary>
    ''' Each KeyPress handler here passes the key to sonumeros and stores its result in e.Handled. A
    ''' True result discards the keystroke, which keeps these boxes limited to what sonumeros
    ''' allows.
    ''' </summary>
    Private Sub idprofioutros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles idprofioutros.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub barraoutros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles barraoutros.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub barra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles barra.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtfuncionario_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtfuncionario.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtdesc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdesc.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtcliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcliente.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The hour and minute boxes are also range-checked on LostFocus, because typing alone does not
    ''' stop values such as 99.
    ''' </summary>
    Private Sub hora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles hora.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub minuto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles minuto.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtqtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtqtd.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub


    Private Sub idservoutros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles idservoutros.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub hora_LostFocus(sender As Object, e As EventArgs) Handles hora.LostFocus
        ' Val reads leading digits and gives 0 for text it cannot read, so the upper clamp works
        ' even on odd text. For example, 27 becomes 23.
        If Val(hora.Text) > 23 Then
            hora.Text = 23
        End If

        ' OrElse keeps blank text from reaching the numeric comparison with 0, so a blank or
        ' negative hour becomes 0.
        If hora.Text.Trim = "" OrElse hora.Text < 0 Then
            hora.Text = 0
        End If
        ' A changed hour can move the booking past the 23:50 limit tested in txtdesc_LostFocus, so
        ' the service is checked again when both a service and a professional are filled.
        If txtdesc.Text <> "" And txtfuncionario.Text <> "" Then
            txtdesc_LostFocus(sender, e)
        End If
    End Sub

    Private Sub minuto_LostFocus(sender As Object, e As EventArgs) Handles minuto.LostFocus
        ' Same clamping as the hour: above 59 becomes 59, and blank or negative becomes 0. The
        ' service check then runs again with the new time.
        If Val(minuto.Text) > 59 Then
            minuto.Text = 59
        End If

        If minuto.Text.Trim = "" OrElse minuto.Text < 0 Then
            minuto.Text = 0
        End If
        If txtdesc.Text <> "" And txtfuncionario.Text <> "" Then
            txtdesc_LostFocus(sender, e)
        End If
    End Sub


    Sub txtcliente_LostFocus1(sender As Object, e As EventArgs) Handles txtcliente.LostFocus
        Dim a, b As Object

        If txtcliente.Text.Trim <> "" Then

            ' Only all-digit text is used in the query; anything else is treated as "not found"
            ' without touching the database.
            If txtcliente.Text.Trim.All(Function(c) c >= "0"c AndAlso c <= "9"c) Then
                a = " select * from clientes where id= '" & txtcliente.Text & "' order by nome"
                b = banco.Consulta(a)
                ' The id <> '0' filter drops a row with id 0, so that row counts as no client.
                result2 = b.Select(" id <> '0' ")
            Else
                result2 = New DataRow() {}
            End If
            ' An unknown client clears the code and the name and puts focus back, so the user
            ' cannot move on with an invalid client.
            If result2.Length = 0 Then
                txtcliente.Text = ""
                lblcliente.Text = ""
                txtcliente.Focus()
            Else
                mostrar_dados()
                If txtcliente.Text = "" Then
                    Exit Sub
                End If

                ' Lists the client's booked items still marked finalizado = 'N' on dates before
                ' today. The date is written as yyyy/MM/dd so the text comparison with data1
                ' follows calendar order. The newest dates come first.
                var2 = banco.Consulta("select agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario  and itens_pedidos.finalizado = 'N'  and agenda.idcliente='" & txtcliente.Text & "' and agenda.data1 < '" & Format(Date.Today, "yyyy/MM/dd") & "' order by agenda.data1 desc")

                ' Button6 appears only when such pending past items exist.
                If var2.Rows.Count <> 0 Then
                    Button6.Visible = True
                Else
                    Button6.Visible = False
                End If
                If txtcliente.Text <> "" And txtdesc.Text <> "" Then
                    txtdesc_LostFocus(sender, e)
                End If
            End If
        End If

    End Sub

    Private Sub mostrar_dados()

        ' Columns are read by position from a select *, so these indexes depend on the column
        ' order of the clientes table: 1 name, 6 address, 8 city, 23 district, 15 state.
        lblcliente.Text = result2(0)(1).ToString
        lbendereco.Text = result2(0)(6).ToString
        lbcidade.Text = result2(0)(8).ToString
        lbbairro.Text = result2(0)(23).ToString
        lbuf.Text = result2(0)(15).ToString
        ' The address shows, and opens on the map when clicked (lbendereco_Click), while no item is
        ' booked: it stands over the top of dgdgrade.
        lbendereco.Visible = lbendereco.Text <> "" And dgdgrade.Rows.Count = 0

    End Sub

    Sub txtfuncionario_LostFocus(sender As Object, e As EventArgs) Handles txtfuncionario.LostFocus
        Dim data1 As Object, dataescolheu As String

        ' A professional cannot be kept before a client is chosen; the box is cleared and focus
        ' goes to the client.
        If txtcliente.Text = "" Then
            txtfuncionario.Text = ""
            txtcliente.Focus()
        Else
            If txtfuncionario.Text = "" Then
                drc = New DataRow() {}
            Else
                ' The code is placed in the filter without quotes, so the filter compares
                ' idfuncionario as a number; the KeyPress handler limits what can be typed.
                drc = Form1.profissionalgeral.Select("idfuncionario=" & txtfuncionario.Text & "")
            End If


            ' An unknown professional clears both the code and the name.
            If drc.Length = 0 Then
                txtfuncionario.Text = ""
                lblfuncionario.Text = ""
            Else
                ' When the professional box is blank, this returns before the weekday check and
                ' before lblfuncionario is set.
                If txtfuncionario.Text.Trim = "" Then
                    Exit Sub
                Else
                    data1 = CDate(dataescolha.Text)
                    Dim dsun, dseg, dte, dqua, dqui, dsex, dsab As Object
                    ' Columns 18 to 24 of the professional row hold one flag per day, Monday
                    ' through Sunday. An "S" in a column blocks bookings on that weekday.
                    dseg = drc(0)(18)
                    dte = drc(0)(19)
                    dqua = drc(0)(20)
                    dqui = drc(0)(21)
                    dsex = drc(0)(22)
                    dsab = drc(0)(23)
                    dsun = drc(0)(24)
                    ' With Sunday as the first day, Weekday returns 1 for Sunday through 7 for
                    ' Saturday. For example, a date falling on a Wednesday gives 4, which is
                    ' tested against column 20.
                    dataescolheu = Weekday(CDate(data1), FirstDayOfWeek.Sunday)
                    ' Each blocked day shows a message and clears the professional and every
                    ' service field, with quantity 0. A form opened from a package (vemdopacote)
                    ' instead sets pacoteservico.andamento and closes. The same pattern repeats
                    ' for each day below.
                    If dseg = "S" And dataescolheu = 2 Then
                        MessageBox.Show("Esse profissional não aceita agendamentos na Segunda-Feira")
                        lblfuncionario.Text = ""
                        txtfuncionario.Text = ""
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        lblsub.Text = ""
                        lblpreco.Text = ""
                        lblest.Text = ""
                        codprod.Text = ""
                        durapro.Text = ""
                        identradaproduto.Text = ""
                        txtqtd.Text = 0
                        If vemdopacote = True Then
                            pacoteservico.andamento = True
                            Me.Close()
                        End If
                        Exit Sub

                    End If

                    If dte = "S" And dataescolheu = 3 Then
                        MessageBox.Show("Esse profissional não aceita agendamentos na Terça-Feira")
                        lblfuncionario.Text = ""
                        txtfuncionario.Text = ""
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        lblsub.Text = ""
                        lblpreco.Text = ""
                        lblest.Text = ""
                        codprod.Text = ""
                        durapro.Text = ""
                        identradaproduto.Text = ""
                        txtqtd.Text = 0
                        If vemdopacote = True Then
                            pacoteservico.andamento = True
                            Me.Close()
                        End If
                        Exit Sub

                    End If

                    If dqua = "S" And dataescolheu = 4 Then
                        MessageBox.Show("Esse profissional não aceita agendamentos na Quarta-Feira")
                        lblfuncionario.Text = ""
                        txtfuncionario.Text = ""
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        lblsub.Text = ""
                        durapro.Text = ""
                        identradaproduto.Text = ""
                        lblpreco.Text = ""
                        lblest.Text = ""
                        codprod.Text = ""
                        txtqtd.Text = 0
                        If vemdopacote = True Then
                            pacoteservico.andamento = True
                            Me.Close()
                        End If
                        Exit Sub

                    End If

                    If dqui = "S" And dataescolheu = 5 Then
                        MessageBox.Show("Esse profissional não aceita agendamentos na Quinta-Feira")
                        lblfuncionario.Text = ""
                        txtfuncionario.Text = ""
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        lblsub.Text = ""
                        lblpreco.Text = ""
                        lblest.Text = ""
                        codprod.Text = ""
                        durapro.Text = ""
                        identradaproduto.Text = ""
                        txtqtd.Text = 0
                        If vemdopacote = True Then
                            pacoteservico.andamento = True
                            Me.Close()
                        End If
                        Exit Sub

                    End If

                    If dsex = "S" And dataescolheu = 6 Then
                        MessageBox.Show("Esse profissional não aceita agendamentos nas Sexta-Feira")
                        lblfuncionario.Text = ""
                        txtfuncionario.Text = ""
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        lblsub.Text = ""
                        lblpreco.Text = ""
                        lblest.Text = ""
                        codprod.Text = ""
                        durapro.Text = ""
                        identradaproduto.Text = ""
                        txtqtd.Text = 0
                        If vemdopacote = True Then
                            pacoteservico.andamento = True
                            Me.Close()
                        End If
                        Exit Sub

                    End If

                    If dsab = "S" And dataescolheu = 7 Then
                        MessageBox.Show("Esse profissional não aceita agendamentos no Sábado")
                        lblfuncionario.Text = ""
                        txtfuncionario.Text = ""
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        lblsub.Text = ""
                        lblpreco.Text = ""
                        lblest.Text = ""
                        codprod.Text = ""
                        durapro.Text = ""
                        identradaproduto.Text = ""
                        txtqtd.Text = 0
                        If vemdopacote = True Then
                            pacoteservico.andamento = True
                            Me.Close()
                        End If
                        Exit Sub

                    End If

                    If dsun = "S" And dataescolheu = 1 Then
                        MessageBox.Show("Esse profissional não aceita agendamentos no Domingo")
                        lblfuncionario.Text = ""
                        txtfuncionario.Text = ""
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        lblsub.Text = ""
                        lblpreco.Text = ""
                        lblest.Text = ""
                        codprod.Text = ""
                        durapro.Text = ""
                        identradaproduto.Text = ""
                        txtqtd.Text = 0
                        If vemdopacote = True Then
                            pacoteservico.andamento = True
                            Me.Close()
                        End If
                        Exit Sub

                    End If
                End If


                ' Reached only when no weekday block applies. The name is shown, then the service
                ' is checked again if a client is set.
                mostrar_dados2()

                If txtfuncionario.Text <> "" And txtcliente.Text <> "" Then
                    txtdesc_LostFocus(sender, e)
                End If
            End If
        End If

    End Sub

    Private Sub mostrar_dados2()
        ' Column 1 of the professional row is the name.
        lblfuncionario.Text = drc(0)(1).ToString
    End Sub


    Sub txtdesc_LostFocus(sender As Object, e As EventArgs) Handles txtdesc.LostFocus

        Dim trasdia As String
        Dim proid As Integer
        Dim a2 As Object

        If txtdesc.Text = "" Then
            Exit Sub
        End If

        Dim ss As Integer

        ' Val turns the typed code into a number for the first lookup. Text that starts with no
        ' digits gives 0.
        ss = Val(txtdesc.Text)
        ' A code is a service when servicosuper has that idproduto with codigo '02'. Otherwise the
        ' code is looked up in servicogeral, first as an idproduto with any other codigo, then as
        ' a codigo. That leaves eservico False, and a match leaves its row in drc2.
        drc2 = Form1.servicosuper.Select("idproduto='" & ss & "' and codigo='02'")


        If drc2.Length = 0 Then
            eservico = False

            drc2 = Form1.servicogeral.Select("idproduto='" & txtdesc.Text & "' and codigo <> '02'")

            If drc2.Length = 0 Then
                drc2 = Form1.servicogeral.Select("codigo='" & txtdesc.Text & "'")
                eservico = False
            End If

        Else
            eservico = True

        End If

        ' eservico switches the form between service-order mode (company and order number enabled,
        ' precisa set, button "Gerar OS") and plain item mode ("OK >").
        If eservico = True Then
            cbempresa.Enabled = True
            txtnumos.Enabled = True
            precisa = True
            btnok.Text = "Gerar OS"
        Else
            cbempresa.Enabled = False
            txtnumos.Enabled = False
            precisa = False
            btnok.Text = "OK >"
        End If

        If eservico = True Then

            diadasemana = Weekday(dataescolha.Value, FirstDayOfWeek.Sunday)

            ' Subtracting one maps Weekday's 1 through 7 to 0 (Sunday) through 6 (Saturday) for
            ' the day name.
            Select Case diadasemana - 1

                Case 0
                    trasdia = "domingo"

                Case 1
                    trasdia = "segundafeira"

                Case 2
                    trasdia = "tercafeira"

                Case 3
                    trasdia = "quartafeira"

                Case 4
                    trasdia = "quintafeira"

                Case 5
                    trasdia = "sextafeira"

                Case 6
                    trasdia = "sabado"

            End Select


            lbdata.Text = Format(dataescolha.Value, "dd")


            ' The row is searched again without the codigo filter, by id and then by codigo text,
            ' to read the service's details.
            drc2 = Form1.servicosuper.Select("idproduto='" & ss & "'")

            If drc2.Length = 0 Then
                drc2 = Form1.servicosuper.Select("codigo='" & txtdesc.Text & "'")
            End If


            If drc2.Length <> 0 Then
                ' Column 1 fills codprod and column 8 fills durapro.
                codprod.Text = drc2(0)(1)
                durapro.Text = drc2(0)(8).ToString

                ' When column 10 reads True, the service is a package. It is accepted only if
                ' servicosuper has a row with sessao 'True' and idpacote equal to the typed code,
                ' and that row's first column reads True; SMS is then turned off. Any other case
                ' clears the service fields and stops.
                If drc2(0)(10).ToString = True Then
                    proid = drc2(0)(0)

                    drc3 = Form1.servicosuper.Select("sessao = 'True' and idpacote= '" & txtdesc.Text & "'")

                    If drc3.Length <> 0 Then
                        If drc3(0)(0).ToString = True Then
                            cksms.Checked = False
                        Else
                            MessageBox.Show("Este pacote não possui sessão. Crie a sessão para este pacote ou selecione outro serviço.")
                            txtdesc.Text = ""
                            lbldesc.Text = ""
                            txtqtd.Text = ""
                            lblest.Text = ""
                            lblpreco.Text = ""
                            Exit Sub
                        End If
                    Else
                        MessageBox.Show("Este pacote não possui sessão. Crie a sessão para este pacote ou selecione outro serviço.")
                        txtdesc.Text = ""
                        lbldesc.Text = ""
                        txtqtd.Text = ""
                        lblest.Text = ""
                        lblpreco.Text = ""
                        Exit Sub
                    End If


                End If

                ' A True in column 16 also turns SMS off for this booking.
                If drc2(0)(16).ToString = True Then
                    cksms.Checked = False
                End If

            End If

            ' A client is required unless Panel1 is visible or the selected operator is "IKE". In
            ' that case only the service fields are cleared, and the method goes on.
            If txtcliente.Text = "" And Panel1.Visible = False And cboperadoras.Text <> "IKE" Then
                MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O CLIENTE E A DATA")
                txtcliente.Focus()

                txtdesc.Text = ""
                lbldesc.Text = ""
                lblsub.Text = ""
                lblpreco.Text = ""
                lblest.Text = ""
                txtqtd.Text = 0
            Else
                ' Without a professional, the service is cleared and the method stops.
                If txtfuncionario.Text = "" Then
                    txtdesc.Text = ""
                    lbldesc.Text = ""
                    lblsub.Text = ""
                    lblpreco.Text = ""
                    lblest.Text = ""
                    txtqtd.Text = 0
                    MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O PROFISSIONAL E O HORÁRIO")

                    Exit Sub
                End If
            End If

            If txtdesc.Text.Trim <> "" And txtfuncionario.Text.Trim <> "" Then
                Dim func1 As DateTime
                Dim func2 As String
                ' The hour and minute are joined into a time, formatted as HH:mm and converted
                ' back, so only the hour and minute reach variacao.
                func1 = hora.Text & ":" & minuto.Text
                func2 = Format(func1, "HH:mm")
                func2 = CDate(func2)
                variacao = CDate(func2)

                ' SOMAHORAS receives the start time and "00:10:00". If the result is at or after
                ' 23:50, the booking is refused and a package-opened form closes.
                a2 = SOMAHORAS(CDate(variacao), "00:10:00")

                If a2 >= CDate("#23:50:00 PM#") Then
                    MessageBox.Show("Este agendamento ultrapassa a agenda de hoje. Selecione outra data.")
                    If vemdopacote = True Then
                        pacoteservico.andamento = True
                        Me.Close()
                    End If
                    Exit Sub

                End If

                ' The typed code is matched to servicosuper by idproduto. On a match the quantity
                ' is enabled and set to 1, and the entry fields are cleared before mostrar_dados3
                ' runs, so the matched row reaches it only through result2. No match leaves the
                ' fields as they are.
                result2 = Form1.servicosuper.Select(" idproduto= '" & txtdesc.Text & "'")


                If result2.Length = 0 Then
                Else
                    txtqtd.Enabled = True

                    txtdesc.Text = ""
                    lbldesc.Text = ""
                    lblest.Text = ""
                    lblpreco.Text = ""
                    txtqtd.Text = 1

                    lblsub.Text = ""

                    identradaproduto.Text = ""
                    mostrar_dados3()
                End If


            End If
        Else

            ' In item mode, an identradaproduto that is already filled takes priority: the row is
            ' found by that id, the entry fields reset with quantity 1, SMS is turned off and
            ' mostrar_dados4 shows the row.
            If identradaproduto.Text <> "" Then
                result2 = Form1.servicogeral.Select(" identradaproduto= '" & identradaproduto.Text & "'")
                txtqtd.Enabled = True
                txtdesc.Text = ""
                lbldesc.Text = ""
                lblest.Text = ""
                lblpreco.Text = ""
                txtqtd.Text = 1
                lblsub.Text = ""
                cksms.Checked = False
                mostrar_dados4()
                Exit Sub
            End If
            ' result2 is a shared field that the client query, the servicosuper query or an
            ' earlier service lookup may have filled, so it is emptied before the servicogeral
            ' search below.
            result2 = New DataRow() {}
            If result2.Length = 0 Then

                ' Otherwise the item is searched by idproduto in servicogeral. No match clears the
                ' fields, leaves quantity at 1 and turns SMS off; a match goes to mostrar_dados4
                ' in result2.
                result2 = Form1.servicogeral.Select("idproduto='" & txtdesc.Text & "'  ")

                If result2.Length = 0 Then
                    txtqtd.Enabled = True
                    txtdesc.Text = ""
                    lbldesc.Text = ""
                    lblest.Text = ""
                    lblpreco.Text = ""
                    txtqtd.Text = 1
                    lblsub.Text = ""
                    cksms.Checked = False
                Else
                    mostrar_dados4()
                End If
            End If
        End If
    End Sub


End Class
