Partial Public Class consultaos
    Inherits System.Windows.Forms.Form

    Private Sub carrega_empresa()
        Form1.chamaempresa()
        cbempresa.Items.Clear()
        var = Form1.empresa
        If (var.Rows.Count <> 0) Then ''SE TIVER DADOS
            Me.cbempresa.Items.Add("Todos")
            For I As Integer = 0 To var.Rows.Count - 1 Step 1
                Dim rowsc As DataRow = var.Rows(I)

                Me.cbempresa.Items.Add(rowsc.Item("empresa"))
            Next

            Me.cbempresa.Text = cbempresa.Items(0).ToString
        Else

        End If
    End Sub
    Public Sub carrega_combo_profi()
        Dim sql As String = "select nome from profissional where ferias='N' order by nome"
        ' var is a form-level table shared with the other loaders and listar_os, so each call
        ' replaces what it holds.
        var = banco.Consulta(sql)
        comboboxpro.Items.Add("Todos")
        If (var.Rows.Count <> 0) Then ''SE TIVER DADOS
            For I As Integer = 0 To var.Rows.Count - 1 Step 1
                Dim rowsc As DataRow = var.Rows(I)

                comboboxpro.Items.Add(rowsc.Item("nome"))


            Next
            comboboxpro.Text = comboboxpro.Items(0).ToString
        Else

        End If
    End Sub
    Public Sub carregacombo()
        Me.cbempresa.Items.Clear()
        ' This fills cbempresa with professional names from Form1.profissionalsuper, replacing any
        ' company entries.
        var = Form1.profissionalsuper
        Me.cbempresa.Items.Add("Todos")
        If (var.Rows.Count <> 0) Then ''SE TIVER DADOS
            For I As Integer = 0 To var.Rows.Count - 1 Step 1
                Dim rowsc As DataRow = var.Rows(I)
                Me.cbempresa.Items.Add(rowsc.Item("nome"))

            Next
            cbempresa.Enabled = True
            Me.cbempresa.Text = cbempresa.Items(0).ToString
        Else
            Try
            Catch ex As Exception
            End Try

        End If

    End Sub

    Public Sub carrega_estados()
        Dim dr_estado As New DataTable
        dr_estado.Clear()
        dr_estado = Form1.estados
        Me.cestado.Items.Clear()


        Me.cestado.Items.Add("Todos")
        If (dr_estado.Rows.Count <> 0) Then
            For I As Integer = 0 To dr_estado.Rows.Count - 1 Step 1
                Dim nome_estado As String

                ' Column 1 is read by position, so Form1.estados must keep its column order.
                nome_estado = dr_estado.Rows(I).Item(1)
                Me.cestado.Items.Add(nome_estado)
            Next
            cestado.Enabled = True

            Me.cestado.Text = cbempresa.Items(0).ToString
        Else

        End If
    End Sub
    Public Sub carrega_cidades()
        ' The list is loaded only while ccidade is empty, so later calls leave the first loaded
        ' cities as they are.
        If ccidade.Items.Count > 0 Then

        Else
            Dim dr_cidade As New DataTable
            dr_cidade.Clear()
            dr_cidade = Form1.cidades
            ccidade.Items.Clear()
            If (dr_cidade.Rows.Count <> 0) Then ''SE TIVER DADOS
                For I As Integer = 0 To dr_cidade.Rows.Count - 1 Step 1
                    Dim nome_cidade As String

                    ' Column 3 is read by position, so Form1.cidades must keep its column order.
                    nome_cidade = dr_cidade.Rows(I).Item(3)


                    Me.ccidade.Items.Add(nome_cidade)
                Next
                ccidade.Enabled = True
                Me.ccidade.Text = cbempresa.Items(0).ToString
            Else
                ' With no cities, the text is blanked, which Button1_Click treats as no city
                ' filter.
                ccidade.Text = String.Empty
            End If
        End If
    End Sub

End Class
