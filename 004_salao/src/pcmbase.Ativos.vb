' Manages a form's sectors, assets and a weekly maintenance grid, all stored in MySQL through the
' banco helper. Sector inserts and deletes run SQL built here and then rerun pcmbase_Load. Asset
' saves copy the form fields into pcm and call incluir, alterar or excluir, depending on whether
' idativo holds an id. carregaequipopcm must run before an equipment is picked, because it stores
' the client id in idclicpm, which cbequipocpm_SelectedIndexChanged needs to find the asset id.
' colorir adds one grid row per click and colors its week columns, using GetWeekStartDate for the
' tooltips. The shared var and varconsulta fields hold whichever query ran last.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Data.Common
Imports System.Globalization

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Client id from the last carregaequipopcm call, kept so a later equipment choice is looked up
    ''' only among that client's assets.
    ''' </summary>
    Private idclicpm As Integer

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim sql, valor(4)
        ' Either box being empty ends the click with no message. A name made only of spaces passes
        ' this test and reaches the message below.
        If txtinputsetores.Text = "" Or txtinputdepartamento.Text = "" Then
            Return
        ElseIf txtinputsetores.Text.Trim() = "" Then
            MessageBox.Show("PREENCHA O NOME/SETOR/ANDAR/SALA/BAIA", "IDENTIFICAÇÃO DE LOCAL", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf txtinputdepartamento.Text = "" Then
            MessageBox.Show("PREENCHA O DEPARTAMENTO", "DEPARTAMENTO", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The insert is built from the five valor pieces in order. Both texts go through
            ' MySqlHelper.EscapeString, so a quote typed in a name stays inside the string
            ' literal.
            valor(0) = "insert into setoresativos (nome,departamento) values ('"
            valor(1) = MySqlHelper.EscapeString(txtinputsetores.Text)
            valor(2) = "','"
            valor(3) = MySqlHelper.EscapeString(txtinputdepartamento.Text)
            valor(4) = "')"

            sql = valor(0) & valor(1) & valor(2) & valor(3) & valor(4)

            banco.EXECUTAR_COMANDO(sql)
            MessageBox.Show("REGISTRO CADASTRADO COM SUCESSO", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
            ' The boxes are cleared before pcmbase_Load runs again with the click's own arguments.
            txtinputdepartamento.Text = ""
            txtinputsetores.Text = ""
            Call pcmbase_Load(sender, e)
        End If

    End Sub

    Private Sub gradesetores_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradesetores.CellContentClick
        ' Column 3 is the remove column. The double-click handler below skips that column, so the
        ' two actions never overlap.
        If e.ColumnIndex = 3 Then
            ' The id comes from the first cell of the current row, not from e.RowIndex.
            Dim id = gradesetores.CurrentRow.Cells(0).Value
            Dim result = MessageBox.Show("DESEJA MESMO REMOVER O REGISTRO? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                Dim sql = "delete from setoresativos where idsetor ='" & MySqlHelper.EscapeString(Convert.ToString(id)) & "' "
                banco.EXECUTAR_COMANDO(sql)
                MessageBox.Show("REGISTRO REMOVIDO COM SUCESSO")
                Call pcmbase_Load(sender, e)
            End If
        End If
    End Sub

    Private Sub gradesetores_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradesetores.CellDoubleClick
        If e.ColumnIndex <> 3 Then
            Dim id = gradesetores.CurrentRow.Cells(0).Value
            ' Nine columns come back in a fixed order and are read below by position 0 to 8. The
            ' join to clientes returns a sector only when its idcliente matches a client.
            var = banco.Consulta("select setoresativos.idsetor,setoresativos.nome,setoresativos.departamento,setoresativos.ocupantes,setoresativos.areaclimatizada,setoresativos.cargatermica,setoresativos.eletronicos,setoresativos.idcliente,clientes.nome from setoresativos,clientes  where idsetor='" & MySqlHelper.EscapeString(Convert.ToString(id)) & "' and clientes.id=setoresativos.idcliente")

            idsetor.Text = var.Rows(0).Item(0).ToString()
            txtinputsetores.Text = var.Rows(0).Item(1).ToString()
            txtinputdepartamento.Text = var.Rows(0).Item(2).ToString()
            txtocupantes.Text = var.Rows(0).Item(3).ToString()
            txtarea.Text = var.Rows(0).Item(4).ToString()

            ' An empty thermal load shows as 0. Otherwise Int rounds the number down, so 12.7
            ' shows as 12.
            If var.Rows(0).Item(5).ToString = "" Then
                txtcarga.Text = 0
            Else
                txtcarga.Text = Int(var.Rows(0).Item(5).ToString())
            End If

            txteletronico.Text = var.Rows(0).Item(6).ToString()
            txtidclisetor.Text = var.Rows(0).Item(7).ToString()
            txtclisetores.Text = var.Rows(0).Item(8).ToString()

            '--  FORMATAR "AVISO DE VAZIO"

            If txtocupantes.Text = "" Then txtocupantes.Text = 0
            ' Blank numeric fields are shown as 0 rather than left empty.
            If txtarea.Text = "" Then txtarea.Text = 0
            If txteletronico.Text = "" Then txteletronico.Text = 0

        End If
    End Sub

    '======================================BARRA DE TOOLS DO EQUIPAMENTO
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        ' Unlike the clear in ToolStripButton1_Click, this also empties idativo, so the next save
        ' goes down the insert path.
        idativo.Text = ""
        nomeativo.Text = ""
        numeroativo.Text = ""
        serieativo.Text = ""
        transporteativo.Text = ""
        operacaoativo.Text = ""
        manutencaoativo.Text = ""
        armazenagemativo.Text = ""
        compraativo.Text = ""
        origemativo.Text = ""
        tagativo.Text = ""
        cbcriticidade.Text = "SELECIONE"
        cblocal.Text = "SELECIONE"
        necessidadeativo.Text = ""
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click

        ' An empty idativo means a new asset, checked for name and client and then inserted. Any
        ' other value updates that id.
        If idativo.Text = "" Then
            If nomeativo.Text = "" Then
                MessageBox.Show("PREENCHA O NOME DO ATIVO")
                Return
            End If
            If txtclicadastro.Text = "" Then
                MessageBox.Show("SELECIONE O CLIENTE")
                Return
            End If

            pcm.M_nome = nomeativo.Text
            pcm.M_numero = numeroativo.Text
            pcm.M_serie = serieativo.Text
            pcm.M_transporte = transporteativo.Text
            pcm.M_operacao = operacaoativo.Text
            pcm.M_manutencao = manutencaoativo.Text
            pcm.M_armazenagem = armazenagemativo.Text
            pcm.M_compra = compraativo.Text
            pcm.M_origem = origemativo.Text
            pcm.M_tag = tagativo.Text
            pcm.M_criticidade = cbcriticidade.Text
            pcm.M_necessidade = necessidadeativo.Text
            ' The location is taken from cblocal2, the sector list filled by carregacadsetores and
            ' carregaequipopcm, not from cblocal.
            pcm.M_local = cblocal2.Text
            pcm.M_idcliente = txtidcadastro.Text
            pcm.M_nomecli = txtclicadastro.Text

            pcm.incluir()

            ' After an insert, idativo and cblocal2 are not touched. Only the typed fields and
            ' criticality are reset.
            nomeativo.Text = ""
            numeroativo.Text = ""
            serieativo.Text = ""
            transporteativo.Text = ""
            operacaoativo.Text = ""
            manutencaoativo.Text = ""
            armazenagemativo.Text = ""
            compraativo.Text = ""
            origemativo.Text = ""
            tagativo.Text = ""
            cbcriticidade.Text = "SELECIONE"
            necessidadeativo.Text = ""

        Else

            ' The update path copies the same fields as the insert path plus the id, without the
            ' name and client checks.
            pcm.M_idativo = idativo.Text
            pcm.M_nome = nomeativo.Text
            pcm.M_numero = numeroativo.Text
            pcm.M_serie = serieativo.Text
            pcm.M_transporte = transporteativo.Text
            pcm.M_operacao = operacaoativo.Text
            pcm.M_manutencao = manutencaoativo.Text
            pcm.M_armazenagem = armazenagemativo.Text
            pcm.M_compra = compraativo.Text
            pcm.M_origem = origemativo.Text
            pcm.M_tag = tagativo.Text
            pcm.M_criticidade = cbcriticidade.Text
            pcm.M_necessidade = necessidadeativo.Text
            pcm.M_local = cblocal2.Text
            pcm.M_idcliente = txtidcadastro.Text
            pcm.M_nomecli = txtclicadastro.Text

            pcm.alterar()

        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        ' idativo is left as it is, so saving after this clear still updates the loaded asset, now
        ' with blank fields.
        nomeativo.Text = ""
        numeroativo.Text = ""
        serieativo.Text = ""
        transporteativo.Text = ""
        operacaoativo.Text = ""
        manutencaoativo.Text = ""
        armazenagemativo.Text = ""
        compraativo.Text = ""
        origemativo.Text = ""
        tagativo.Text = ""
        cbcriticidade.Text = "SELECIONE"
        cblocal.Text = "SELECIONE"
        necessidadeativo.Text = ""
        nomeativo.Focus()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        ' With no asset loaded, nothing happens. Answering No also exits without clearing
        ' anything.
        If idativo.Text <> "" Then
            Dim result = MessageBox.Show("DESEJA MESMO REMOVER O REGISTRO? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                pcm.M_idativo = idativo.Text
                ' The id is set on pcm before excluir, and the fields are cleared only after it
                ' returns.
                pcm.excluir()
                idativo.Text = ""
                nomeativo.Text = ""
                numeroativo.Text = ""
                serieativo.Text = ""
                transporteativo.Text = ""
                operacaoativo.Text = ""
                manutencaoativo.Text = ""
                armazenagemativo.Text = ""
                compraativo.Text = ""
                origemativo.Text = ""
                tagativo.Text = ""
                cbcriticidade.Text = "SELECIONE"
                cblocal.Text = "SELECIONE"
                necessidadeativo.Text = ""

                MessageBox.Show("REGISTRO REMOVIDO COM SUCESSO")
            Else
                Return
            End If
        End If


    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        frmpesquisaativo.Show()
    End Sub

    Private Sub colorir()
        ' Verifica qual é o valor de numfre.Value e atribui um valor à variável "cor"
        Dim cor As Color
        ' The color is chosen by the frequency value. Values 1 to 8 each have their own color, and
        ' any other value falls to Peru.
        If numfre.Value = 1 Then
            cor = Color.PaleVioletRed
        ElseIf numfre.Value = 2 Then
            cor = Color.Orange
        ElseIf numfre.Value = 3 Then
            cor = Color.SkyBlue
        ElseIf numfre.Value = 4 Then
            cor = Color.SteelBlue
        ElseIf numfre.Value = 5 Then
            cor = Color.LightSalmon
        ElseIf numfre.Value = 6 Then
            cor = Color.Red
        ElseIf numfre.Value = 7 Then
            cor = Color.Tan
        ElseIf numfre.Value = 8 Then
            cor = Color.DarkSeaGreen
        Else
            cor = Color.Peru
        End If

        ' Pega o número de parcelas e a frequência em dias
        Dim parcelas As Integer = Convert.ToInt32(numsem.Value)
        ' numsem gives how many marks to place and numfre gives the gap between them in weeks.
        Dim frequencia As Integer = Convert.ToInt32(numfre.Value)
        ' Define a data inicial
        Dim inicio As DateTime = calendapcm.Value
        'Sub rotina para pegar número da semana
        Dim cultura As CultureInfo = CultureInfo.CurrentCulture
        Dim numeroSemana As Integer = cultura.Calendar.GetWeekOfYear(inicio, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
        ' Week 53 is folded into 52, so the column index stays within weeks 1 to 52.
        If numeroSemana = 53 Then
            numeroSemana = 52
        End If
        Dim datainicial
        Dim DataFinal As Date

        ' Define a nova data
        Dim novaData

        Dim diferenca

        ' The gap in days, so a frequency of 2 advances the date by 14 days per mark.
        diferenca = frequencia * 7
        novaData = parcelas
        ' Adiciona uma linha
        Dim row As String() = {"1", cblocal.Text, cbequipocpm.Text, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
        gridcpm.Rows.Add(row)
        Dim listadatas As New ArrayList()
        ' The index of the row just added, which is the row every mark of this call goes to.
        Dim indiceDatas As Integer = gridcpm.Rows.Count - 1
        ' Example: a start in week 10 with frequency 2 and 3 marks paints weeks 10, 12 and 14,
        ' which are columns 12, 14 and 16.
        For i As Integer = 0 To novaData - 1
            'soma em cada semana posterior
            numeroSemana = cultura.Calendar.GetWeekOfYear(inicio, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
            ' CÓDIGO PARA PREENCHIMENTO
            If numeroSemana = 53 Then
                numeroSemana = 52
            End If

            ' The week number is read before the date moves on, so the first mark lands on the
            ' start week itself.
            inicio = inicio.AddDays(diferenca)
            gridcpm.Item(numeroSemana + 2, indiceDatas).Style.BackColor = cor
            ' Subtracting the gap again gives back the date that was just marked. A January date
            ' in week 52 belongs to the previous year's week, so the year is lowered by one before
            ' the Monday is looked up.
            Dim anoSemana As Integer = inicio.AddDays(-frequencia * 7).Year
            If numeroSemana >= 52 AndAlso inicio.AddDays(-frequencia * 7).Month = 1 Then anoSemana -= 1
            datainicial = Me.GetWeekStartDate(numeroSemana, anoSemana)
            DataFinal = datainicial.AddDays(6)
            ' The tooltip shows that week's Monday and the Sunday six days later.
            gridcpm.Item(numeroSemana + 2, indiceDatas).ToolTipText = "Semana se inicia Seg: " & datainicial & " | " & "Finaliza Dom: " & DataFinal

        Next i


    End Sub

    Public Sub titica()
        ' The grouping gives one row per equipment. Columns 2, 1 and 55 are read by position into
        ' the search, department and preparation combos, and the client combo lists the distinct
        ' names of clients that have rows in cpmativos.
        var = banco.Consulta("select * from cpmativos group by equipamento order by equipamento")
        varconsulta = banco.Consulta("select distinct nome from clientes,cpmativos where clientes.id = cpmativos.idcliente")
        cbdepto.Items.Clear()
        cbbusca.Items.Clear()
        cbempresa.Items.Clear()
        cbelaboracao.Items.Clear()

        For i As Integer = 0 To var.Rows.Count - 1
            Dim lista As String = var.Rows(i).Item(2).ToString()
            cbbusca.Items.Add(lista)
            Dim lista2 As String = var.Rows(i).Item(1).ToString()
            cbdepto.Items.Add(lista2)
            Dim lista3 As String = var.Rows(i).Item(55).ToString()
            cbelaboracao.Items.Add(lista3)
        Next

        For i As Integer = 0 To varconsulta.Rows.Count - 1
            Dim listacli As String = varconsulta.Rows(i).Item(0).ToString()
            cbempresa.Items.Add(listacli)
        Next

    End Sub

    ''' <summary>
    ''' Gives the Monday of a numbered week in a given year. colorir calls it with its folded week
    ''' number and corrected year to build the tooltip dates.
    ''' </summary>
    Private Function GetWeekStartDate(ByVal weekNumber As Integer, ByVal year As Integer) As Date
        Dim startDate As New Date(year, 1, 4)

        ' This adds whole weeks to January 4, which always lies in week 1.
        Dim firstWeekDate As Date = DateAdd(DateInterval.WeekOfYear, weekNumber - 1, startDate)
        ' DayOfWeek counts Sunday as 0. This moves any day back to the Monday of its week. If
        ' January 4 is a Saturday (6), the result is January 4 minus 5
        ' days.
        Return DateAdd(DateInterval.Day, -((CInt(firstWeekDate.DayOfWeek) + 6) Mod 7), firstWeekDate)
    End Function

    ''' <summary>
    ''' Stores idcli for the equipment lookup, then refills the equipment and both sector combos for
    ''' that client. Each combo is disabled first and enabled again only if its query returns rows.
    ''' cblocal2 is cleared but never disabled here.
    ''' </summary>
    Public Function carregaequipopcm(ByVal idcli As Integer)
        'carrega equipamentos
        idclicpm = idcli
        cbequipocpm.Items.Clear()
        cblocal.Items.Clear()
        cblocal2.Items.Clear()
        cbequipocpm.Enabled = False
        cblocal.Enabled = False

        var = banco.Consulta("select * from ativos where idcliente='" & idcli & "' order by nome")
        If var.Rows.Count > 0 Then
            cbequipocpm.Enabled = True
            For i As Integer = 0 To var.Rows.Count - 1
                Dim lista As String = var.Rows(i).Item(1).ToString()
                cbequipocpm.Items.Add(lista)
            Next

        End If
        var = banco.Consulta("select idsetor, nome as Nome,departamento as Departamento from setoresativos  where idcliente='" & idcli & "' order by nome")
        'CARREGA SETORES
        If var.Rows.Count > 0 Then
            cblocal.Enabled = True
            For i As Integer = 0 To var.Rows.Count - 1
                ' Sector entries read "nome | departamento", the same form used in
                ' carregacadsetores.
                Dim combinacao As String = var.Rows(i).Item(1).ToString() & " | " & var.Rows(i).Item(2).ToString()
                cblocal.Items.Add(combinacao)
                cblocal2.Items.Add(combinacao)
            Next
        End If

    End Function
    Public Function carregacadsetores(ByVal idcli As Integer)
        'carrega setores

        cblocal2.Items.Clear()
        ' Fills only cblocal2. It enables the combo when sectors exist but never disables it when
        ' none do.
        var = banco.Consulta("select idsetor, nome as Nome,departamento as Departamento from setoresativos  where idcliente='" & idcli & "' order by nome")
        If var.Rows.Count > 0 Then
            cblocal2.Enabled = True
            For i As Integer = 0 To var.Rows.Count - 1
                Dim combinacao As String = var.Rows(i).Item(1).ToString() & " | " & var.Rows(i).Item(2).ToString()
                cblocal2.Items.Add(combinacao)
            Next
        End If

    End Function

    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        ' Tabs 1 and 4 do nothing. Tab 2 refills the search combos the same way titica does, and
        ' tab 3 loads the client logo.
        If TabControl1.SelectedIndex = 4 Then
            Return
        End If

        If TabControl1.SelectedIndex = 1 Then
            Return
        End If

        If TabControl1.SelectedIndex = 2 Then
            var = banco.Consulta("select * from cpmativos group by equipamento order by equipamento")
            varconsulta = banco.Consulta("select distinct nome from clientes,cpmativos where clientes.id = cpmativos.idcliente")
            cbdepto.Items.Clear()
            cbbusca.Items.Clear()
            cbempresa.Items.Clear()
            cbelaboracao.Items.Clear()

            For i As Integer = 0 To var.Rows.Count - 1
                Dim lista As String = var.Rows(i).Item(2).ToString()
                cbbusca.Items.Add(lista)
                Dim lista2 As String = var.Rows(i).Item(1).ToString()
                cbdepto.Items.Add(lista2)
                Dim lista3 As String = var.Rows(i).Item(55).ToString()
                cbelaboracao.Items.Add(lista3)
            Next

            For i As Integer = 0 To varconsulta.Rows.Count - 1
                Dim listacli As String = varconsulta.Rows(i).Item(0).ToString()
                cbempresa.Items.Add(listacli)
            Next


        End If


        If TabControl1.SelectedIndex = 3 Then
            Dim logo As Byte()
            ' The query runs before idec is checked. Because it crosses clientes with cpmativos,
            ' it returns rows only when cpmativos has at least one row.
            varconsulta = banco.Consulta("select distinct nome,logo from clientes,cpmativos where clientes.id = '" & MySqlHelper.EscapeString(idec.Text) & "'")
            If idec.Text = "" Then
                Panel3.Visible = True
            Else
                ' A missing row or a null logo leaves logo as Nothing, since the empty Catch
                ' ignores the error, and the picture is then cleared below.
                Try
                    If IsDBNull(varconsulta.Rows(0).Item(1)) = False Then
                        logo = varconsulta.Rows(0).Item(1)
                    End If
                Catch

                End Try
                ' With no logo, PictureBox1 is cleared.
                If logo Is Nothing Then
                    PictureBox1.Image = Nothing
                Else
                    ' The stored bytes are decoded as an image through a memory stream over the
                    ' array.
                    Dim ms As IO.MemoryStream = New IO.MemoryStream(logo)
                    PictureBox1.Image = System.Drawing.Bitmap.FromStream(ms)
                End If
                ' With a client id present, the logo area is shown, Panel3 is hidden and btlogo
                ' appears.
                Panel3.Visible = False
                btlogo.Visible = True

            End If
        End If


    End Sub
    Private Sub cbequipocpm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbequipocpm.SelectedIndexChanged
        ' The lookup uses the name within the client whose equipment was loaded. A name with no
        ' match leaves no row for Rows(0).
        var = banco.Consulta("select idativo  from ativos where nome= '" & MySqlHelper.EscapeString(cbequipocpm.Text) & "' and idcliente='" & idclicpm & "'")
        ' The id of the chosen asset goes into txtidativo.
        txtidativo.Text = var.Rows(0).Item(0).ToString()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' "SELECIONE" is the placeholder text. Every other click adds one more row to gridcpm
        ' through colorir.
        If cbequipocpm.Text = "SELECIONE" Then
            MessageBox.Show("VOCÊ PRECISA SELECIONAR UM EQUIPAMENTO")
        Else
            colorir()
        End If
    End Sub

End Class
