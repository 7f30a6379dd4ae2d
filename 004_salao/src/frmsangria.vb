' Records a cash withdrawal ("sangria") from the day's open register and checks it against what
' the register holds. On load, each carregar_* method runs a query for today's date into the
' shared DataTable var, and its paired mostrar_total_* method sums that table's first column into
' a totals field. Every query replaces var, so each summing method must run right after its own
' query and before the next one. mostrar_total then combines the totals into the cash available,
' and Button1 checks the entered amount against that figure, or against the cheque total, before
' inserting a row into the sangria table.
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports System.Data
Imports System.Data.SqlClient

Public Class frmsangria
    ''' <summary>
    ''' The database helper used for every query and for the insert.
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' A table shared by all loaders, so its contents always belong to whichever query ran last.
    ''' </summary>
    Dim var As DataTable
    ''' <summary>
    ''' Totals are held as Object, so arithmetic and comparisons on them are resolved at run time.
    ''' </summary>
    Dim totcaixinha, totcheque, totdinheiro, tottroco, totdespesa, volume, despesas, total, totsangria, totcartao As Object

    Private Sub frmsangria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim data As Date = Date.Now.Date

        ' An open register is a row for today's date with caixa_aberto set to '1'.
        var = banco.Consulta("select * from abrircaixa where data = '" & Format(data, "yyyyMMdd") & "' and caixa_aberto= '1' ")

        If var.Rows.Count <> 0 Then
        Else
            MessageBox.Show("Você deve abrir o Caixa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Close does not return from this handler, so the loads below still run before the
            ' form goes away.
            Me.Close()

        End If

        ' Each loader overwrites var, so every total must be fixed before mostrar_total combines
        ' them.
        carregar_despesa()
        carregar_dinheiro()
        carregar_troco()
        carregar_caixinha()
        carregar_sangria()
        carregar_cheque()

        mostrar_total()
        valorsangria.Focus()
        nomeop.Text = Form1.nomemanipulador
        nomeop.Text = nomeop.Text.ToUpper()

    End Sub

    Public Sub mostrar_total()
        ' Gives the cash available, with cheques left out. For example, dinheiro 500 + troco 100 −
        ' despesa 50 − caixinha 20 − sangria 30 gives 500.
        total = totdinheiro + tottroco - totdespesa - totcaixinha - totsangria
    End Sub


    Public Sub carregar_cheque()
        ' Clears the previous query's rows before the table is replaced.
        var.Clear()
        Dim data As Date = Date.Now.Date

        var = banco.Consulta("select valor from caixa where tp = 'CHEQUE' and datacaixa = '" & Format(data, "yyyyMMdd") & "' and sessao <> 'True' ")


        mostrar_total_cheque()
    End Sub


    Public Sub carregar_despesa()
        Try

            var.Clear()

        Catch
        End Try
        Dim data As Date = Date.Now.Date

        var = banco.Consulta("select valordes from despesa where data = '" & Format(data, "yyyyMMdd") & "'")


        mostrar_total_despesa()
    End Sub

    Public Sub carregar_dinheiro()
        var.Clear()
        Dim data As Date = Date.Now.Date

        var = banco.Consulta("select valor from caixa where tp = 'DINHEIRO' and datacaixa = '" & Format(data, "yyyyMMdd") & "'and sessao <> 'True' ")


        mostrar_total_dinheiro()
    End Sub

    Public Sub carregar_troco()
        var.Clear()
        Dim data As Date = Date.Now.Date
        var = banco.Consulta("select troco from abrircaixa where data = '" & Format(data, "yyyyMMdd") & "'")

        ' tottroco is assigned only when a register row exists. A NULL troco counts as "0.00".
        If var.Rows.Count = 0 Then
            volume = "0.00"

        Else
            If (Not IsDBNull(var.Rows(0)(0))) Then
                volume = var.Rows(0)(0)
            Else
                volume = "0.00"
            End If

            tottroco = volume

        End If

    End Sub
    Public Sub mostrar_total_despesa()
        Dim i As Decimal
        ' Adds the first column of each row into a Decimal. An empty table gives 0.
        For x As Integer = 0 To var.Rows.Count - 1

            If Not (IsDBNull(var.Rows(x))) Then
                var.Rows(x)(0) = var.Rows(x)(0)
            Else
                var.Rows(0)(x).Value = 0
            End If


            i = i + var.Rows(x)(0)

        Next
        totdespesa = i
    End Sub
    Public Sub mostrar_total_dinheiro()
        Dim i As Decimal

        ' Same summing as for expenses, applied to the cash rows of the register.
        For x As Integer = 0 To var.Rows.Count - 1

            If Not (IsDBNull(var.Rows(x))) Then
                var.Rows(x)(0) = var.Rows(x)(0)
            Else
                var.Rows(0)(x).Value = 0
            End If
            i = i + var.Rows(x)(0)

        Next
        totdinheiro = i
    End Sub
    Public Sub carregar_caixinha()
        var.Clear()
        Dim data As Date = Date.Now.Date
        ' Only rows whose desconto is not the text 'NULL' are kept.
        var = banco.Consulta("select desconto from caixinha where data = '" & Format(data, "yyyyMMdd") & "' and desconto <> 'NULL'")

        mostrar_total_caixinha()
    End Sub
    Public Sub carregar_sangria()
        var.Clear()
        Dim data As Date = Date.Now.Date
        var = banco.Consulta("select sangria from sangria where data = '" & Format(data, "yyyyMMdd") & "'")
        mostrar_total_sangria()
    End Sub
    Public Sub mostrar_total_sangria()
        Dim i As Decimal

        ' Sums today's earlier withdrawals, which mostrar_total subtracts from the cash.
        For x As Integer = 0 To var.Rows.Count - 1
            If Not (IsDBNull(var.Rows(x))) Then
                var.Rows(x)(0) = var.Rows(x)(0)
            Else
                var.Rows(0)(x).Value = 0
            End If

            i = i + var.Rows(x)(0)
        Next
        totsangria = i
    End Sub
    Public Sub mostrar_total_fidelidade()
        Dim i As Decimal
        ' Computes a sum into the local i only, so no totals field changes.
        For x As Integer = 0 To var.Rows.Count - 1

            If Not (IsDBNull(var.Rows(x))) Then
                var.Rows(x)(0) = var.Rows(x)(0)
            Else
                var.Rows(0)(x).Value = 0
            End If

            i = i + var.Rows(x)(0)

        Next

    End Sub
    Public Sub mostrar_total_giftcard()
        Dim i As Decimal
        ' Same as the method above: the sum stays in the local i.
        For x As Integer = 0 To var.Rows.Count - 1

            If Not (IsDBNull(var.Rows(x))) Then
                var.Rows(x)(0) = var.Rows(x)(0)
            Else
                var.Rows(0)(x).Value = 0
            End If

            i = i + var.Rows(x)(0)

        Next

    End Sub
    Public Sub mostrar_total_caixinha()
        Dim i As Decimal
        ' Sums the caixinha discounts that mostrar_total subtracts.
        For x As Integer = 0 To var.Rows.Count - 1

            If Not (IsDBNull(var.Rows(x))) Then
                var.Rows(x)(0) = var.Rows(x)(0)
            Else
                var.Rows(0)(x).Value = 0
            End If

            i = i + var.Rows(x)(0)

        Next
        totcaixinha = i
    End Sub
    Public Sub mostrar_total_cheque()
        Dim i As Decimal
        ' Sums cheque entries. This is the limit for cheque withdrawals and is not part of total.
        For x As Integer = 0 To var.Rows.Count - 1

            If Not (IsDBNull(var.Rows(x))) Then
                var.Rows(x)(0) = var.Rows(x)(0)
            Else
                var.Rows(0)(x).Value = 0
            End If

            i = i + var.Rows(x)(0)
        Next

        totcheque = i
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        ' Text that is not numeric is reset to the zero-currency placeholder.
        If IsNumeric(valorsangria.Text) = False Then


            MessageBox.Show("Digite apenas números", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
            valorsangria.Text = "R$0,00"
            valorsangria.Focus()
        Else

            If tiposangria.Text = "Dinheiro" Then

                ' Checked against total as it stood at load. For example, with total 500, entering
                ' 600 shows the message and stops. Types other than Dinheiro and Cheque skip this
                ' limit check.
                If valorsangria.Text > total Then
                    MessageBox.Show("A sangria não pode ser maior que o total disponível em Dinheiro. Valor Dinheiro " & Format(total, "R$ 0.00"))
                    Exit Sub

                End If

            ElseIf tiposangria.Text = "Cheque" Then

                If valorsangria.Text > totcheque Then
                    MessageBox.Show("A sangria não pode ser maior que o total disponível em Cheque. Valor Cheque " & Format(totcheque, "R$ 0.00"))
                    Exit Sub

                End If

            End If

            ' A zero amount is refused after the limit checks.
            If CDbl(valorsangria.Text) = 0 Then
                MessageBox.Show("A sangria não pode ter valor R$ 0,00")
                valorsangria.Focus()
            Else

                Try
                    If valorsangria.Text.Trim = "" Then
                        MessageBox.Show("INFORME UM VALOR PARA A SANGRIA.")
                        Exit Sub
                    ElseIf motivosangria.Text.Trim = "Selecione ou descreva o motivo" Or motivosangria.Text.Trim = "" Then
                        MessageBox.Show("INFORME UM MOTIVO PARA SANGRIA.")
                        Exit Sub
                    End If

                    If MessageBox.Show("VERIFIQUE OS VALORES E AS INFORMAÇÕES. ESTA OPERAÇÃO NÃO PODERÁ SER CANCELADA", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim val As Decimal = valorsangria.Text
                        ' The reason and the operator name are escaped. A missing operator name
                        ' becomes an empty string.
                        Dim sql As String = "insert into sangria (sangria,motivo,nomemanipulador,data) values ('" & val & "','" & MySqlHelper.EscapeString(motivosangria.Text) & "','" & MySqlHelper.EscapeString(If(Form1.nomemanipulador, "")) & "','" & Format(Date.Now.Date, "yyyy-MM-dd") & "')"

                        ' The insert runs only after the user confirms with Yes, and the form
                        ' closes once it succeeds.
                        banco.EXECUTAR_COMANDO(sql)
                        MessageBox.Show("SANGRIA REALIZADA COM SUCESSO", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
                        Me.Close()


                    End If
                Catch
                End Try

            End If

        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motivosangria.SelectedIndexChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Public Sub Abriropen()
        ' Keeps a maximized or normal window in its current state and brings it forward. A
        ' minimized window is left as it is.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If
    End Sub

    Private Sub valorsangria_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valorsangria.MouseLeave
        Try
            ' Rewrites the amount as currency. Text that cannot be converted is left unchanged.
            valorsangria.Text = Format(CDec(valorsangria.Text), "R$ 0.00")
        Catch

        End Try
    End Sub
End Class
