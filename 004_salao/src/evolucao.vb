''' <summary>
''' Shows a seven-day board of salon bookings, with one ListView per day (lista1 to lista7) and a
''' weekday label and a date label above each, all filled from SQL run through Clsbanco.Consulta.
''' Load fills the seven columns starting today and starts Timer1. Each tick calls Button2_Click,
''' which refills them starting from the macaco picker date. Double-clicking a row swaps that day's
''' list to one professional's pending items through carregalistaN, and clicking the weekday label
''' restores the full day. The dd-MM-yyyy date labels, the hidden columns 2 and 3 and the
''' podedetalharN flags carry the state these steps hand to each other.
''' </summary>
Public Class evolucao


#Region "DECLARACOES"
    ''' <summary>
    ''' Database helper. Every query on this form goes through its Consulta method, and the result
    ''' is assigned to var and read as a DataTable through Rows and Item(index).
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Shared result table, overwritten by every query on the form. Each row loop reads it straight
    ''' after the Consulta call that filled it, so no other query may run between that call and the
    ''' loop that consumes its rows.
    ''' </summary>
    Dim var As New DataTable
    Dim categoria As String
    ''' <summary>
    ''' Start date for the Load pass, taken when the form object is created. Load moves it forward
    ''' one day per column, so after Load it stands seven days later. Later refreshes work from
    ''' macaco instead and do not depend on it.
    ''' </summary>
    Dim hoje As Date = Date.Now
    Dim diasemana As Integer
    ''' <summary>
    ''' Written by retnomedia on every call and returned from there. Because it is a field, it keeps
    ''' the last weekday name produced between calls.
    ''' </summary>
    Dim diaescrito As String
    Dim datainvertida3
    ''' <summary>
    ''' Starts True, so the first double-click on a column may drill down. There is one flag per
    ''' column, and podedetalharN pairs with listaN, nomeN, lblNdata and carregalistaN by number.
    ''' </summary>
    Dim podedetalhar1 As Boolean = True
    Dim podedetalhar2 As Boolean = True
    Dim podedetalhar3 As Boolean = True
    Dim podedetalhar4 As Boolean = True
    Dim podedetalhar5 As Boolean = True
    Dim podedetalhar6 As Boolean = True
    Dim podedetalhar7 As Boolean = True
    Dim datateste = Weekday(hoje)
    ''' <summary>
    ''' Form-level loop counters shared by Load, Button2_Click, the carregalista functions and the
    ''' label clicks. i drives the day loop and h the row loop, so the two nested loops never reuse
    ''' the same counter.
    ''' </summary>
    Dim i, j, h As Integer
    ''' <summary>
    ''' Untyped scratch holders for the current row's values. Each is reassigned from the row before
    ''' it is turned into text, so no value carries over from the previous row.
    ''' </summary>
    Dim hora, nomepro, duracao, id
    ''' <summary>
    ''' A bound of 3 gives four slots, one per ListView column. It is refilled for every row before
    ''' an item is built. The week view writes hour, professional name, duration and idfuncionario,
    ''' while carregalistaN writes hour, duration, idfuncionario and idagenda.
    ''' </summary>
    Dim arr(3) As String
    ''' <summary>
    ''' Holds the item just built. It is added to the list at once and replaced on the next row.
    ''' </summary>
    Dim itm As ListViewItem
#End Region
#Region "FUNCAO RETORNARNOME DIA DA SEMANA"
    ''' <summary>
    ''' Maps a Weekday value to the Portuguese day name shown in the lblN labels. Weekday is called
    ''' with its default of Sunday as day 1, so 2 to 7 give SEGUNDA to SÁBADO. Any other value, 1 or
    ''' anything out of range, falls to the Else branch and returns DOMINGO. For example, a
    ''' Wednesday gives 4 and returns QUARTA.
    ''' </summary>
    Private Function retnomedia(ByVal diasemana)
        '***********************************************************
        '*   CRIA NOME DO DIA DA SEMANA COM BASE NO NUMERO DA SEMA
        '***********************************************************
        If diasemana = 2 Then
            diaescrito = "SEGUNDA"
        ElseIf diasemana = 3 Then
            diaescrito = "TERÇA"
        ElseIf diasemana = 4 Then
            diaescrito = "QUARTA"
        ElseIf diasemana = 5 Then
            diaescrito = "QUINTA"
        ElseIf diasemana = 6 Then
            diaescrito = "SEXTA"
        ElseIf diasemana = 7 Then
            diaescrito = "SÁBADO"
        Else
            diaescrito = "DOMINGO"
        End If
        Return diaescrito
    End Function
#End Region
    ''' <summary>
    ''' Brings the form to the front when it is maximized or normal. Reassigning the same
    ''' WindowState leaves the size unchanged, so the visible effect is BringToFront. A minimized
    ''' form matches neither test and is left alone. The first block leaves the state Maximized, so
    ''' the second block cannot also run after it.
    ''' </summary>
    Sub Abrir()
        If WindowState = FormWindowState.Maximized Then
            'Redimensiona a tabela, para ser maximizado
            WindowState = FormWindowState.Maximized
            'A tabela em questão é colocada em primeiro plano
            Me.BringToFront()
        End If
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Normal
            'A tabela em questão é colocada em primeiro plano
            Me.BringToFront()
        End If

    End Sub
    ''' <summary>
    ''' Builds the initial week. It hides panel5, starts Timer1, blanks the seven names and fills
    ''' the seven columns for today and the six following days. The loop visits i = 1 to 7 once each
    ''' and only the block matching i runs, so the columns fill strictly in order and each block
    ''' advances hoje by one day for the next.
    ''' </summary>
    Private Sub evolucao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        panel5.Visible = False
        ' Each tick calls Button2_Click, which clears and rebuilds all seven lists from the macaco
        ' date. What this Load pass draws therefore lasts only until the first tick.
        Timer1.Start()

        nome1.Text = ""
        nome2.Text = ""
        nome3.Text = ""
        nome4.Text = ""
        nome5.Text = ""
        nome6.Text = ""
        nome7.Text = ""
        ' Seven passes, one per day column. The If tests make pass i touch only listaI, lblI and
        ' lblIdata. Column 1 shows today and column 7 shows six days later.
        For i = 1 To 7
            If i = 1 Then
                ' Lists bookings that have a service order on the day held in hoje, ordered by
                ' hour, with one row per booking because of the group by on agenda.idagenda. The
                ' date is embedded as yyyyMMdd digits. Since And binds tighter than Or in SQL, a
                ' row passes on either of two branches: an item not marked pctdn with product
                ' codigo 02, finalizado 'N' and orcamento 'N'; or both finalizado values null,
                ' which the left joins also give a booking with no item at all. Both branches pin
                ' xx.data1 to the same date.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                ' The result replaces var. Its columns follow the select list, so index 1 is
                ' idfuncionario, 5 is Hora, 6 is Profissional and 9 is Duracao, the indexes the
                ' row loop below reads.
                var = banco.Consulta(sqlstring)
                ' Weekday(hoje) gives 1 for Sunday through 7 for Saturday, and retnomedia turns
                ' that into the day name. lbl1 is also the clickable header whose Click handler
                ' reloads this column.
                lbl1.Text = retnomedia(Weekday(hoje))
                ' This text is more than a display. carregalista and lbl1_Click read it back with
                ' CDate to learn which day the column shows, and lbl1data_Click passes it to the
                ' agenda form. A changed format must still parse back to the same day.
                lbl1data.Text = Format(hoje, "dd-MM-yyyy")
                lista1.View = View.Details
                lista1.GridLines = True
                lista1.FullRowSelect = True
                ' The columns are added to a fresh list here. Later rebuilds call Clear first,
                ' which removes columns as well as items, so the headers never double.
                lista1.Columns.Add("Hora", 60)
                lista1.Columns.Add("Profissional", 100)
                ' Dur and Id get no width argument here. Both are set to width 0 just below, which
                ' hides them while keeping their values as subitems 2 and 3 for the double-click
                ' handler.
                lista1.Columns.Add("Dur")
                lista1.Columns.Add("Id")
                lista1.Columns(2).Width = 0
                lista1.Columns(3).Width = 0
                ' Runs zero times on an empty result, which leaves only the headers. Each row
                ' becomes one item: Hora in column 0, Profissional in column 1, Duracao in hidden
                ' column 2 and idfuncionario in hidden column 3.
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    ' Duracao comes through left joins and can be DBNull. DBNull.ToString yields
                    ' an empty string, so such a booking still gets a row, with a blank hidden
                    ' duration instead of an error.
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    ' Column 3 gets idfuncionario, not idagenda, because lista1_MouseDoubleClick
                    ' passes it to carregalista as the professional to filter on. Reading Item(0)
                    ' here would make the drill-down filter by a booking id instead.
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    ' One item per result row. Because the query groups by booking, a booking with
                    ' several items still shows as a single line here.
                    itm = New ListViewItem(arr)
                    lista1.Items.Add(itm)
                Next
                ' Moves the shared start date to the next day before pass i = 2. The next block
                ' reads hoje again, so without this step every column would show the same day.
                hoje = hoje.AddDays(1)
            End If
            If i = 2 Then
                ' Same query as column 1, now for the day after. The same shape repeats through
                ' column 7, and each block reads hoje after the previous block has advanced it.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                ' lbl2 and lbl2data now describe the second day. lbl2_Click and carregalista2 rely
                ' on lbl2data to know which date lista2 holds.
                lbl2.Text = retnomedia(Weekday(hoje))
                lbl2data.Text = Format(hoje, "dd-MM-yyyy")
                lista2.View = View.Details
                lista2.GridLines = True
                lista2.FullRowSelect = True
                lista2.Columns.Add("Hora", 60)
                lista2.Columns.Add("Profissional", 100)
                lista2.Columns.Add("Dur")
                lista2.Columns.Add("Id")
                lista2.Columns(2).Width = 0
                lista2.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista2.Items.Add(itm)
                Next
                ' Advances the start date again, so column 3 queries two days after the first
                ' column.
                hoje = hoje.AddDays(1)
            End If
            If i = 3 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl3.Text = retnomedia(Weekday(hoje))
                lbl3data.Text = Format(hoje, "dd-MM-yyyy")
                lista3.View = View.Details
                lista3.GridLines = True
                lista3.FullRowSelect = True
                lista3.Columns.Add("Hora", 60)
                lista3.Columns.Add("Profissional", 100)
                lista3.Columns.Add("Dur")
                lista3.Columns.Add("Id")
                lista3.Columns(2).Width = 0
                lista3.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista3.Items.Add(itm)
                Next
                hoje = hoje.AddDays(1)
            End If
            If i = 4 Then
                ' Column 4 query, three days after the first column. lbl4data, set just below, is
                ' also what lbl4data_Click hands to the agenda form.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl4.Text = retnomedia(Weekday(hoje))
                lbl4data.Text = Format(hoje, "dd-MM-yyyy")
                lista4.View = View.Details
                lista4.GridLines = True
                lista4.FullRowSelect = True
                lista4.Columns.Add("Hora", 60)
                lista4.Columns.Add("Profissional", 100)
                lista4.Columns.Add("Dur")
                lista4.Columns.Add("Id")
                lista4.Columns(2).Width = 0
                lista4.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista4.Items.Add(itm)
                Next
                hoje = hoje.AddDays(1)
            End If
            If i = 5 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl5.Text = retnomedia(Weekday(hoje))
                lbl5data.Text = Format(hoje, "dd-MM-yyyy")
                lista5.View = View.Details
                lista5.GridLines = True
                lista5.FullRowSelect = True
                lista5.Columns.Add("Hora", 60)
                lista5.Columns.Add("Profissional", 100)
                lista5.Columns.Add("Dur")
                lista5.Columns.Add("Id")
                lista5.Columns(2).Width = 0
                lista5.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista5.Items.Add(itm)
                Next
                hoje = hoje.AddDays(1)
            End If
            If i = 6 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl6.Text = retnomedia(Weekday(hoje))
                lbl6data.Text = Format(hoje, "dd-MM-yyyy")
                lista6.View = View.Details
                lista6.GridLines = True
                lista6.FullRowSelect = True
                lista6.Columns.Add("Hora", 60)
                lista6.Columns.Add("Profissional", 100)
                lista6.Columns.Add("Dur")
                lista6.Columns.Add("Id")
                lista6.Columns(2).Width = 0
                lista6.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista6.Items.Add(itm)
                Next
                hoje = hoje.AddDays(1)
            End If
            If i = 7 Then
                ' Last column, six days after the first. Its labels and list follow the same
                ' layout, so lista7's double-click and lbl7_Click behave like the other columns.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(hoje, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl7.Text = retnomedia(Weekday(hoje))
                lbl7data.Text = Format(hoje, "dd-MM-yyyy")
                lista7.View = View.Details
                lista7.GridLines = True
                lista7.FullRowSelect = True
                lista7.Columns.Add("Hora", 60)
                lista7.Columns.Add("Profissional", 100)
                lista7.Columns.Add("Dur")
                lista7.Columns.Add("Id")
                lista7.Columns(2).Width = 0
                lista7.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista7.Items.Add(itm)
                Next
                ' After this pass hoje stands seven days after its starting value. Refreshes
                ' through Button2_Click use macaco instead, so this drift does not affect them.
                hoje = hoje.AddDays(1)
            End If
        Next
    End Sub
    Private Sub lista1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista1.MouseDoubleClick
        ' podedetalhar1 guards the drill-down. After carregalista runs, column 1 holds the duration and
        ' column 3 holds the booking id (agenda.idagenda), not the professional id, so a second
        ' double-click would pass the wrong value. Only lbl1_Click and Button2_Click (and so the
        ' timer) set it back to True, when the list again holds one row per booking with
        ' idfuncionario in column 3.
        If podedetalhar1 = True Then
            ' FullRowSelect makes the double-clicked row the selected one, so
            ' SelectedItems.Item(0) is that row. SubItems(1) is the professional name, which nome1
            ' shows as the heading for the filtered list.
            nome1.Text = lista1.SelectedItems.Item(0).SubItems(1).Text
            ' Column 3 holds idfuncionario as text, and carregalista turns it into a number with
            ' Val.
            Dim extrairid = lista1.SelectedItems.Item(0).SubItems(3).Text
            carregalista(extrairid)
        End If
        podedetalhar1 = False
    End Sub
    Private Sub lista2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista2.MouseDoubleClick
        ' This is the same guard as podedetalhar1. It blocks a second drill-down while lista2 holds
        ' booking rows whose column 3 is an idagenda.
        If podedetalhar2 = True Then
            ' Same drill-down as lista1 for the second day. The name goes to nome2 and the id to
            ' carregalista2.
            nome2.Text = lista2.SelectedItems.Item(0).SubItems(1).Text
            Dim extrairid = lista2.SelectedItems.Item(0).SubItems(3).Text
            carregalista2(extrairid)
        End If
        podedetalhar2 = False
    End Sub
    Private Sub lista3_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista3.MouseDoubleClick
        ' This is the same guard as podedetalhar1, for lista3.
        If podedetalhar3 = True Then
            ' Same drill-down for the third day, handing the professional's id to carregalista3.
            nome3.Text = lista3.SelectedItems.Item(0).SubItems(1).Text
            Dim extrairid = lista3.SelectedItems.Item(0).SubItems(3).Text
            carregalista3(extrairid)
        End If
        podedetalhar3 = False
    End Sub
    Private Sub lista4_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista4.MouseDoubleClick
        ' This is the same guard as podedetalhar1, for lista4.
        If podedetalhar4 = True Then
            ' Same drill-down for the fourth day, handing the id to carregalista4.
            nome4.Text = lista4.SelectedItems.Item(0).SubItems(1).Text
            Dim extrairid = lista4.SelectedItems.Item(0).SubItems(3).Text
            carregalista4(extrairid)
        End If
        podedetalhar4 = False
    End Sub
    Private Sub lista5_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista5.MouseDoubleClick
        ' This is the same guard as podedetalhar1, for lista5.
        If podedetalhar5 = True Then
            ' Same drill-down for the fifth day, handing the id to carregalista5.
            nome5.Text = lista5.SelectedItems.Item(0).SubItems(1).Text
            Dim extrairid = lista5.SelectedItems.Item(0).SubItems(3).Text
            carregalista5(extrairid)
        End If
        podedetalhar5 = False
    End Sub
    Private Sub lista6_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista6.MouseDoubleClick
        ' This is the same guard as podedetalhar1, for lista6.
        If podedetalhar6 = True Then
            ' Same drill-down for the sixth day, handing the id to carregalista6.
            nome6.Text = lista6.SelectedItems.Item(0).SubItems(1).Text
            Dim extrairid = lista6.SelectedItems.Item(0).SubItems(3).Text
            carregalista6(extrairid)
        End If
        podedetalhar6 = False
    End Sub
    Private Sub lista7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista7.MouseDoubleClick
        ' This is the same guard as podedetalhar1, for lista7.
        If podedetalhar7 = True Then
            ' Same drill-down for the seventh day, handing the id to carregalista7.
            nome7.Text = lista7.SelectedItems.Item(0).SubItems(1).Text
            Dim extrairid = lista7.SelectedItems.Item(0).SubItems(3).Text
            carregalista7(extrairid)
        End If
        podedetalhar7 = False
    End Sub
    ''' <summary>
    ''' Replaces lista1 with one professional's pending items for the column's day. resultado is the
    ''' idfuncionario text from column 3 of the selected row. The day is read back from lbl1data, so
    ''' that label must still hold the date this column shows.
    ''' </summary>
    Private Function carregalista(ByVal resultado)
        ' Clear drops both items and columns, so the headers added below start from an empty list
        ' and do not stack on the week view's four.
        lista1.Clear()

        ' CDate parses the dd-MM-yyyy label text by the current culture's date rules. The round
        ' trip from Format back to a Date holds only where that culture reads the day before the
        ' month.
        Dim data1 As Date = CDate(lbl1data.Text)
        ' Unlike the week query, every join here is inner and there is no group by. A booking
        ' needs an item, a product, a professional and a registered client to appear, and it
        ' yields one row per item whose finalizado is 'N'. Val reads the leading digits of the id
        ' text, so "12" filters idfuncionario 12 and an empty string filters on 0.
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join clientes on agenda.idcliente = clientes.id where agenda.data1=" & Format(data1, "yyyyMMdd") & " and agenda.idfuncionario=" & Val(resultado) & " and itens_pedidos.finalizado ='N' order by hora"
        var = banco.Consulta(sqlstring)
        ' Rewrites the weekday and date labels from the parsed date. When the date round-trips
        ' unchanged they read as before, which lets lbl1_Click restore the same day afterwards.
        lbl1.Text = retnomedia(Weekday(data1))
        lbl1data.Text = Format(data1, "dd-MM-yyyy")
        lista1.View = View.Details
        lista1.GridLines = True
        lista1.FullRowSelect = True
        ' The column order differs from the week view. Duração is visible in column 1, while Pro
        ' (idfuncionario) and Id (idagenda) are hidden in columns 2 and 3. The double-click
        ' handler would read these the other way round, which is why podedetalhar1 blocks it.
        lista1.Columns.Add("Hora", 70)
        lista1.Columns.Add("Duração", 70)
        lista1.Columns.Add("Pro")
        lista1.Columns.Add("Id")
        lista1.Columns(2).Width = 0
        lista1.Columns(3).Width = 0
        ' Runs zero times when the professional has no pending item that day, which leaves only
        ' the headers and an empty list.
        For h = 0 To var.Rows.Count - 1
            hora = var.Rows(h).Item(5)
            arr(0) = hora.ToString()
            ' nomepro here holds idfuncionario (Item 1), not a name, and it lands in hidden column
            ' 2.
            nomepro = var.Rows(h).Item(1)
            arr(2) = nomepro.ToString()
            duracao = var.Rows(h).Item(9)
            arr(1) = duracao.ToString()
            ' Item(0) is agenda.idagenda. One booking can produce several rows in this query, so
            ' the same id can appear on more than one line.
            id = var.Rows(h).Item(0)
            arr(3) = id.ToString()
            itm = New ListViewItem(arr)
            lista1.Items.Add(itm)
        Next

    End Function
    ''' <summary>
    ''' Same as carregalista for lista2. It reads the day from lbl2data and rewrites lbl2 and
    ''' lbl2data, and lista2_MouseDoubleClick is its caller in this form.
    ''' </summary>
    Private Function carregalista2(ByVal resultado)
        lista2.Clear()

        Dim data1 As Date = CDate(lbl2data.Text)
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join clientes on agenda.idcliente = clientes.id where agenda.data1=" & Format(data1, "yyyyMMdd") & " and agenda.idfuncionario=" & Val(resultado) & " and itens_pedidos.finalizado ='N' order by hora"
        var = banco.Consulta(sqlstring)
        lbl2.Text = retnomedia(Weekday(data1))
        lbl2data.Text = Format(data1, "dd-MM-yyyy")
        lista2.View = View.Details
        lista2.GridLines = True
        lista2.FullRowSelect = True
        lista2.Columns.Add("Hora", 70)
        lista2.Columns.Add("Duração", 70)
        lista2.Columns.Add("Pro")
        lista2.Columns.Add("Id")
        lista2.Columns(2).Width = 0
        lista2.Columns(3).Width = 0
        For h = 0 To var.Rows.Count - 1
            hora = var.Rows(h).Item(5)
            arr(0) = hora.ToString()
            nomepro = var.Rows(h).Item(1)
            arr(2) = nomepro.ToString()
            duracao = var.Rows(h).Item(9)
            arr(1) = duracao.ToString()
            id = var.Rows(h).Item(0)
            arr(3) = id.ToString()
            itm = New ListViewItem(arr)
            lista2.Items.Add(itm)
        Next
    End Function
    ''' <summary>
    ''' Same as carregalista for lista3, taking its date from lbl3data and the professional id
    ''' passed by lista3_MouseDoubleClick.
    ''' </summary>
    Private Function carregalista3(ByVal resultado)
        lista3.Clear()

        Dim data1 As Date = CDate(lbl3data.Text)
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join clientes on agenda.idcliente = clientes.id where agenda.data1=" & Format(data1, "yyyyMMdd") & " and agenda.idfuncionario=" & Val(resultado) & " and itens_pedidos.finalizado ='N' order by hora"
        var = banco.Consulta(sqlstring)
        lbl3.Text = retnomedia(Weekday(data1))
        lbl3data.Text = Format(data1, "dd-MM-yyyy")
        lista3.View = View.Details
        lista3.GridLines = True
        lista3.FullRowSelect = True
        lista3.Columns.Add("Hora", 70)
        lista3.Columns.Add("Duração", 70)
        lista3.Columns.Add("Pro")
        lista3.Columns.Add("Id")
        lista3.Columns(2).Width = 0
        lista3.Columns(3).Width = 0
        For h = 0 To var.Rows.Count - 1
            hora = var.Rows(h).Item(5)
            arr(0) = hora.ToString()
            nomepro = var.Rows(h).Item(1)
            arr(2) = nomepro.ToString()
            duracao = var.Rows(h).Item(9)
            arr(1) = duracao.ToString()
            id = var.Rows(h).Item(0)
            arr(3) = id.ToString()
            itm = New ListViewItem(arr)
            lista3.Items.Add(itm)
        Next
    End Function
    ''' <summary>
    ''' Same as carregalista for lista4, driven by lbl4data and lista4_MouseDoubleClick.
    ''' </summary>
    Private Function carregalista4(ByVal resultado)
        lista4.Clear()

        Dim data1 As Date = CDate(lbl4data.Text)
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join clientes on agenda.idcliente = clientes.id where agenda.data1=" & Format(data1, "yyyyMMdd") & " and agenda.idfuncionario=" & Val(resultado) & " and itens_pedidos.finalizado ='N' order by hora"
        var = banco.Consulta(sqlstring)
        lbl4.Text = retnomedia(Weekday(data1))
        lbl4data.Text = Format(data1, "dd-MM-yyyy")
        lista4.View = View.Details
        lista4.GridLines = True
        lista4.FullRowSelect = True
        lista4.Columns.Add("Hora", 70)
        lista4.Columns.Add("Duração", 70)
        lista4.Columns.Add("Pro")
        lista4.Columns.Add("Id")
        lista4.Columns(2).Width = 0
        lista4.Columns(3).Width = 0
        For h = 0 To var.Rows.Count - 1
            hora = var.Rows(h).Item(5)
            arr(0) = hora.ToString()
            nomepro = var.Rows(h).Item(1)
            arr(2) = nomepro.ToString()
            duracao = var.Rows(h).Item(9)
            arr(1) = duracao.ToString()
            id = var.Rows(h).Item(0)
            arr(3) = id.ToString()
            itm = New ListViewItem(arr)
            lista4.Items.Add(itm)
        Next
    End Function
    ''' <summary>
    ''' Same as carregalista for lista5, driven by lbl5data and lista5_MouseDoubleClick.
    ''' </summary>
    Private Function carregalista5(ByVal resultado)
        lista5.Clear()

        Dim data1 As Date = CDate(lbl5data.Text)
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join clientes on agenda.idcliente = clientes.id where agenda.data1=" & Format(data1, "yyyyMMdd") & " and agenda.idfuncionario=" & Val(resultado) & " and itens_pedidos.finalizado ='N' order by hora"
        var = banco.Consulta(sqlstring)
        lbl5.Text = retnomedia(Weekday(data1))
        lbl5data.Text = Format(data1, "dd-MM-yyyy")
        lista5.View = View.Details
        lista5.GridLines = True
        lista5.FullRowSelect = True
        lista5.Columns.Add("Hora", 70)
        lista5.Columns.Add("Duração", 70)
        lista5.Columns.Add("Pro")
        lista5.Columns.Add("Id")
        lista5.Columns(2).Width = 0
        lista5.Columns(3).Width = 0
        For h = 0 To var.Rows.Count - 1
            hora = var.Rows(h).Item(5)
            arr(0) = hora.ToString()
            nomepro = var.Rows(h).Item(1)
            arr(2) = nomepro.ToString()
            duracao = var.Rows(h).Item(9)
            arr(1) = duracao.ToString()
            id = var.Rows(h).Item(0)
            arr(3) = id.ToString()
            itm = New ListViewItem(arr)
            lista5.Items.Add(itm)
        Next
    End Function
    ''' <summary>
    ''' Same as carregalista for lista6, driven by lbl6data and lista6_MouseDoubleClick.
    ''' </summary>
    Private Function carregalista6(ByVal resultado)
        lista6.Clear()

        Dim data1 As Date = CDate(lbl6data.Text)
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join clientes on agenda.idcliente = clientes.id where agenda.data1=" & Format(data1, "yyyyMMdd") & " and agenda.idfuncionario=" & Val(resultado) & " and itens_pedidos.finalizado ='N' order by hora"
        var = banco.Consulta(sqlstring)
        lbl6.Text = retnomedia(Weekday(data1))
        lbl6data.Text = Format(data1, "dd-MM-yyyy")
        lista6.View = View.Details
        lista6.GridLines = True
        lista6.FullRowSelect = True
        lista6.Columns.Add("Hora", 70)
        lista6.Columns.Add("Duração", 70)
        lista6.Columns.Add("Pro")
        lista6.Columns.Add("Id")
        lista6.Columns(2).Width = 0
        lista6.Columns(3).Width = 0
        For h = 0 To var.Rows.Count - 1
            hora = var.Rows(h).Item(5)
            arr(0) = hora.ToString()
            nomepro = var.Rows(h).Item(1)
            arr(2) = nomepro.ToString()
            duracao = var.Rows(h).Item(9)
            arr(1) = duracao.ToString()
            id = var.Rows(h).Item(0)
            arr(3) = id.ToString()
            itm = New ListViewItem(arr)
            lista6.Items.Add(itm)
        Next
    End Function

    ''' <summary>
    ''' Same as carregalista for lista7, except that the visible columns are 60 and 100 wide, like
    ''' the week view, rather than 70 and 70.
    ''' </summary>
    Private Function carregalista7(ByVal resultado)
        lista7.Clear()

        Dim data1 As Date = CDate(lbl7data.Text)
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join clientes on agenda.idcliente = clientes.id where agenda.data1=" & Format(data1, "yyyyMMdd") & " and agenda.idfuncionario=" & Val(resultado) & " and itens_pedidos.finalizado ='N' order by hora"
        var = banco.Consulta(sqlstring)
        lbl7.Text = retnomedia(Weekday(data1))
        lbl7data.Text = Format(data1, "dd-MM-yyyy")
        lista7.View = View.Details
        lista7.GridLines = True
        lista7.FullRowSelect = True
        lista7.Columns.Add("Hora", 60)
        lista7.Columns.Add("Duração", 100)
        lista7.Columns.Add("Pro")
        lista7.Columns.Add("Id")
        lista7.Columns(2).Width = 0
        lista7.Columns(3).Width = 0
        For h = 0 To var.Rows.Count - 1
            hora = var.Rows(h).Item(5)
            arr(0) = hora.ToString()
            nomepro = var.Rows(h).Item(1)
            arr(2) = nomepro.ToString()
            duracao = var.Rows(h).Item(9)
            arr(1) = duracao.ToString()
            id = var.Rows(h).Item(0)
            arr(3) = id.ToString()
            itm = New ListViewItem(arr)
            lista7.Items.Add(itm)
        Next
    End Function

    ''' <summary>
    ''' Picking a date here reloads nothing by itself. The board moves to the new date only when
    ''' Button2_Click runs, from the button or from a Timer1 tick.
    ''' </summary>
    Private Sub macaco_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles macaco.ValueChanged

    End Sub
#Region "CLASSE PARA CONSULTA RAPIDA DENTRO DO LISTVIEW "
    ''' <summary>
    ''' A small value type that pairs an id and a name as two read-only strings. The constructor
    ''' takes the id first and the name second, the reverse of the field declaration order, so
    ''' arguments go in as (id, nome).
    ''' </summary>
    Public Structure meusdados
        'implementar as propriedades
        'públicas dos membros da classe
        Private RegiaoNome As String
        Private RegiaoId As String
        'implementar o construtor da classe
        'que inicializa os membros da classe
        Public Sub New(ByVal id As String, ByVal nome As String)
            RegiaoNome = nome
            RegiaoId = id
        End Sub
        'implementar os métodos (formas de acesso)
        Public ReadOnly Property getName() As String
            Get
                'retornar o membro solicitado
                Return RegiaoNome
            End Get
        End Property
        Public ReadOnly Property getId() As String
            Get
                'retornar o membro solicitado
                Return RegiaoId
            End Get
        End Property
    End Structure

