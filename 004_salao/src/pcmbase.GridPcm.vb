' Grid handlers for this form: one deletes a maintenance-plan record and its dependent rows after
' confirmation, and the other either builds a report or fills a detail tab with client, company,
' sector and asset data. Both read the row's id from column 0 and run SQL through banco. The
' double-click handler shares the form-level fields var, var2, idcliente and pcmrel. The report
' path fills pcmrel through array before binding it to the report in frmimp.
Imports MySql.Data.MySqlClient

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns any value into text with Convert.ToString and escapes it with
    ''' MySqlHelper.EscapeString, so it can sit inside a single-quoted SQL literal; Nothing becomes
    ''' an empty string.
    ''' </summary>
    Private Shared Function sqltexto(valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    Private Sub dgdpcm_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdpcm.CellContentClick

        ' Commits any pending cell edit first, so the values read below match what the user sees.
        dgdpcm.CommitEdit(DataGridViewDataErrorContexts.Commit)
        ' Column 63 acts as the delete button for the row.
        If e.ColumnIndex = 63 Then
            Dim idat = dgdpcm.CurrentRow.Cells(0).Value
            If MessageBox.Show("DESEJA MESMO REMOVER O CPM? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim val
                ' The same id from column 0 is removed from five tables, each as a separate
                ' command: cpmativos by idcpm, cpmexecutados by idativo, and the three periodic
                ' tables by idcpm.
                val = "delete from cpmativos where idcpm ='" & sqltexto(idat) & "' "
                banco.EXECUTAR_COMANDO(val)
                val = "delete from cpmexecutados where idativo ='" & sqltexto(idat) & "' "
                banco.EXECUTAR_COMANDO(val)
                val = "delete from mensalpmoc where idcpm ='" & sqltexto(idat) & "' "
                banco.EXECUTAR_COMANDO(val)
                val = "delete from trimestralpmoc where idcpm ='" & sqltexto(idat) & "' "
                banco.EXECUTAR_COMANDO(val)
                val = "delete from semestralpmoc where idcpm ='" & sqltexto(idat) & "' "
                banco.EXECUTAR_COMANDO(val)
                MessageBox.Show("REGISTRO REMOVIDO COM SUCESSO")
            Else
                ' Declining leaves both the database and the grid row untouched.
                Exit Sub
            End If

            ' The grid row is removed only after all five deletes have been issued, so the grid is
            ' not reloaded.
            dgdpcm.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub


    Private Sub dgdpcm_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdpcm.CellDoubleClick
        Dim true1 As Integer = 0
        Dim true2 As Integer = 0

        Dim coluna As Integer = e.ColumnIndex
        Dim valor = dgdpcm.CurrentCell.Value
        Dim idorig = dgdpcm.CurrentRow.Cells(0).Value
        Dim valcell As Object = dgdpcm.CurrentCell.Style.BackColor.Name
        ' Clicks on the row header give a negative column index and end here before the column
        ' header lookup.
        If coluna < 0 Then Exit Sub
        Dim valcolun As Object = dgdpcm.Columns(coluna).HeaderText
        Dim idativo = dgdpcm.CurrentRow.Cells(3).Value
        Dim tipo = dgdpcm.CurrentRow.Cells(4).Value
        ' idcliente is form-level state, and the detail queries below also use it.
        idcliente = dgdpcm.CurrentRow.Cells(5).Value
        idec.Text = idcliente
        Dim idsetori = dgdpcm.CurrentRow.Cells(6).Value
        Dim valtitulo As Object = dgdpcm.CurrentCell.ToolTipText
        If coluna = 1 Then
            pcmrel.Clear()
            Dim idcp As Integer

            ' Column 1 builds a report that compares one record's active flags with its executed
            ' flags.
            idcp = dgdpcm.CurrentRow.Cells(0).Value
            var = banco.Consulta("select * from cpmativos where idcpm='" & idcp & "'")
            var2 = banco.Consulta("select * from cpmexecutados where idativo='" & idcp & "'")
            Dim var3 As DataTable
            ' var3 refers to the same DataTable as var, so Merge also adds var2's rows to var3,
            ' while Rows(0) stays the first cpmativos row.
            var3 = var
            var.Merge(var2)
            Dim mapcp As Object
            Dim mapcp2 As Object

            ' cpmativos columns 3..54 are paired with cpmexecutados columns one lower. For
            ' example, i = 3 pairs column 3 with column 2 and passes field number 1 to array.
            For i = 3 To 54
                mapcp = var3.Rows(0).Item(i).ToString
                If mapcp = True Then
                    true1 = 1
                Else
                    true1 = 0
                End If

                mapcp2 = var2.Rows(0).Item(i - 1).ToString
                If mapcp2 = True Then
                    true2 = 1
                Else
                    true2 = 0
                End If

                ' Only fields set in at least one of the two tables are passed to array, with 1/0
                ' flags for each side.
                If CBool(mapcp) Or CBool(mapcp2) Then
                    Dim varcampo
                    varcampo = i - 2
                    array(true1, true2, varcampo)
                End If

            Next

            frmimp.Show()
            Dim xs As New pcm_consult()
            xs.SetDataSource(pcmrel)

            frmimp.CrystalReportViewer1.ReportSource = xs

        ElseIf coluna > 2 And valcell <> "0" Then


            ' Only type "S" rows fill and show the detail tab, using separate lookups for client,
            ' company (first maps row), sector and asset.
            If tipo = "S" Then
                tabpcm.BringToFront()
                labeldatainfo.Text = valtitulo
                txtidpcm.Text = idorig
                var = banco.Consulta("select nome,cnpj,endereco,bairro,cidade,estado,cep,email from clientes where id='" & sqltexto(idcliente) & "'")
                labelcliente.Text = var.Rows(0).Item(0).ToString & ", CNPJ: " & var.Rows(0).Item(1).ToString & ", Endereço: " & var.Rows(0).Item(2).ToString & ", Bairro: " & var.Rows(0).Item(3).ToString & ", Cidade: " & var.Rows(0).Item(4).ToString & ", Estado: " & var.Rows(0).Item(5).ToString & ", CEP: " & var.Rows(0).Item(6).ToString
                var = banco.Consulta("select nomeempresa,cnpj,endereco,bairro,cidade,estado,cep,email,responsavel from maps")
                labelresponsavel.Text = var.Rows(0).Item(0).ToString & ", CNPJ: " & var.Rows(0).Item(1).ToString & ", Endereço: " & var.Rows(0).Item(2).ToString & ", Bairro: " & var.Rows(0).Item(3).ToString & ", Cidade: " & var.Rows(0).Item(4).ToString & ", Estado: " & var.Rows(0).Item(5).ToString & ", CEP: " & var.Rows(0).Item(6).ToString & ", E-mail: " & var.Rows(0).Item(7).ToString & ", Responsável: " & var.Rows(0).Item(8).ToString

                var = banco.Consulta("select nome,departamento,ocupantes, areaclimatizada,cargatermica,eletronicos from setoresativos where idsetor='" & sqltexto(idsetori) & "'")
                labelambiente.Text = var.Rows(0).Item(1).ToString
                labelocupantes.Text = var.Rows(0).Item(2).ToString
                ' Int drops the fractional part, so 25.7 is shown as "25 m²".
                labelareaclimatizada.Text = Int(var.Rows(0).Item(3).ToString) & " m²"
                labelcarga.Text = Int(var.Rows(0).Item(4).ToString) & " BTUs"

                var = banco.Consulta("select nome,tag from ativos where idativo='" & sqltexto(idativo) & "'")
                ' If the asset is not found, the equipment and tag labels keep their earlier
                ' values.
                If var.Rows.Count > 0 Then
                    labelequipamento.Text = var.Rows(0).Item(0).ToString
                    labeltag.Text = var.Rows(0).Item(1).ToString
                End If
                tabpcm.Visible = True
            End If

        ElseIf coluna > 2 And valcell <> "0" Then
            Panel1.Visible = True


        End If
    End Sub


End Class
