' Fills the form's service-order dashboard labels with counts from the MySQL database, and
' separately turns short weather codes into Portuguese text. statusos runs COUNT queries through
' banco.Consulta over appointments joined to order items, clients, service orders, professionals
' and products with code '02', for the current month and for today, and writes the counts and some
' of their shares into labels. The percentage steps read their operands back from labels filled
' earlier in the same call, so the query order matters. It then works out the current week number,
' uses it to pick a column of cpmativos and shows how many rows hold 'true' there. checatempo
' stands apart and translates one code per call.
Imports MySql.Data.MySqlClient
Imports System.Globalization

Imports System.Security
Imports System.Security.Cryptography

Imports System
Imports System.Data
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Rectangle
Imports agsXMPP
Imports agsXMPP.Xml.Dom
Imports agsXMPP.protocol.client
Imports System.Net.Sockets
Imports Zen.Barcode
Imports CrystalDecisions.Windows.Forms
Imports System.Threading.Thread

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public produtos As System.Data.DataTable

    Public ordemservico As System.Data.DataTable

    ''' <summary>
    ''' Label11 and Label10 receive today's finished count and its share of today's total; txtosdia
    ''' holds today's total and pcmlabel the weekly cpmativos count.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtosdia As System.Windows.Forms.Label
    Friend WithEvents pcmlabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Any exception in a query or conversion lands in the empty Catch, so the labels after the
    ''' failing step keep their earlier text and, if it fails before Panel13 is shown, the panel
    ''' stays as it was.
    ''' </summary>
    Sub statusos()
        ' DADOS DE ORDEM DE SERVIÇO

        Try
            ' Month total; every percentage for the month divides by the text this writes into
            ' ostot, so this query must run first.
            var = banco.Consulta("SELECT COUNT(agenda.idagenda) FROM agenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on agenda.idagenda=ordemservico.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join produtos on itens_pedidos.idproduto = produtos.idproduto WHERE YEAR(data1) = YEAR(CURRENT_DATE()) AND MONTH(data1) = MONTH(CURRENT_DATE())  and agenda.idagenda=ordemservico.idagenda and agenda.idagenda=itens_pedidos.idagenda and produtos.codigo = '02' ")
            ' Skips the assignment when the result has no rows, leaving the previous label text.
            If var.Rows.Count <> 0 Then
                Me.ostot.Text = var.Rows(0)(0)
            End If

            var = banco.Consulta("SELECT COUNT(agenda.idagenda) FROM agenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on agenda.idagenda=ordemservico.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join produtos on itens_pedidos.idproduto = produtos.idproduto WHERE YEAR(data1) = YEAR(CURRENT_DATE()) AND MONTH(data1) = MONTH(CURRENT_DATE())  and agenda.idagenda=ordemservico.idagenda and agenda.idagenda=itens_pedidos.idagenda and produtos.codigo = '02' and itens_pedidos.finalizado='S' ")
            If var.Rows.Count <> 0 Then
                Me.txtosfinal.Text = var.Rows(0)(0)
                ' CDbl parses the label text under the current culture; for example 3 finished of
                ' 12 gives 0.25 * 100 = 25, shown as "25.00 %" or "25,00 %" depending on the
                ' culture's decimal separator.
                Dim percent = FormatNumber((CDbl(Me.txtosfinal.Text) / CDbl(Me.ostot.Text)) * 100, 2) & " %"
                ' This tests the ratio itself for NaN, so it catches 0/0 under any culture. The
                ' label then shows a bare 0 with no
                ' percent sign.
                If Double.IsNaN(CDbl(Me.txtosfinal.Text) / CDbl(Me.ostot.Text)) Then

                    Me.perfinal.Text = 0
                Else
                    Me.perfinal.Text = percent
                End If
            End If


            ' Pending means not finished and agenda.orcamento = 'N'; the next query takes the
            ' not-finished rows with orcamento = 'S', so the two split the unfinished items
            ' between them.
            var = banco.Consulta("SELECT COUNT(agenda.idagenda) FROM agenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on agenda.idagenda=ordemservico.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join produtos on itens_pedidos.idproduto = produtos.idproduto WHERE YEAR(data1) = YEAR(CURRENT_DATE()) AND MONTH(data1) = MONTH(CURRENT_DATE())  and agenda.idagenda=ordemservico.idagenda and agenda.idagenda=itens_pedidos.idagenda and produtos.codigo = '02' and itens_pedidos.finalizado='N' and agenda.orcamento='N'")
            If var.Rows.Count <> 0 Then
                Me.txtpendente.Text = var.Rows(0)(0)
                ' Same ratio scheme as the finished share, again with ostot as the denominator.
                Dim percent = FormatNumber((CDbl(Me.txtpendente.Text) / CDbl(Me.ostot.Text)) * 100, 2) & " %"
                If Double.IsNaN(CDbl(Me.txtpendente.Text) / CDbl(Me.ostot.Text)) Then

                    Me.perpendente.Text = 0
                Else
                    Me.perpendente.Text = percent
                End If
            End If

            var = banco.Consulta("SELECT COUNT(agenda.idagenda) FROM agenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on agenda.idagenda=ordemservico.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join produtos on itens_pedidos.idproduto = produtos.idproduto WHERE YEAR(data1) = YEAR(CURRENT_DATE()) AND MONTH(data1) = MONTH(CURRENT_DATE())  and agenda.idagenda=ordemservico.idagenda and agenda.idagenda=itens_pedidos.idagenda and produtos.codigo = '02' and itens_pedidos.finalizado='N' and agenda.orcamento='S'")
            If var.Rows.Count <> 0 Then
                Me.txtorca.Text = var.Rows(0)(0)
                ' Share of month items that are unfinished with orcamento 'S', relative to the
                ' same month total.
                Dim percent = FormatNumber((CDbl(Me.txtorca.Text) / CDbl(Me.ostot.Text)) * 100, 2) & " %"
                If Double.IsNaN(CDbl(Me.txtorca.Text) / CDbl(Me.ostot.Text)) Then

                    Me.percenteorca.Text = 0
                Else
                    Me.percenteorca.Text = percent
                End If
            End If

            ' Format yields eight digits with no separators, so the fifth of March becomes a
            ' literal ending in 0305; the month filter stays in place and today always falls
            ' inside it.
            var = banco.Consulta("SELECT COUNT(agenda.idagenda) FROM agenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on agenda.idagenda=ordemservico.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join produtos on itens_pedidos.idproduto = produtos.idproduto WHERE YEAR(data1) = YEAR(CURRENT_DATE()) AND MONTH(data1) = MONTH(CURRENT_DATE())  and agenda.idagenda=ordemservico.idagenda and agenda.idagenda=itens_pedidos.idagenda and produtos.codigo = '02' and agenda.data1='" & Format(Date.Now, "yyyyMMdd") & "'")
            If var.Rows.Count <> 0 Then
                Me.txtosdia.Text = var.Rows(0)(0)
            End If

            var = banco.Consulta("SELECT COUNT(agenda.idagenda) FROM agenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on agenda.idagenda=ordemservico.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join produtos on itens_pedidos.idproduto = produtos.idproduto WHERE YEAR(data1) = YEAR(CURRENT_DATE()) AND MONTH(data1) = MONTH(CURRENT_DATE())  and agenda.idagenda=ordemservico.idagenda and agenda.idagenda=itens_pedidos.idagenda and produtos.codigo = '02' and itens_pedidos.finalizado='S' and agenda.data1='" & Format(Date.Now, "yyyyMMdd") & "'")
            If var.Rows.Count <> 0 Then
                Me.Label11.Text = var.Rows(0)(0)
                ' Divides by txtosdia, so the today-total query above must have run first in this
                ' call.
                Dim percent = FormatNumber((CDbl(Me.Label11.Text) / CDbl(Me.txtosdia.Text)) * 100, 2) & " %"
                If Double.IsNaN(CDbl(Me.Label11.Text) / CDbl(Me.txtosdia.Text)) Then

                    Me.Label10.Text = 0
                Else
                    Me.Label10.Text = percent
                End If
            End If


            ' The panel is shown once the counts are in place, before the weekly step, so a
            ' failure in the week code still leaves it visible.
            Panel13.Visible = True

            Dim date1 = DateTime.Now
            Dim culture As CultureInfo
            Culture = CultureInfo.CurrentCulture
            ' With the four-day rule and Monday as first day, early January can fall in the
            ' previous year's last week and return 52 or 53; late December can return 53 as well.
            Dim weekDyNow As Integer = Culture.Calendar.GetWeekOfYear(date1, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
            ' Any 53 becomes 52, so the column name built below never goes past c52.
            If weekDyNow = 53 Then
                weekDyNow = 52
            End If
            ' Weeks here are counted from 1 January by GetWeekStartDate, not by the four-day rule
            ' used for weekDyNow.
            Dim dataini = GetWeekStartDate(weekDyNow, DateTime.Now.Year)
            ' Six days after the Monday start is the Sunday that closes the same week.
            Dim pcmdat As Date = dataini.AddDays(6)

            ' The week number is concatenated into the column name, so week 7 queries column c7;
            ' the value is compared with the string 'true', not a boolean.
            var = banco.Consulta("SELECT COUNT(idcpm) FROM cpmativos  WHERE c" & weekDyNow & " ='true' ")
            If var.Rows.Count <> 0 Then
                Me.pcmlabel.Text = var.Rows(0)(0)
            End If

            Panel13.Visible = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds weekNumber - 1 weeks to 1 January, then moves back to the Monday of that week. For a
    ''' year starting on a Wednesday, week 1 gives 1 January - 3 + 1 = 30 December of the year
    ''' before, and week 2 gives 6 January. A Sunday has DayOfWeek 0, so the result is the following
    ''' Monday: 1 January on a Sunday gives 2 January.
    ''' </summary>
    Private Function GetWeekStartDate(ByVal weekNumber As Integer, ByVal year As Integer) As DateTime
        Dim firstDayOfFirstWeek As DateTime = New DateTime(year, 1, 1)
        Dim startOfWeek As DateTime = DateAdd(DateInterval.WeekOfYear, weekNumber - 1, firstDayOfFirstWeek)
        Return DateAdd(DateInterval.Day, -CInt(startOfWeek.DayOfWeek) + 1, startOfWeek)
    End Function

    ''' <summary>
    ''' The parameter is untyped, so comparisons are late bound; any value matching no code is
    ''' returned unchanged.
    ''' </summary>
    Private Function checatempo(ByVal t)
        ' The tests are separate Ifs, not ElseIf, so every one runs, but after a match t holds a
        ' long description that no later code equals, so at most one replacement happens and a
        ' repeated test of the same code changes nothing.
        If t = "ec" Then
            t = "Encoberto com Chuvas Isoladas"
        End If
        If t = "ci" Then
            t = "Chuvas Isoladas"
        End If
        If t = "c" Then
            t = "Chuva"
        End If
        If t = "in" Then
            t = "Instável"
        End If
        If t = "pp" Then
            t = "Poss. de Pancadas de Chuva"
        End If
        If t = "cm" Then
            t = "Chuva pela Manhã"
        End If
        If t = "cn" Then
            t = "Chuva a Noite"
        End If
        If t = "pt" Then
            t = "Pancadas de Chuva a Tarde"
        End If
        If t = "pm" Then
            t = "Pancadas de Chuva pela Manhã"
        End If
        If t = "np" Then
            t = "Nublado e Pancadas de Chuva"
        End If
        If t = "pn" Then
            t = "Parcialmente Nublado"
        End If
        If t = "cv" Then
            t = "Chuvisco"
        End If
        If t = "ch" Then
            t = "Chuvoso"
        End If
        If t = "t" Then
            t = "Tempestade"
        End If

        ' The text for "ps" starts with a space, which reaches the caller as it stands.
        If t = "ps" Then
            t = " Predomínio de Sol"
        End If
        If t = "e" Then
            t = "Encoberto"
        End If
        If t = "n" Then
            t = "Nublado"
        End If
        If t = "cl" Then
            t = "Céu Claro"
        End If
        If t = "nv" Then
            t = "Nevoeiro"
        End If
        If t = "g" Then
            t = "Geada"
        End If
        If t = "ne" Then
            t = "Neve"
        End If
        If t = "nd" Then
            t = "Não Definido"
        End If
        If t = "nd" Then
            t = "Não Definido"
        End If
        If t = "pnt" Then
            t = "Pancadas de Chuva a Noite"
        End If
        If t = "psc" Then
            t = "Possibilidade de Chuva"
        End If
        If t = "pcm" Then
            t = "Possibilidade de Chuva pela Manhã"
        End If
        If t = "pct" Then
            t = "Possibilidade de Chuva a Tarde"
        End If
        If t = "pcn" Then
            t = "Possibilidade de Chuva a Noite"
        End If
        If t = "npt" Then
            t = "Nublado com Pancadas a Tarde"
        End If
        If t = "npn" Then
            t = "Nublado com Pancadas a Noite"
        End If
        If t = "ncn" Then
            t = "Nublado com Poss. de Chuva a Noite"
        End If
        If t = "npt" Then
            t = "Nublado com Pancadas a Tarde"
        End If
        If t = "nct" Then
            t = "Nublado com Poss. de Chuva a Tarde"
        End If
        If t = "ncm" Then
            t = "Nubl. c/ Poss. de Chuva pela Manhã"
        End If
        If t = "npm" Then
            t = "Nublado com Pancadas pela Manhã"
        End If
        If t = "npp" Then
            t = "Nublado com Possibilidade de Chuva"
        End If
        If t = "vn" Then
            t = "Variação de Nebulosidade"
        End If
        If t = "ct" Then
            t = "Chuva a Tarde"
        End If
        If t = "ppn" Then
            t = "Poss. de Panc. de Chuva a Noite"
        End If
        If t = "ppt" Then
            t = "Poss. de Panc. de Chuva a Tarde"
        End If
        If t = "ppm" Then
            t = "Poss. de Panc. de Chuva pela Manhã"
        End If
        ' Returns the Portuguese description for a known code, or the input itself otherwise.
        Return t
    End Function

End Class
