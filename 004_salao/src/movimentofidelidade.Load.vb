' Sets up the movement form on load by hiding optional filter controls, setting both dates to
' today and filling the combo boxes. Company names come from Form1, which must refresh its empresa
' table first. The financial panels and the total appear only when Form1.permifinanceiro is "1".
Partial Public Class movimentofidelidade
    Inherits System.Windows.Forms.Form

    Private Sub movimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picfoto.Visible = False
        Panel1.Visible = False
        picempresa.Visible = False
        cboperadora.Visible = False
        combocidade.Visible = False
        piccidade.Visible = False
        pictipo.Visible = False
        picaditivo.Visible = False
        cbtipoentrada.Visible = False
        picservico.Visible = False
        piccliente.Visible = False
        picprofissional.Visible = False
        picprodutos.Visible = False
        ComboBox1.Visible = False
        datainicial.Text = Date.Now.ToShortDateString
        datafinal.Text = Date.Now.ToShortDateString
        carrega_combo()
        carrega_combo2()
        carrega_combo3()
        carrega_combo4()
        carrega_operadora()
        carrega_empresa()
        vis1.Visible = False
        vis11.Visible = False
        vis2.Visible = False
        vis22.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False

        ' Compared as the string "1"; any other value, including empty, hides the four vis panels
        ' and the total.
        If Form1.permifinanceiro = "1" Then
            vis1.Visible = True
            vis11.Visible = True
            vis2.Visible = True
            vis22.Visible = True
            total.Visible = True
        Else
            vis1.Visible = False
            vis11.Visible = False
            vis2.Visible = False
            vis22.Visible = False
            total.Visible = False
        End If
    End Sub
    Private Sub carrega_empresa()
        Dim tble As DataTable
        ' chamaempresa runs first so that Form1.empresa holds current rows before they are copied.
        Form1.chamaempresa()
        cbempresa.Items.Clear()
        tble = Form1.empresa
        If tble.Rows.Count <> 0 Then
            ' The placeholder goes only into cbempresa, so three companies give cbempresa four
            ' items and comboempresa three, yet both combos show "Selecione".
            cbempresa.Items.Add("Selecione")
            For x As Integer = 0 To tble.Rows.Count - 1
                Dim rw As DataRow = tble.Rows(x)
                cbempresa.Items.Add(rw.Item("empresa"))
                comboempresa.Items.Add(rw.Item("empresa"))
            Next
            cbempresa.Enabled = True
            cbempresa.Text = cbempresa.Items(0).ToString
            comboempresa.Text = cbempresa.Items(0).ToString
        Else
            ' With no rows, this prompt becomes the only cbempresa item and the text shown in both
            ' combos.
            cbempresa.Items.Add("Preencha a Empresa")
            cbempresa.Text = cbempresa.Items(0).ToString
            comboempresa.Text = cbempresa.Items(0).ToString
        End If
    End Sub
    Private Sub mostranumero()
        ' For example, 5 grid rows give "5 encontrado(s)".
        txttotal.Text = grademovimento.Rows.Count & " encontrado(s)"
    End Sub
    Public Sub Abrir()
        ' The window is reset to Normal only when maximizing is disabled; either way it is
        ' activated.
        If Not Me.MaximizeBox Then
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
        Else
            Me.Activate()
        End If
    End Sub

End Class
