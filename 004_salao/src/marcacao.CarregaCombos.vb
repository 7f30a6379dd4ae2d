' Fills the form's company, operator and service combo boxes from tables on Form1, blocks closing
' the window while work is pending, and computes the next service-order number from the database.
' Each loader clears its lists, then adds a placeholder at index 0 followed by one entry per row,
' so the visible selection starts on the placeholder. The company and operator loaders both read
' their table through the form field var.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Windows.Forms

Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    Private Sub carrega_empresa()
        ' Refreshes Form1.empresa before it is read, whereas the operator loader reads
        ' Form1.operadoras as it already is.
        Form1.chamaempresa()
        cbempresa.Items.Clear()
        cbempresaoutros.Items.Clear()
        cbempresaimporta.Items.Clear()
        var = Form1.empresa
        If var.Rows.Count <> 0 Then
            cbempresa.Items.Add("Selecione")
            cbempresaoutros.Items.Add("Selecione")
            cbempresaimporta.Items.Add("Selecione")
            Dim linha As DataRow
            For i As Integer = 0 To var.Rows.Count - 1
                linha = var.Rows(i)
                cbempresa.Items.Add(linha("empresa"))
                cbempresaoutros.Items.Add(linha("empresa"))
                cbempresaimporta.Items.Add(linha("empresa"))
            Next
            ' Only the first two combos are enabled here; cbempresaimporta keeps whatever enabled
            ' state it had.
            cbempresa.Enabled = True
            cbempresaoutros.Enabled = True
            cbempresa.Text = cbempresa.Items(0).ToString()
            cbempresaoutros.Text = cbempresa.Items(0).ToString()
            cbempresaimporta.Text = cbempresa.Items(0).ToString()
        Else
            ' An empty company table leaves a single hint item in each combo, which also becomes
            ' the shown text.
            cbempresa.Items.Add("Preencha a Empresa")
            cbempresaoutros.Items.Add("Preencha a Empresa")
            cbempresaimporta.Items.Add("Preencha a Empresa")
            cbempresa.Text = cbempresa.Items(0).ToString()
            cbempresaoutros.Text = cbempresa.Items(0).ToString()
            cbempresaimporta.Text = cbempresa.Items(0).ToString()
        End If
    End Sub

    Private Sub carrega_operadora()
        cboperadoras.Items.Clear()
        cboperadoraoutros.Items.Clear()
        var = Form1.operadoras
        ' With no operators loaded, no placeholder is added and the lists stay empty.
        If var.Rows.Count <> 0 Then
            cboperadoras.Items.Add("Selecione")
            cboperadoraoutros.Items.Add("Selecione")
            Dim linha As DataRow
            For i As Integer = 0 To var.Rows.Count - 1
                linha = var.Rows(i)
                cboperadoras.Items.Add(linha("nome"))
                cboperadoraoutros.Items.Add(linha("nome"))
            Next
        End If
    End Sub

    Private Sub marcacao_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused without a message while Panel1 is showing, and with a warning while
        ' the grid holds rows.
        If Panel1.Visible Then
            e.Cancel = True
        End If
        If dgdgrade.Rows.Count > 0 Then
            MessageBox.Show("Se fechar a janela agora com itens já inseridos o agendamento ficará inutilizado. Remova o que foi agendado clicando em cima ou clicando no botão cancelar")
            e.Cancel = True
        End If
    End Sub

    Public Sub carrega_combo2()
        Dim rowsos As DataRow()
        Dim cbproduto As New ArrayList


        cbproduto.Clear()
        rowsos = form1.servicosuper.Select("codigo='02' and sessao='False' and pacote='False' and gift='False'")

        If rowsos.Length <> 0 Then
            ' The id 1000000 marks the placeholder so it can be told apart from real service ids.
            cbproduto.Add(New meusdados(1000000, "Selecione o serviço"))
            For ate = 0 To rowsos.Length - 1
                cbproduto.Add(New meusdados(CInt(rowsos(ate).Item(0)), CStr(rowsos(ate).Item(2))))

            Next
            With cbprod
                .DataSource = cbproduto
                .DisplayMember = "getName"
                .ValueMember = "getId"
            End With

            status = True

        Else
            ' With no matching services, cbprod keeps its previous data source and status is left
            ' unchanged.
            Exit Sub
        End If

    End Sub

    Public Function verifica_num_os() As Object
        var2 = banco.Consulta("select max(idordemservico) from ordemservico")
        Dim resultado As Object
        ' MAX over an empty table returns NULL, so numbering starts at 1; otherwise a maximum of
        ' 41 becomes "41", and late-bound addition turns it into 42.
        If IsDBNull(var2.Rows(0)(0)) Then
            resultado = 1
        Else
            resultado = var2.Rows(0)(0).ToString()
            resultado = resultado + 1
        End If
        Return resultado
    End Function

End Class
