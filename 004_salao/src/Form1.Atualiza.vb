' Holds the main form's menu handlers, its settings load and its polling of shared change
' counters. Most menu handlers read one permission column of the logged user's usuario row and act
' only when it is 1. carregaForm copies the atualiza row into public fields and then reloads
' products and stock. chamaatualizaentradaestoque and atucadproduto raise a counter in atualiza
' and reload locally, while Timer1 reads both counters and reloads whenever the copy held here
' differs, so a change made at one station reaches the others on their next tick. The variables
' var, sql and tabtab are scratch state reused by these methods, each call replacing what the last
' one left.
Imports System.Net.Sockets
Imports System.Runtime.Remoting.Channels
Imports Microsoft.VisualBasic.PowerPacks
Imports MySql.Data.MySqlClient
Imports salao.Form1

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Id of the atualiza row last visited by carregaForm; with several rows it ends as the last
    ''' one visited.
    ''' </summary>
    Public idconfigagenda As Integer
    ''' <summary>
    ''' Value of atualiza.minutos, set by carregaForm; a NULL there throws before this is assigned,
    ''' leaving the previous value.
    ''' </summary>
    Public minutoconfig As Integer
    Public autobaixa As String
    Dim atualiza
    Public estado As String
    ''' <summary>
    ''' Value of atualiza.atualizaagenda, or 3 when that column is NULL.
    ''' </summary>
    Public atualizaagenda As Integer
    ''' <summary>
    ''' Copy of atualiza.numero from carregaForm; unlike numero, nothing else in this part
    ''' overwrites it.
    ''' </summary>
    Public numerointerno
    ''' <summary>
    ''' Product and stock counter as last read or written by this station.
    ''' </summary>
    Public natualizaprodutos
    ''' <summary>
    ''' Counter value Timer1 compares the database against; it is kept equal to natualizaprodutos
    ''' after each load or raise, so this station does not reload its own change a second time.
    ''' </summary>
    Public nretatualizaprod
    ''' <summary>
    ''' Set to atualiza.numero by carregaForm, but chamaatualizaentradaestoque reuses it for the
    ''' stock counter, so after that call it holds the counter instead.
    ''' </summary>
    Public numero
    Dim sql As String
    Public proximidade As DataTable
    ''' <summary>
    ''' True only when the proximidade column is S; NULL or any other value gives False.
    ''' </summary>
    Public alertaproximidade As Boolean
    ''' <summary>
    ''' Scratch result table shared by the counter functions and Timer1; each query replaces it.
    ''' </summary>
    Dim tabtab As DataTable
    ''' <summary>
    ''' Product registration counter compared by Timer1. carregaForm selects cadproduto but does not
    ''' store it here, so this stays Nothing until Timer1 or atucadproduto sets it, and the first
    ''' connected tick with a non-NULL cadproduto therefore sees a difference and calls
    ''' carregacadproduto.
    ''' </summary>
    Dim ncadprodutos

    Friend WithEvents DataGridView1 As DataGridView

    ''' <summary>
    ''' Each menu handler below follows one pattern. It reads a single permission column from the
    ''' usuario row for idlog and opens the module only when that value is 1. Any other value shows
    ''' a warning. If there is no row, or the value is NULL, the conversion throws and is caught
    ''' by the handler.
    ''' </summary>
    Private Sub CONFIGURAÇÕESGERAISToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CONFIGURAÇÕESGERAISToolStripMenuItem.Click
        Try
            ' If var is still Nothing here, Clear throws and the Catch below shows the permission
            ' message.
            var.Clear()
            ' idlog is concatenated into the query text and compared as a quoted string.
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim nrocad As Integer = var.Rows(0)(0)
            If nrocad = 1 Then
                agendaconfig.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error) 'exclamation informação erro pergunta
            End If
        Catch
            ' This is the one outer Catch in this part that shows a message; in the other
            ' permission handlers a failed lookup ends silently.
            MessageBox.Show("Não foi possível verificar a permissão do usuário. Se o problema persistir entre em contato com o suporte", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        rota.Visible = False
    End Sub

    Private Sub VENDASPDVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VENDASPDVToolStripMenuItem.Click
        Try
            var.Clear()
            ' The financeiro column governs sales, billing, open lots and cash flow in this part.
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                ' The inner Try separates a failure while opening the sales module, which gets its
                ' own message, from a failed permission lookup, which the empty outer Catch hides.
                Try
                    ' The caller tag is assigned before Show, so it is already in place when the
                    ' form appears.
                    itensagendados.from = "pdv"
                    itensagendados.Show()
                Catch
                    MessageBox.Show("Não foi possível abrir o módulo de vendas. Se o problema persistir entre em contato com o suporte", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try

    End Sub

    Private Sub CONVERSASToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CONVERSASToolStripMenuItem.Click
        ' Opens with no permission lookup, unlike the menu entries that read usuario.
        Form6.Show()
    End Sub

    Private Sub DASHBOARDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DASHBOARDToolStripMenuItem.Click
        Try
            var.Clear()
            ' The consultas column is shared by most of the query modules here, this dashboard
            ' included.
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                ' Builds the dashboard address from banco.servidor and hands it to the shell,
                ' which opens it in the default browser rather than inside the application.
                System.Diagnostics.Process.Start("http://" & banco.servidor & "/sistema/php/dashboard/")
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try

    End Sub

    Private Sub GERENCIARQRCODToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GERENCIARQRCODToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                qrcod.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub ORÇAMENTOSToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ORÇAMENTOSToolStripMenuItem1.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                pacoteservico.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub PCMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PCMToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                pcmbase.Show()
                ' Abrir runs after Show on every click, so it runs again even when the form is
                ' already open; the same holds for each handler here that calls Abrir.
                pcmbase.Abrir()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub OPERADORASToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OPERADORASToolStripMenuItem.Click
        Try
            var.Clear()
            ' The cadastro column governs this and the other registration forms, such as cost and
            ' revenue centers and bank accounts.
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim nrocad As Integer = var.Rows(0)(0)
            If nrocad = 1 Then
                cadoperadora.Show()
                cadoperadora.Abrir()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error) 'exclamation informação erro pergunta
            End If
        Catch

        End Try
    End Sub

    Private Sub CLIENTESACIONAFÁCILToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CLIENTESACIONAFÁCILToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim nrocad As Integer = var.Rows(0)(0)
            If nrocad = 1 Then
                clienteslote.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error) 'exclamation informação erro pergunta
            End If
        Catch

        End Try

    End Sub

    Private Sub FATURAMENTOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FATURAMENTOToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                ' Any failure while showing faturados is swallowed by this empty Catch, so the
                ' click just does nothing; lotesabertos and fluxo_de_caixa are opened the same
                ' way.
                Try
                    faturados.Show()
                Catch

                End Try
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub PRODUTOSEMESTOQUEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PRODUTOSEMESTOQUEToolStripMenuItem.Click

    End Sub

    Private Sub LOTESABERTOSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LOTESABERTOSToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                Try
                    lotesabertos.Show()
                Catch

                End Try
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Loads agenda, location and counter settings from the atualiza table into the public fields.
    ''' Any exception is reported to the user, and fields not yet reached keep their previous values.
    ''' </summary>
    Private Sub carregaForm()
        Try
            var.Clear()
            var = banco.Consulta("Select id, carregavarprofissional, carregavarcliente,carregavarservico,carregavarcategoria,carregasegundafeira,carregatercafeira,carregaquartafeira,carregaquintafeira,carregasextafeira,carregasabado,carregadomingo,carregaformpag,carregavarprodutoestoque,carregacentrodecusto,carregagrupoestoque,carregaajudante,numero,fala,proximidade,minutos,autobaixa,cidade,estado,atualizaagenda,modo,cadproduto from atualiza")
            Dim dv As DataRow
            ' DataTable.Select filters the rows already fetched; the quoted '0' is converted to
            ' the id column's type for the comparison. If ids 1 and 2 come back in that order, the
            ' loop runs twice and every field ends with row 2's values.
            Dim row As DataRow() = var.Select("id > '0' ")
            Dim a As Object
            For Each dv In row
                numero = dv("numero")
                ' Both copies of the stock counter start equal, so Timer1 sees no change until
                ' another station raises the value in the database.
                natualizaprodutos = dv("carregavarprodutoestoque")
                nretatualizaprod = natualizaprodutos
                ' Only cidade, estado, atualizaagenda and proximidade are checked for NULL. A NULL
                ' in numero, carregavarprodutoestoque, minutos or autobaixa throws, which ends the
                ' load and skips carregavarprodutoestoque.
                minutoconfig = dv("minutos")
                autobaixa = dv("autobaixa")
                If IsDBNull(dv("cidade")) = False Then
                    cidade = dv("cidade")
                Else
                    cidade = ""
                End If
                If IsDBNull(dv("estado")) = False Then
                    estado = dv("estado")
                Else
                    estado = ""
                End If
                If IsDBNull(dv("atualizaagenda")) = False Then
                    atualizaagenda = dv("atualizaagenda")
                Else
                    atualizaagenda = 3
                End If
                idconfigagenda = dv("id")
                numerointerno = dv("numero")
                a = dv("proximidade")
                ' AndAlso stops before the comparison when the value is DBNull, so a NULL gives
                ' False rather than reaching the string comparison.
                If Not IsDBNull(a) AndAlso a = "S" Then
                    alertaproximidade = True
                Else
                    alertaproximidade = False
                End If
            Next
            ' Runs once after the loop, even when no row matched and the fields kept their old
            ' values.
            carregavarprodutoestoque() ' carrega produtos e estoque JUNTOS
        Catch
            MessageBox.Show("Não foi possível carregar as configurações. Se o problema persistir entre em contato com o suporte", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick

    End Sub
    ''' <summary>
    ''' Declared as a Function but assigns no return value, so callers get Nothing; its effect is
    ''' the raised counter and the local reload.
    ''' </summary>
    Public Function chamaatualizaentradaestoque()
        ' The select takes whichever row comes first, with no filter, while the update below
        ' targets id 1; both hit the same row when atualiza holds only that row.
        sql = "Select carregavarprodutoestoque from atualiza"
        tabtab = banco.Consulta(sql)
        ' No Try surrounds this: an empty atualiza makes Rows(0) throw to the caller.
        numero = tabtab.Rows(0)(0)
        ' Example: a stored 41 becomes 42, is written back and copied to nretatualizaprod, so this
        ' station's Timer1 then finds 42 in both places and skips a second reload.
        numero = numero + 1
        natualizaprodutos = numero
        sql = "update atualiza set  carregavarprodutoestoque='" & natualizaprodutos & "' where id='1'"
        nretatualizaprod = natualizaprodutos
        banco.EXECUTAR_COMANDO(sql)
        carregavarprodutoestoque()
    End Function
    Public Function atucadproduto()
        sql = "Select cadproduto from atualiza"
        tabtab = banco.Consulta(sql)
        ' Same read, raise and write as chamaatualizaentradaestoque, for cadproduto; keeping the
        ' raised value in ncadprodutos stops Timer1 from treating it as another station's change.
        ncadprodutos = tabtab.Rows(0)(0)
        ncadprodutos = ncadprodutos + 1
        sql = "update atualiza set  cadproduto='" & ncadprodutos & "' where id='1'"
        banco.EXECUTAR_COMANDO(sql)
        carregacadproduto()
    End Function

    ''' <summary>
    ''' Every 30 seconds a look at the atualiza row: whether the database answers shows CONECTADO
    ''' or SEM CONEXÃO with picoff, and a counter another station raised (chamaatualizaentradaestoque,
    ''' atucadproduto) reloads what it stands for, as those raise it here.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' consulta is used here rather than banco.Consulta; a Nothing result and an empty table
        ' both count as no connection.
        tabtab = consulta("Select carregavarprodutoestoque, cadproduto from atualiza")
        Dim conectado As Boolean = tabtab IsNot Nothing AndAlso tabtab.Rows.Count > 0
        ' Exactly one of the two labels shows at a time, with picoff following the disconnected
        ' one.
        lblconexao.Visible = conectado
        lblconexao2.Visible = Not conectado
        picoff.Visible = Not conectado
        ' Leaving here keeps the counter checks below from indexing a missing row.
        If Not conectado Then Exit Sub
        ' Values are compared as text. With 42 in the database and 41 stored here, "42" differs
        ' from "41", so the stock data reloads and 42 is kept. Before carregaForm sets
        ' nretatualizaprod it is Nothing, Convert.ToString gives an empty string, and any non-NULL
        ' value triggers a reload.
        If tabtab.Rows(0)(0).ToString <> Convert.ToString(nretatualizaprod) Then
            natualizaprodutos = tabtab.Rows(0)(0)
            nretatualizaprod = natualizaprodutos
            carregavarprodutoestoque()
        End If
        If tabtab.Rows(0)(1).ToString <> Convert.ToString(ncadprodutos) Then
            ncadprodutos = tabtab.Rows(0)(1)
            carregacadproduto()
        End If
    End Sub

    Private Sub CHECKLISTVEICULOSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CHECKLISTVEICULOSToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                checklist.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub FLUXODECAIXAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FLUXODECAIXAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                Try
                    fluxo_de_caixa.Show()
                Catch

                End Try
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub CONTASARECEBERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CONTASARECEBERToolStripMenuItem.Click
        Try
            var.Clear()
            ' Contas a Receber is governed by its own contas column rather than by financeiro.
            var = banco.Consulta("Select contas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                contas_receber.Show()
                contas_receber.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Contas a Receber", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub CADASTRODECENTRODECUSTOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CADASTRODECENTRODECUSTOToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim nrocad As Integer = var.Rows(0)(0)
            If nrocad = 1 Then
                cad_centro_de_custo.Show()
                cad_centro_de_custo.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para realizar Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub CADASTRODECENTRODERECEITAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CADASTRODECENTRODERECEITAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim nrocad As Integer = var.Rows(0)(0)
            If nrocad = 1 Then
                centrodereceita.Show()
                centrodereceita.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para realizar Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub CADASTRODEBANCÁRIAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CADASTRODEBANCÁRIAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim nrocad As Integer = var.Rows(0)(0)
            If nrocad = 1 Then
                cdbancaria.Show()
                cdbancaria.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para realizar Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub CONSULTACOMISSÕESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CONSULTACOMISSÕESToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                com.Show()
                com.Abrir()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub RASTREAMENTOToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RASTREAMENTOToolStripMenuItem1.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                ' The origin tag is set before Show, as with itensagendados.from.
                Frmpro.origem2 = "form1"
                Frmpro.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ORDEMSERVIÇORASTREAMENTOToolStripMenuItem1.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                Exit Sub
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub PONTOELETRÔNICOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PONTOELETRÔNICOToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                tela_ponto.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub LOGDEENVIOSACLIENTESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LOGDEENVIOSACLIENTESToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                log_disparo_clientes.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub AVALIAÇÔESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AVALIAÇÔESToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim nrofin As Integer = var.Rows(0)(0)
            If nrofin = 1 Then
                avaliacao.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Whatever text sits in column 1 of the double-clicked row is passed to Process.Start,
        ' which opens it through the shell. A header double-click gives RowIndex -1 and Item
        ' throws, and a NULL cell fails in CStr; nothing here catches either.
        Dim link = DataGridView1.Item(1, e.RowIndex).Value
        Diagnostics.Process.Start(CStr(link))
    End Sub

    Private Sub txtosdia_Click(sender As Object, e As EventArgs) Handles txtosdia.Click

    End Sub
End Class
