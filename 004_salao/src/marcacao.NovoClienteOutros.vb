' Partial part of the marcacao form with the handlers behind its secondary panels: registering a
' new client and moving the form into booking mode, loading an existing service order into the
' client and professional fields, checking a professional's blocked weekdays and looking up a
' service price, and keeping a group of company checkboxes mutually exclusive. Lookups go through
' banco queries or Select on Form1's cached tables, and the hits are kept in the class fields
' table, var2, drc10 and result2 for the helper subs to read. btnok.Text doubles as a mode flag,
' "Pesquisar" or "Gerar OS", which the focus handlers read to decide whether to swap cbnumos for
' txtnumos. Both professional and service lookups require a client name first, and the service
' lookup also requires a professional.
Imports System.Data.SqlClient

Imports System.Drawing.Printing
Imports System.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the name and phone typed in the new-client panel as a new clientes row. It then
    ''' reloads that row and switches the form from the new-client panel to the booking controls. It
    ''' has no return value, and it exits early with a message when the name is empty or the phone
    ''' already exists.
    ''' </summary>
    Private Function gravanewcli() 'Grava cliente novo

        If txtnome.Text = "" Then
            MessageBox.Show("Preencha o nome do Cliente")
            txtnome.Focus()
            Exit Function
        End If
        'verifica se o telefone esta cadastrado com outro cliente

        Try
            ' The phone is normalised before the duplicate check, so "12 3456-7890" becomes
            ' "1234567890".
            Dim telconsul As Object
            telconsul = txtfone.Text
            telconsul = Replace(txtfone.Text, "-", "")
            telconsul = Replace(telconsul, " ", "")
            Dim consultex As String

            ' RadioButton1 selects the cellphone column (cel) and otherwise the home phone column
            ' (telres) is searched. The value is placed unquoted, so it is compared as a number.
            If RadioButton1.Checked = True Then consultex = "select cel from clientes where cel=" & telconsul & "" Else consultex = "select cel from clientes where telres=" & telconsul & ""
            ' The query only runs for a non-empty, all-numeric phone, so a blank or alphabetic
            ' phone skips the duplicate check and goes straight to the insert.
            If telconsul <> "" And IsNumeric(telconsul) Then

                Dim table As DataTable = banco.Consulta(consultex)
                If table.Rows.Count <> 0 Then
                    MessageBox.Show("Este telefone já esta cadastrado!")
                    ' On a duplicate, the cancel button's handler is invoked directly to reset the
                    ' panel before leaving. Any exception in this block is swallowed and the
                    ' insert still proceeds.
                    btncancela_Click(Nothing, Nothing)
                    Exit Function
                End If
            End If
        Catch ex As Exception

        End Try


        Dim newcli, tipocel As String
        Try
            ' Every new client gets novo = "N" and a fixed nascimento of 2010-01-01. No birth date
            ' is asked for here.
            tipocel = "N"
            newcli = "2010-01-01"
            Dim tratanome = txtnome.Text.TrimStart()
            Dim comando As String
            If RadioButton1.Checked = True Then

                ' Text values are passed through MySqlHelper.EscapeString so quotes inside the
                ' name or phone do not break the literal. The column written (cel or telres)
                ' follows the same radio button as the duplicate check.
                comando = "insert into clientes( nome          , cel        , nascimento        , novo          ) values        ('" & MySqlHelper.EscapeString(tratanome) & "' " & _
                                                             ",'" & MySqlHelper.EscapeString(txtfone.Text) & "'" & _
                                                             ",'" & newcli & "'" & _
                                                             ",'" & tipocel & "'" & _
                          ")"
            Else
                comando = "insert into clientes( nome          , telres        , nascimento        , novo          ) values        ('" & MySqlHelper.EscapeString(txtnome.Text) & "' " & _
                                                            ",'" & MySqlHelper.EscapeString(txtfone.Text) & "'" & _
                                                           ",'" & newcli & "'" & _
                                                           ",'" & tipocel & "')"
            End If

            ' A failure from here to the end of the Try lands in the Catch below, which only shows
            ' the failure message.
            banco.EXECUTAR_COMANDO(comando)


            Dim tbidcli As New DataTable

            ' The id of the row just inserted is taken as the highest id in clientes and kept in
            ' the idcliente field.
            tbidcli = banco.Consulta("select max(id) from clientes")
            idcliente = tbidcli.Rows(0).Item(0).ToString


            ' The new row is read back into var2. Column 1 of that row is shown as the client
            ' name.
            var2 = banco.Consulta("select * from clientes where id= '" & idcliente & "'")

            ' An empty result leaves no client selected. Otherwise the new-client panel is hidden
            ' and the scheduling, quantity, time, professional and total controls are enabled so
            ' booking can continue for this client.
            If var2.Rows.Count = 0 Then

                txtcliente.Text = ""
                lblcliente.Text = ""

            Else

                btnreserva.Visible = True
                lblcliente.Text = var2.Rows(0).Item(1).ToString
                txtcliente.Text = idcliente
                labelcelular.Visible = False
                labelresidencia.Visible = False
                RadioButton1.Visible = False
                RadioButton2.Visible = False
                btngrava.Visible = False
                btncancela.Visible = False
                fundonew.Visible = False
                txtnome.Visible = False
                txtfone.Visible = False
                btnnovo.Visible = True
                lblsub.Enabled = True
                txtcliente.Enabled = True
                tipo.Enabled = True
                txtqtd.Enabled = True
                Button5.Enabled = True
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                btnfinaliza.Enabled = True
                Total.Enabled = True

                btnok.Enabled = True

                dataescolha.Enabled = True
                hora.Enabled = True
                minuto.Enabled = True
                txtfuncionario.Enabled = True
                txtdesc.Enabled = True


                ' Asks Form1 to reload its client data so that later lookups see the new client.
                Form1.carregavarcliente()

            End If
        Catch

            MessageBox.Show("Não foi possível realizar o cadastro")
        End Try

    End Function

    Private Sub cbnumos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbnumos.Click


    End Sub

    ''' <summary>
    ''' Double-clicking the order-number box loads the first open (recebido='false') service order
    ''' whose numos contains the typed text. Its client, professional, address and schedule id are
    ''' copied into the form.
    ''' </summary>
    Private Sub cbnumos_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbnumos.MouseDoubleClick
        If cbnumos.Text = "" Then
            Exit Sub
        End If
        Dim comando
        ' The join with itens_pedidos can yield one row per item, and GROUP BY idordemservico
        ' collapses them to one row per order. The subquery uses the exact numos and keeps only
        ' the row(s) with the lowest barra for that number.
        comando = "select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, agenda.produto, agenda.data1 as Data,profissional.nome as Profissional,agenda.nome as Cliente,itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,agenda.idfuncionario,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra " & _
                 " from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda where" & _
                 " ordemservico.numos like '%" & MySqlHelper.EscapeString(cbnumos.Text) & "%' and ordemservico.barra=(select min(barra) from ordemservico where numos='" & MySqlHelper.EscapeString(cbnumos.Text) & "') and recebido='false' group by ordemservico.idordemservico"
        table = banco.Consulta(comando)
        If table.Rows.Count <> 0 Then

            ' The indexes follow the select list: 1 idagenda, 27 agenda.produto, 29 professional
            ' name, 30 client name, 32 to 35 endereco, bairro, cidade, estado, 36 clientes.id, 37
            ' agenda.idfuncionario.
            txtcliente.Text = table.Rows(0).Item(36) ' ID DO CLIENTE
            lblcliente.Text = table.Rows(0).Item(30) ' nome do cliente
            txtfuncionario.Text = table.Rows(0).Item(37) ' ID DO PROFISSIONAL
            lblfuncionario.Text = table.Rows(0).Item(29) 'NOME DO PROFISSIONAL
            cbempresa.Text = table.Rows(0).Item(27)
            lbendereco.Text = table.Rows(0).Item(32)
            lbcidade.Text = table.Rows(0).Item(34)
            lbuf.Text = table.Rows(0).Item(35)
            lbbairro.Text = table.Rows(0).Item(33)
            idagendaret.Text = table.Rows(0).Item(1)

        End If
    End Sub

    ''' <summary>
    ''' Clearing the order-number box while the warranty-return option is checked puts the main
    ''' button back into search mode.
    ''' </summary>
    Private Sub cbnumos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbnumos.TextChanged
        If cbnumos.Text = "" And retgarantia.Checked = True Then
            btnok.Text = "Pesquisar"
        End If
    End Sub

    ''' <summary>
    ''' Loads the service order whose numos equals txtnumos into the form. Unlike the double-click
    ''' lookup, it uses an exact match and no recebido filter. It returns no value.
    ''' </summary>
    Function osauto()
        Dim ultimadata As Date = Date.Now
        ultimadata = ultimadata.AddDays(-1095)

        ' The label is set before barra gets focus, so barra_GotFocus sees "Gerar OS" and does not
        ' swap the order-number boxes again.
        btnok.Text = "Gerar OS"

        barra.Focus()
        Dim comando
        ' This select list appends agenda.produto and agenda.operadora as columns 41 and 42, after
        ' the 0 to 40 layout shared with the other order lookups.
        comando = "select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, agenda.produto, agenda.data1 as Data,profissional.nome as Profissional,agenda.nome as Cliente,itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,agenda.idfuncionario,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra,agenda.produto,agenda.operadora " & _
                 " from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda where" & _
                 " ordemservico.numos = '" & MySqlHelper.EscapeString(txtnumos.Text) & "' and ordemservico.barra=(select min(barra) from ordemservico where numos='" & MySqlHelper.EscapeString(txtnumos.Text) & "')  group by ordemservico.idordemservico"
        table = banco.Consulta(comando)
        If table.Rows.Count <> 0 Then

            txtcliente.Text = table.Rows(0).Item(36) ' ID DO CLIENTE
            lblcliente.Text = table.Rows(0).Item(30) ' nome do cliente
            txtfuncionario.Text = table.Rows(0).Item(37) ' ID DO PROFISSIONAL
            lblfuncionario.Text = table.Rows(0).Item(29) 'NOME DO PROFISSIONAL
            cbempresa.Text = table.Rows(0).Item(27)
            lbendereco.Text = table.Rows(0).Item(32)
            lbcidade.Text = table.Rows(0).Item(34)
            lbuf.Text = table.Rows(0).Item(35)
            lbbairro.Text = table.Rows(0).Item(33)
            idagendaret.Text = table.Rows(0).Item(1)
            ' Overwrites the value set from column 27 with the same agenda.produto, now read from
            ' column 41.
            cbempresa.Text = table.Rows(0).Item(41)
            cboperadoras.Text = table.Rows(0).Item(42)

        End If


    End Function

    ''' <summary>
    ''' Picking an order number loads that order by exact numos and lowest barra, without a recebido
    ''' filter. It fills the same fields as the double-click lookup, plus the operator combo.
    ''' </summary>
    Public Sub cbnumos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbnumos.SelectedIndexChanged
        If cbnumos.Text = "" Then
            Exit Sub
        End If
        Dim comando, operadora
        comando = "select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, agenda.produto, agenda.data1 as Data,profissional.nome as Profissional,agenda.nome as Cliente,itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,agenda.idfuncionario,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra,agenda.operadora  " & _
                 " from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda where" & _
                 " ordemservico.numos = '" & MySqlHelper.EscapeString(cbnumos.Text) & "' and ordemservico.barra=(select min(barra) from ordemservico where numos='" & MySqlHelper.EscapeString(cbnumos.Text) & "') group by ordemservico.idordemservico"
        table = banco.Consulta(comando)
        If table.Rows.Count <> 0 Then

            txtcliente.Text = table.Rows(0).Item(36) ' ID DO CLIENTE
            lblcliente.Text = table.Rows(0).Item(30) ' nome do cliente
            txtfuncionario.Text = table.Rows(0).Item(37) ' ID DO PROFISSIONAL
            lblfuncionario.Text = table.Rows(0).Item(29) 'NOME DO PROFISSIONAL
            cbempresa.Text = table.Rows(0).Item(27)
            lbendereco.Text = table.Rows(0).Item(32)
            lbcidade.Text = table.Rows(0).Item(34)
            lbuf.Text = table.Rows(0).Item(35)
            lbbairro.Text = table.Rows(0).Item(33)
            idagendaret.Text = table.Rows(0).Item(1)
            ' Here column 41 is agenda.operadora, because this select list ends with it rather
            ' than with produto.
            operadora = table.Rows(0).Item(41)
            ' An empty operator value shows the combo's "Selecione" prompt instead of a blank.
            If operadora = "" Then
                cboperadoras.Text = "Selecione"
            Else
                cboperadoras.Text = operadora

            End If

        End If


    End Sub

    ''' <summary>
    ''' When barra is entered in search mode and txtnumos already has text, the form switches to
    ''' generate mode. cbnumos's text is copied into txtnumos, and txtnumos is shown in its place.
    ''' </summary>
    Private Sub barra_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barra.GotFocus
        If btnok.Text = "Pesquisar" And txtnumos.Text <> "" Then
            btnok.Text = "Gerar OS"
            txtnumos.Text = cbnumos.Text
            txtnumos.Visible = True
            cbnumos.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Validates the professional id typed in the "outros" section against Form1.profissionalgeral
    ''' and fills the name. A professional who has the calendar date's weekday blocked is rejected.
    ''' </summary>
    Private Sub idprofioutros_LostFocus(sender As Object, e As EventArgs) Handles idprofioutros.LostFocus
        ' A client name must exist first. Without it, the id is cleared and focus is sent back to
        ' the name box.
        If txtnome.Text = "" Then
            idprofioutros.Text = ""
            txtnome.Focus()
            Exit Sub
        End If
        ' An empty id yields an empty drc10 rather than a Select with an empty expression, so it
        ' falls into the not-found branch below.
        If idprofioutros.Text = "" Then
            ReDim drc10(-1)
        Else
            drc10 = Form1.profissionalgeral.Select("idfuncionario=" & idprofioutros.Text & "")
        End If


        ' No matching professional clears both the id and the name boxes.
        If drc10.Length = 0 Then
            idprofioutros.Text = ""
            profioutros.Text = ""
        Else
            ' When both boxes are already filled, the lookup was done earlier, so the weekday
            ' check is not repeated.
            If profioutros.Text.Trim <> "" And idprofioutros.Text.Trim <> "" Then Exit Sub
            Dim dia
            dia = calendario.Value
            Dim segun As Object
            Dim terca As Object
            Dim quar As Object
            Dim quint As Object
            Dim sext As Object
            Dim sab As Object
            Dim dom As Object
            Dim diadasemana As String
            ' Columns 18 to 24 of the professional row hold one flag per weekday, Monday through
            ' Sunday. "S" means that day is blocked.
            segun = drc10(0).Item(18)
            terca = drc10(0).Item(19)
            quar = drc10(0).Item(20)
            quint = drc10(0).Item(21)
            sext = drc10(0).Item(22)
            sab = drc10(0).Item(23)
            dom = drc10(0).Item(24)
            ' With Sunday as the first day, Weekday returns Sunday = 1 through Saturday = 7. For
            ' example, a Wednesday calendar date gives 4, so only the quar flag can reject it.
            diadasemana = Weekday(dia, FirstDayOfWeek.Sunday)


            If segun = "S" And diadasemana = 2 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Segunda-Feira")
                profioutros.Text = ""
                idprofioutros.Text = ""
            ElseIf terca = "S" And diadasemana = 3 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Terça-Feira")
                profioutros.Text = ""
                idprofioutros.Text = ""
            ElseIf quar = "S" And diadasemana = 4 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Quarta-Feira")
                profioutros.Text = ""
                idprofioutros.Text = ""
            ElseIf quint = "S" And diadasemana = 5 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Quinta-Feira")
                profioutros.Text = ""
                idprofioutros.Text = ""
            ElseIf sext = "S" And diadasemana = 6 Then
                MessageBox.Show("Esse profissional não aceita agendamentos nas Sexta-Feira")
                profioutros.Text = ""
                idprofioutros.Text = ""
            ElseIf sab = "S" And diadasemana = 7 Then
                MessageBox.Show("Esse profissional não aceita agendamentos no Sábado")
                profioutros.Text = ""
                idprofioutros.Text = ""
            ElseIf dom = "S" And diadasemana = 1 Then
                MessageBox.Show("Esse profissional não aceita agendamentos no Domingo")
                profioutros.Text = ""
                idprofioutros.Text = ""
            End If

            ' Copies the professional's name from column 1 of drc10's first row into profioutros.
            mostrar_dados2_outros()


            ' When both a professional and a client are already set on the main form, the
            ' description box's LostFocus handler is rerun with the same arguments.
            If txtfuncionario.Text <> "" And txtcliente.Text <> "" Then

                txtdesc_LostFocus(sender, e)

            End If
        End If
    End Sub
    Private Sub mostrar_dados2_outros()
        profioutros.Text = drc10(0).Item(1).ToString
    End Sub

    ''' <summary>
    ''' Looks up the typed service id among Form1.servicosuper rows with codigo '02'. On a match, it
    ''' fills the service name, price and subtotal. An empty id does nothing, and the client name
    ''' and professional must be filled first.
    ''' </summary>
    Sub idservoutros_LostFocus(sender As Object, e As EventArgs) Handles idservoutros.LostFocus
        If idservoutros.Text = "" Then
            Exit Sub
        End If
        ' drc10 is reset before being reused for the service lookup. The professional lookup above
        ' also stores its results in this field.
        ReDim drc10(-1)


        Dim codservoutros As Integer
        ' Val reads the leading digits, so "12abc" becomes 12 and non-numeric text becomes 0.
        codservoutros = Val(idservoutros.Text)
        drc10 = Form1.servicosuper.Select("idproduto='" & codservoutros & "' and codigo='02'")
        ' Sets the class field diadasemana and maps it to a lowercase Portuguese day name in the
        ' local dia.
        diadasemana = Weekday(calendario.Value, FirstDayOfWeek.Sunday)
        Dim dia As String
        Select Case diadasemana
            Case 1
                dia = "domingo"
            Case 2
                dia = "segundafeira"
            Case 3
                dia = "tercafeira"
            Case 4
                dia = "quartafeira"
            Case 5
                dia = "quintafeira"
            Case 6
                dia = "sextafeira"
            Case 7
                dia = "sabado"
        End Select
        If txtnome.Text = "" Then
            MessageBox.Show("VOCÊ DEVE DIGITAR PRIMEIRAMENTE O CLIENTE")
            txtnome.Focus()

            Exit Sub
        End If

        If idprofioutros.Text = "" Then
            MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O PROFISSIONAL")
            Exit Sub
        End If

        ' This second lookup uses the raw text rather than the Val result, and its rows in result2
        ' are what mostrar_dados_outros3 reads.
        result2 = Form1.servicosuper.Select(" idproduto= '" & idservoutros.Text & "' and codigo='02'")
        If result2.Length = 0 Then
            idservoutros.Text = ""
            txtservicooutros.Text = ""
        Else

            mostrar_dados_outros3()

        End If


    End Sub

    ''' <summary>
    ''' Fills the service fields from result2's first row: column 0 is the id, 2 is the name and 5
    ''' is the price. The subtotal is the price for a quantity of one. The product search form is
    ''' then closed.
    ''' </summary>
    Private Sub mostrar_dados_outros3()

        idservoutros.Text = result2(0).Item(0)
        txtservicooutros.Text = result2(0).Item(2).ToString()


        Dim xpreco As String
        xpreco = result2(0).Item(5)

        ' Format uses the current culture, so a price of 25.5 shows as "25.50", or as "25,50"
        ' under a comma-decimal culture.
        precooutros.Text = Format(CType(xpreco, Single), "0.00")

        ' Multiplying the text by 1 converts it back to a number with the same culture rules.
        ' Reformatting then gives the subtotal the same two-decimal form as the price.
        subtotoutros.Text = 1 * precooutros.Text
        subtotoutros.Text = Format(CType(subtotoutros.Text, Single), "0.00")
        frmpesquisaproduto.Close()

    End Sub

    ''' <summary>
    ''' Strips dots and commas from the barcode as it is typed, so "1.234,5" becomes "12345".
    ''' Assigning Text raises this event once more, and that second pass finds nothing left to
    ''' remove.
    ''' </summary>
    Private Sub barra_TextChanged(sender As Object, e As EventArgs) Handles barra.TextChanged
        barra.Text = barra.Text.Replace(".", "")
        barra.Text = barra.Text.Replace(",", "")
    End Sub

    ''' <summary>
    ''' Leaving the order-number box applies the same search-to-generate switch as barra_GotFocus.
    ''' </summary>
    Private Sub cbnumos_LostFocus(sender As Object, e As EventArgs) Handles cbnumos.LostFocus
        If btnok.Text = "Pesquisar" And txtnumos.Text <> "" Then
            btnok.Text = "Gerar OS"
            txtnumos.Text = cbnumos.Text
            txtnumos.Visible = True
            cbnumos.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same separator stripping as barra_TextChanged, applied to the "outros" section's barcode
    ''' box.
    ''' </summary>
    Private Sub barraoutros_TextChanged(sender As Object, e As EventArgs) Handles barraoutros.TextChanged
        barraoutros.Text = Replace(barraoutros.Text, ".", "")
        barraoutros.Text = Replace(barraoutros.Text, ",", "")
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Checking ckfacil unchecks every other company box, so at most one stays checked. It also
    ''' disables ostextocima, widens cbprod and hides the imported-company combo and its picture.
    ''' </summary>
    Private Sub ckfacil_CheckedChanged(sender As Object, e As EventArgs) Handles ckfacil.CheckedChanged
        ' Unchecking the other boxes raises their CheckedChanged handlers, but the ones shown only
        ' act when Checked is True, so the changes do not cascade.
        If ckfacil.Checked = True Then
            ostextocima.Enabled = False
            ckkaf.Checked = False
            ckmondial.Checked = False
            ckjuvo.Checked = False
            ckporto.Checked = False
            ckuzze.Checked = False
            brasil.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            tokio.Checked = False
            telecontrol.Checked = False
            hydra.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
            cbprod.Size = New Size(643, 21)
            cbempresaimporta.Visible = False
            picempresa.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Wired to ckike despite its name. It applies the same exclusive-selection and layout changes
    ''' as ckfacil_CheckedChanged, with ckike as the box left checked.
    ''' </summary>
    Private Sub ckmapfre_CheckedChanged(sender As Object, e As EventArgs) Handles ckike.CheckedChanged
        If ckike.Checked = True Then
            ckuzze.Checked = False
            ckkaf.Checked = False
            ostextocima.Enabled = False
            ckmondial.Checked = False
            ckjuvo.Checked = False
            brasil.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            tokio.Checked = False
            ostextocima.Enabled = False
            telecontrol.Checked = False
            hydra.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
            cbprod.Size = New Size(643, 21)
            cbempresaimporta.Visible = False
            picempresa.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Stores the selected text in the class field prioridade for use elsewhere in the form.
    ''' </summary>
    Private Sub cbfcm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbfcm.SelectedIndexChanged
        prioridade = cbfcm.Text

    End Sub
End Class