#End Region
    ''' <summary>
    ''' Restores lista1 to a full day list for the date in lbl1data and re-enables drill-down. This
    ''' query has no ordemservico join, no pctdn, codigo or orcamento filter and no group by. It can
    ''' therefore list bookings without a service order and repeat a booking once per item. Both Or
    ''' branches pin the date and keep rows whose finalizado is 'N' or null.
    ''' </summary>
    Private Sub lbl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl1.Click
        lista1.Clear()

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(CDate(lbl1data.Text), "yyyyMMdd") & " and xx.finalizado='N'  or xx.data1 = " & Format(CDate(lbl1data.Text), "yyyyMMdd") & " and xx.finalizado is null order by hora asc"
        var = banco.Consulta(sqlstring)
        ' On an empty result the list stays cleared, with no columns at all. The flag and name are
        ' still reset after the If.
        If var.Rows.Count > 0 Then


            lista1.View = View.Details
            lista1.GridLines = True
            lista1.FullRowSelect = True
            ' The column order matches the week view, so SubItems(1) and SubItems(3) again hold
            ' the name and idfuncionario, and the drill-down works once podedetalhar1 is reset below.
            lista1.Columns.Add("Hora", 60)
            lista1.Columns.Add("Profissional", 100)
            lista1.Columns.Add("Dur")
            lista1.Columns.Add("Id")
            lista1.Columns(2).Width = 0
            lista1.Columns(3).Width = 0
            For h = 0 To var.Rows.Count - 1
                hora = var.Rows(h).Item(5)
                arr(0) = hora.ToString()
                nomepro = var.Rows(h).Item(6)
                arr(1) = nomepro.ToString()
                duracao = var.Rows(h).Item(9)
                arr(2) = duracao.ToString()
                id = var.Rows(h).Item(1)
                arr(3) = id.ToString()
                itm = New ListViewItem(arr)
                lista1.Items.Add(itm)
            Next
        End If
        ' The reset runs whether or not rows came back. nome1 is blanked because the list no
        ' longer shows one professional.
        podedetalhar1 = True
        nome1.Text = ""
    End Sub

    ''' <summary>
    ''' Same rebuild as lbl1_Click, for lista2 and the day in lbl2data, ending with podedetalhar2
    ''' and nome2 reset.
    ''' </summary>
    Private Sub lbl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl2.Click
        lista2.Clear()

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(CDate(lbl2data.Text), "yyyyMMdd") & " and xx.finalizado='N'  or xx.data1 = " & Format(CDate(lbl2data.Text), "yyyyMMdd") & " and xx.finalizado is null order by hora asc"
        var = banco.Consulta(sqlstring)
        If var.Rows.Count > 0 Then

            lista2.View = View.Details
            lista2.GridLines = True
            lista2.FullRowSelect = True
            lista2.Columns.Add("Hora", 60)
            lista2.Columns.Add("Profissional", 100)
            lista2.Columns.Add("Dur")
            lista2.Columns.Add("Id")
            lista2.Columns(2).Width = 0
            lista2.Columns(3).Width = 0
            For h = 0 To var.Rows.Count - 1
                hora = var.Rows(h).Item(5)
                arr(0) = hora.ToString()
                nomepro = var.Rows(h).Item(6)
                arr(1) = nomepro.ToString()
                duracao = var.Rows(h).Item(9)
                arr(2) = duracao.ToString()
                id = var.Rows(h).Item(1)
                arr(3) = id.ToString()
                itm = New ListViewItem(arr)
                lista2.Items.Add(itm)
            Next
        End If
        podedetalhar2 = True
        nome2.Text = ""
    End Sub

    ''' <summary>
    ''' Same rebuild as lbl1_Click, for lista3 and the day in lbl3data.
    ''' </summary>
    Private Sub lbl3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl3.Click
        lista3.Clear()

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(CDate(lbl3data.Text), "yyyyMMdd") & " and xx.finalizado='N'  or xx.data1 = " & Format(CDate(lbl3data.Text), "yyyyMMdd") & " and xx.finalizado is null order by hora asc"
        var = banco.Consulta(sqlstring)
        If var.Rows.Count > 0 Then

            lista3.View = View.Details
            lista3.GridLines = True
            lista3.FullRowSelect = True
            lista3.Columns.Add("Hora", 60)
            lista3.Columns.Add("Profissional", 100)
            lista3.Columns.Add("Dur")
            lista3.Columns.Add("Id")
            lista3.Columns(2).Width = 0
            lista3.Columns(3).Width = 0
            For h = 0 To var.Rows.Count - 1
                hora = var.Rows(h).Item(5)
                arr(0) = hora.ToString()
                nomepro = var.Rows(h).Item(6)
                arr(1) = nomepro.ToString()
                duracao = var.Rows(h).Item(9)
                arr(2) = duracao.ToString()
                id = var.Rows(h).Item(1)
                arr(3) = id.ToString()
                itm = New ListViewItem(arr)
                lista3.Items.Add(itm)
            Next
        End If
        podedetalhar3 = True
        nome3.Text = ""
    End Sub

    ''' <summary>
    ''' Same rebuild as lbl1_Click, for lista4 and the day in lbl4data.
    ''' </summary>
    Private Sub lbl4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl4.Click
        lista4.Clear()

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(CDate(lbl4data.Text), "yyyyMMdd") & " and xx.finalizado='N'  or xx.data1 = " & Format(CDate(lbl4data.Text), "yyyyMMdd") & " and xx.finalizado is null order by hora asc"
        var = banco.Consulta(sqlstring)
        If var.Rows.Count > 0 Then

            lista4.View = View.Details
            lista4.GridLines = True
            lista4.FullRowSelect = True
            lista4.Columns.Add("Hora", 60)
            lista4.Columns.Add("Profissional", 100)
            lista4.Columns.Add("Dur")
            lista4.Columns.Add("Id")
            lista4.Columns(2).Width = 0
            lista4.Columns(3).Width = 0
            For h = 0 To var.Rows.Count - 1
                hora = var.Rows(h).Item(5)
                arr(0) = hora.ToString()
                nomepro = var.Rows(h).Item(6)
                arr(1) = nomepro.ToString()
                duracao = var.Rows(h).Item(9)
                arr(2) = duracao.ToString()
                id = var.Rows(h).Item(1)
                arr(3) = id.ToString()
                itm = New ListViewItem(arr)
                lista4.Items.Add(itm)
            Next
        End If
        podedetalhar4 = True
        nome4.Text = ""
    End Sub

    ''' <summary>
    ''' Same rebuild as lbl1_Click, for lista5 and the day in lbl5data.
    ''' </summary>
    Private Sub lbl5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl5.Click
        lista5.Clear()

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(CDate(lbl5data.Text), "yyyyMMdd") & " and xx.finalizado='N'  or xx.data1 = " & Format(CDate(lbl5data.Text), "yyyyMMdd") & " and xx.finalizado is null order by hora asc"
        var = banco.Consulta(sqlstring)
        If var.Rows.Count > 0 Then

            lista5.View = View.Details
            lista5.GridLines = True
            lista5.FullRowSelect = True
            lista5.Columns.Add("Hora", 60)
            lista5.Columns.Add("Profissional", 100)
            lista5.Columns.Add("Dur")
            lista5.Columns.Add("Id")
            lista5.Columns(2).Width = 0
            lista5.Columns(3).Width = 0
            For h = 0 To var.Rows.Count - 1
                hora = var.Rows(h).Item(5)
                arr(0) = hora.ToString()
                nomepro = var.Rows(h).Item(6)
                arr(1) = nomepro.ToString()
                duracao = var.Rows(h).Item(9)
                arr(2) = duracao.ToString()
                id = var.Rows(h).Item(1)
                arr(3) = id.ToString()
                itm = New ListViewItem(arr)
                lista5.Items.Add(itm)
            Next
        End If
        podedetalhar5 = True
        nome5.Text = ""
    End Sub

    ''' <summary>
    ''' Same rebuild as lbl1_Click, for lista6 and the day in lbl6data.
    ''' </summary>
    Private Sub lbl6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl6.Click
        lista6.Clear()

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(CDate(lbl6data.Text), "yyyyMMdd") & " and xx.finalizado='N'  or xx.data1 = " & Format(CDate(lbl6data.Text), "yyyyMMdd") & " and xx.finalizado is null order by hora asc"
        var = banco.Consulta(sqlstring)
        If var.Rows.Count > 0 Then

            lista6.View = View.Details
            lista6.GridLines = True
            lista6.FullRowSelect = True
            lista6.Columns.Add("Hora", 60)
            lista6.Columns.Add("Profissional", 100)
            lista6.Columns.Add("Dur")
            lista6.Columns.Add("Id")
            lista6.Columns(2).Width = 0
            lista6.Columns(3).Width = 0
            For h = 0 To var.Rows.Count - 1
                hora = var.Rows(h).Item(5)
                arr(0) = hora.ToString()
                nomepro = var.Rows(h).Item(6)
                arr(1) = nomepro.ToString()
                duracao = var.Rows(h).Item(9)
                arr(2) = duracao.ToString()
                id = var.Rows(h).Item(1)
                arr(3) = id.ToString()
                itm = New ListViewItem(arr)
                lista6.Items.Add(itm)
            Next
        End If
        podedetalhar6 = True
        nome6.Text = ""
    End Sub

    ''' <summary>
    ''' Same rebuild as lbl1_Click, for lista7 and the day in lbl7data.
    ''' </summary>
    Private Sub lbl7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl7.Click
        lista7.Clear()

        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where xx.data1 = " & Format(CDate(lbl7data.Text), "yyyyMMdd") & " and xx.finalizado='N'  or xx.data1 = " & Format(CDate(lbl7data.Text), "yyyyMMdd") & " and xx.finalizado is null order by hora asc"
        var = banco.Consulta(sqlstring)
        If var.Rows.Count > 0 Then

            lista7.View = View.Details
            lista7.GridLines = True
            lista7.FullRowSelect = True
            lista7.Columns.Add("Hora", 60)
            lista7.Columns.Add("Profissional", 100)
            lista7.Columns.Add("Dur")
            lista7.Columns.Add("Id")
            lista7.Columns(2).Width = 0
            lista7.Columns(3).Width = 0
            For h = 0 To var.Rows.Count - 1
                hora = var.Rows(h).Item(5)
                arr(0) = hora.ToString()
                nomepro = var.Rows(h).Item(6)
                arr(1) = nomepro.ToString()
                duracao = var.Rows(h).Item(9)
                arr(2) = duracao.ToString()
                id = var.Rows(h).Item(1)
                arr(3) = id.ToString()
                itm = New ListViewItem(arr)
                lista7.Items.Add(itm)
            Next
        End If
        podedetalhar7 = True
        nome7.Text = ""
    End Sub

    ''' <summary>
    ''' Hands this column's date to the agenda form through its verificadata control, then shows
    ''' that form. The value assigned is the dd-MM-yyyy label text, so it relies on the same
    ''' day-first reading as CDate elsewhere. Because it is set before Show, the form already holds
    ''' the date when it appears.
    ''' </summary>
    Private Sub lbl4data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl4data.Click
        agenda.verificadata.Value = lbl4data.Text
        agenda.Show()
    End Sub

    ''' <summary>
    ''' Same hand-off as lbl4data_Click, using the first column's date.
    ''' </summary>
    Private Sub lbl1data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl1data.Click
        agenda.verificadata.Value = lbl1data.Text
        agenda.Show()
    End Sub

    ''' <summary>
    ''' Same hand-off as lbl4data_Click, using the seventh column's date.
    ''' </summary>
    Private Sub lbl7data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl7data.Click
        agenda.verificadata.Value = lbl7data.Text
        agenda.Show()
    End Sub

    ''' <summary>
    ''' Same hand-off as lbl4data_Click, using the sixth column's date.
    ''' </summary>
    Private Sub lbl6data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl6data.Click
        agenda.verificadata.Value = lbl6data.Text
        agenda.Show()
    End Sub

    ''' <summary>
    ''' Same hand-off as lbl4data_Click, using the fifth column's date.
    ''' </summary>
    Private Sub lbl5data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl5data.Click
        agenda.verificadata.Value = lbl5data.Text
        agenda.Show()
    End Sub

    ''' <summary>
    ''' Same hand-off as lbl4data_Click, using the third column's date.
    ''' </summary>
    Private Sub lbl3data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl3data.Click
        agenda.verificadata.Value = lbl3data.Text
        agenda.Show()
    End Sub

    ''' <summary>
    ''' Same hand-off as lbl4data_Click, using the second column's date.
    ''' </summary>
    Private Sub lbl2data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl2data.Click
        agenda.verificadata.Value = lbl2data.Text
        agenda.Show()
    End Sub

    ''' <summary>
    ''' Opens the marcacao form through its default instance. This handler does not reload any list
    ''' itself.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        marcacao.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole week starting from the macaco date, and Timer1 runs it on every tick. It
    ''' first resets all seven drill-down flags and names, then clears the lists, then runs the same
    ''' seven-pass loop as Load. It advances a local date instead of hoje, so it can be repeated any
    ''' number of times without drifting.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        podedetalhar1 = True
        podedetalhar2 = True
        podedetalhar3 = True
        podedetalhar4 = True
        podedetalhar5 = True
        podedetalhar6 = True
        podedetalhar7 = True
        nome1.Text = ""
        nome2.Text = ""
        nome3.Text = ""
        nome4.Text = ""
        nome5.Text = ""
        nome6.Text = ""
        nome7.Text = ""

        ' ToShortDateString followed by the implicit conversion back to Date drops the time of
        ' day, so the queries use the picked day alone. The text round trip uses the current
        ' culture in both directions.
        Dim data As Date = macaco.Value.ToShortDateString
        ' Clear removes columns too, which is why each pass below can add its four headers again
        ' without doubling them.
        lista1.Clear()
        lista2.Clear()
        lista3.Clear()
        lista4.Clear()
        lista5.Clear()
        lista6.Clear()
        lista7.Clear()

        ' Seven passes, as in Load. Column 1 shows the picked day and column 7 six days later, and
        ' each pass advances data when it is done.
        For i = 1 To 7
            If i = 1 Then
                ' Same query as the Load pass, with the date taken from data. The column layout
                ' and the hidden idfuncionario in column 3 also match, so drill-down works again
                ' after every refresh.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl1.Text = retnomedia(Weekday(data))

                lbl1data.Text = Format(data, "dd-MM-yyyy")
                lista1.View = View.Details
                lista1.GridLines = True
                lista1.FullRowSelect = True
                lista1.Columns.Add("Hora", 60)
                lista1.Columns.Add("Profissional", 100)
                lista1.Columns.Add("Dur")
                lista1.Columns.Add("Id")
                lista1.Columns(2).Width = 0
                lista1.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista1.Items.Add(itm)
                Next
                ' Advancing the local copy keeps the start date fixed for the next refresh.
                ' Advancing hoje instead would push the board forward a week on every tick.
                data = data.AddDays(1)
            End If
            If i = 2 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl2.Text = retnomedia(Weekday(data))
                lbl2data.Text = Format(data, "dd-MM-yyyy")
                lista2.View = View.Details
                lista2.GridLines = True
                lista2.FullRowSelect = True
                lista2.Columns.Add("Hora", 60)
                lista2.Columns.Add("Profissional", 100)
                lista2.Columns.Add("Dur")
                lista2.Columns.Add("Id")
                lista2.Columns(2).Width = 0
                lista2.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista2.Items.Add(itm)
                Next
                data = data.AddDays(1)
            End If
            If i = 3 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl3.Text = retnomedia(Weekday(data))
                lbl3data.Text = Format(data, "dd-MM-yyyy")
                lista3.View = View.Details
                lista3.GridLines = True
                lista3.FullRowSelect = True
                lista3.Columns.Add("Hora", 60)
                lista3.Columns.Add("Profissional", 100)
                lista3.Columns.Add("Dur")
                lista3.Columns.Add("Id")
                lista3.Columns(2).Width = 0
                lista3.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista3.Items.Add(itm)
                Next
                data = data.AddDays(1)
            End If
            If i = 4 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl4.Text = retnomedia(Weekday(data))
                lbl4data.Text = Format(data, "dd-MM-yyyy")
                lista4.View = View.Details
                lista4.GridLines = True
                lista4.FullRowSelect = True
                lista4.Columns.Add("Hora", 60)
                lista4.Columns.Add("Profissional", 100)
                lista4.Columns.Add("Dur")
                lista4.Columns.Add("Id")
                lista4.Columns(2).Width = 0
                lista4.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista4.Items.Add(itm)
                Next
                data = data.AddDays(1)
            End If
            If i = 5 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl5.Text = retnomedia(Weekday(data))
                lbl5data.Text = Format(data, "dd-MM-yyyy")
                lista5.View = View.Details
                lista5.GridLines = True
                lista5.FullRowSelect = True
                lista5.Columns.Add("Hora", 60)
                lista5.Columns.Add("Profissional", 100)
                lista5.Columns.Add("Dur")
                lista5.Columns.Add("Id")
                lista5.Columns(2).Width = 0
                lista5.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista5.Items.Add(itm)
                Next
                data = data.AddDays(1)
            End If
            If i = 6 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl6.Text = retnomedia(Weekday(data))
                lbl6data.Text = Format(data, "dd-MM-yyyy")
                lista6.View = View.Details
                lista6.GridLines = True
                lista6.FullRowSelect = True
                lista6.Columns.Add("Hora", 60)
                lista6.Columns.Add("Profissional", 100)
                lista6.Columns.Add("Dur")
                lista6.Columns.Add("Id")
                lista6.Columns(2).Width = 0
                lista6.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista6.Items.Add(itm)
                Next
                data = data.AddDays(1)
            End If
            If i = 7 Then
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico,produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and produtos.codigo = 02 and xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(data, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda.idagenda order by agenda.hora asc"
                var = banco.Consulta(sqlstring)
                lbl7.Text = retnomedia(Weekday(data))
                lbl7data.Text = Format(data, "dd-MM-yyyy")
                lista7.View = View.Details
                lista7.GridLines = True
                lista7.FullRowSelect = True
                lista7.Columns.Add("Hora", 60)
                lista7.Columns.Add("Profissional", 100)
                lista7.Columns.Add("Dur")
                lista7.Columns.Add("Id")
                lista7.Columns(2).Width = 0
                lista7.Columns(3).Width = 0
                For h = 0 To var.Rows.Count - 1
                    hora = var.Rows(h).Item(5)
                    arr(0) = hora.ToString()
                    nomepro = var.Rows(h).Item(6)
                    arr(1) = nomepro.ToString()
                    duracao = var.Rows(h).Item(9)
                    arr(2) = duracao.ToString()
                    id = var.Rows(h).Item(1)
                    arr(3) = id.ToString()
                    itm = New ListViewItem(arr)
                    lista7.Items.Add(itm)
                Next
                ' After pass 7 this value is discarded, and the next call starts again from
                ' macaco.Value.
                data = data.AddDays(1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each tick reruns the full refresh and passes on the timer's sender and arguments, which
    ''' Button2_Click does not read. Any open drill-down and its nomeN heading are dropped on each
    ''' tick, because Button2_Click resets them.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Button2_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows panel5, which Load hid. Button3_Click hides it again, and no data is reloaded either
    ''' way.
    ''' </summary>
    Private Sub btnduvida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnduvida.Click

        panel5.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        panel5.Visible = False
    End Sub
End Class
