' Load handler of the product registration form: it hides the optional panels and controls, then
' uses the shared status value to choose which product row to show. When status is 0, it picks the
' highest idproduto among Form1.servicosuper rows with codigo '02'. Otherwise it looks up that id,
' reading inactive products from the database when ativo is not "normal". The match is left in
' linhas before mostrar_dados is called.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System
Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    Sub cadastroproduto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        LinkLabel1.Visible = True
        panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = False
        GroupBox12.Visible = False
        txtnumprodu.Visible = False
        labelnumprodu.Visible = False
        lblgift.Visible = False

        txtservcomum.Visible = False
        lbtitsessao.Visible = False
        lbtitpacote.Visible = False
        lbselecione3.Visible = False
        lbcomum.Visible = False
        aditivos.Visible = False
        rdbcomum.Visible = False
        lbSELECIONE.Visible = False
        lbpacote.Visible = False
        lbsessao.Visible = False
        lbselecione2.Visible = False
        rdbpacote.Visible = False
        rdbsessao.Visible = False
        rdbgift.Visible = False
        numeric.Visible = False
        cbpacote.Visible = False
        picSELECIONE.Visible = False
        txtid.Enabled = False
        txtid.Visible = False
        txtaditivos.Visible = False
        txtpreco.Text = Format(txtpreco.Text, "0.00")

        If status = 0 Then
            Dim resultado3
            ' Compute returns the largest idproduto among codigo '02' rows, and the Select below
            ' fetches that row. If no such row exists, the filter matches nothing and the
            ' not-found branch runs.
            resultado3 = Form1.servicosuper.Compute("max(idproduto)", "codigo = '02'")
            linhas = Form1.servicosuper.Select("idproduto =  '" & resultado3 & "' and codigo='02'")
            If linhas.Length = 0 Then
                txtnumproduto.Text = "Produto não localizado"
                txtloc.Text = ""
                textocod.Text = ""
                textapresentacao.Text = ""
                TextBox2.Focus()
                Exit Sub
            End If
            mostrar_dados()
        Else
            If ativo = "normal" Then
                linhas = Form1.servicosuper.Select("idproduto =  '" & status & "' and codigo='02'")
            Else
                ' Inactive products are read straight from the database rather than from the
                ' shared table.
                sql = "select *from produtos where ativo='False' and idproduto =  '" & status & "'"
                Dim tabela = banco.Consulta(sql)
                linhas = tabela.Select("ativo='False' and pacote='False' and sessao='False' and aditivos='False'")
                ' Resetting ativo makes the next load use the shared table again. Exiting here
                ' skips the codigo fallback below.
                ativo = "normal"
                mostrar_dados()
                Exit Sub

            End If
            If linhas.Length = 0 Then


                ' When no codigo '02' row has this id, the same id is tried with any other codigo.
                linhas = Form1.servicosuper.Select("idproduto =  '" & status & "' and codigo <> '02'")

                If linhas.Length = 0 Then
                    ' With no match at all, TabPage1 is cleared, and mostrar_dados still runs
                    ' below with the empty linhas.
                    util.Limpar_tela(TabPage1)


                Else
                    mostrar_dados()
                    txtdescricao.Focus()
                End If
            End If
            mostrar_dados()
        End If
    End Sub

End Class
