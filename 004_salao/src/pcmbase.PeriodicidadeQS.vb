' Three groups of three check boxes (q, r, s) each pick one of the mensalpmoc, trimestralpmoc or
' semestralpmoc tables. Each group owns one column: c17 for q, c18 for r and c19 for s. Every
' toggle writes 'True' or 'False' into that column of the box's table through
' banco.EXECUTAR_COMANDO. Checking a box unchecks its siblings, and any sibling that was checked
' raises its own CheckedChanged and writes 'False' to its table, so the group's column ends 'True'
' in at most one table. carrega_funcionario fills combopro from the profissionalgeral table of
' Form1, keeping only professionals not on leave.
Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The first box of each group maps to mensalpmoc, the second to trimestralpmoc and the third
    ''' to semestralpmoc; the r and s handlers below repeat this pattern for c18 and c19.
    ''' </summary>
    Private Sub q1q_CheckedChanged(sender As Object, e As EventArgs) Handles q1q.CheckedChanged
        ' The siblings are cleared before this table is updated, so their 'False' writes run
        ' first, then this 'True' write.
        If q1q.Checked Then
            q3q.Checked = False
            q2q.Checked = False

            ' The update has no WHERE clause, so c17 changes on every row of mensalpmoc, not on a
            ' single record.
            Dim SQL_inserir = "update mensalpmoc set c17='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            ' This branch also runs when a sibling's handler clears this box, not only when the
            ' user unchecks it.
            Dim SQL_inserir = "update mensalpmoc set c17='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub q2q_CheckedChanged(sender As Object, e As EventArgs) Handles q2q.CheckedChanged
        If q2q.Checked Then

            q3q.Checked = False
            q1q.Checked = False
            Dim SQL_inserir = "update trimestralpmoc set c17='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            Dim SQL_inserir = "update trimestralpmoc set c17='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub q3q_CheckedChanged(sender As Object, e As EventArgs) Handles q3q.CheckedChanged
        If q3q.Checked Then
            q2q.Checked = False
            q1q.Checked = False

            Dim SQL_inserir = "update semestralpmoc set c17='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else

            Dim SQL_inserir = "update semestralpmoc set c17='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub r1r_CheckedChanged(sender As Object, e As EventArgs) Handles r1r.CheckedChanged
        If r1r.Checked Then
            r2r.Checked = False
            r3r.Checked = False
            Dim SQL_inserir = "update mensalpmoc set c18='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            Dim SQL_inserir = "update mensalpmoc set c18='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub r2r_CheckedChanged(sender As Object, e As EventArgs) Handles r2r.CheckedChanged
        If r2r.Checked Then
            r1r.Checked = False
            r3r.Checked = False
            Dim SQL_inserir = "update trimestralpmoc set c18='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            Dim SQL_inserir = "update trimestralpmoc set c18='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)

        End If

    End Sub

    Private Sub r3r_CheckedChanged(sender As Object, e As EventArgs) Handles r3r.CheckedChanged
        If r3r.Checked Then
            r1r.Checked = False
            r2r.Checked = False

            Dim SQL_inserir = "update semestralpmoc set c18='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            Dim SQL_inserir = "update semestralpmoc set c18='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub s1s_CheckedChanged(sender As Object, e As EventArgs) Handles s1s.CheckedChanged
        If s1s.Checked Then
            s2s.Checked = False
            s3s.Checked = False
            Dim SQL_inserir = "update mensalpmoc set c19='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            Dim SQL_inserir = "update mensalpmoc set c19='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub s2s_CheckedChanged(sender As Object, e As EventArgs) Handles s2s.CheckedChanged
        If s2s.Checked Then
            s1s.Checked = False
            s3s.Checked = False
            Dim SQL_inserir = "update trimestralpmoc set c19='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            Dim SQL_inserir = "update trimestralpmoc set c19='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub s3s_CheckedChanged(sender As Object, e As EventArgs) Handles s3s.CheckedChanged
        If s3s.Checked Then
            s1s.Checked = False
            s2s.Checked = False

            Dim SQL_inserir = "update semestralpmoc set c19='True' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        Else
            Dim SQL_inserir = "update semestralpmoc set c19='False' "
            banco.EXECUTAR_COMANDO(SQL_inserir)
        End If
    End Sub

    Private Sub carrega_funcionario()
        Dim achei() As DataRow
        Dim lista As New ArrayList()
        lista.Clear()
        ' Re-enabled first because the empty-result branch disables it, and a later call with
        ' results must make it usable again.
        combopro.Enabled = True

        Dim XX = My.Forms.Form1.profissionalgeral
        ' Keeps rows whose ferias column is 'N'; below, column 0 is read as the id and column 1 as
        ' the name.
        achei = XX.Select("ferias='N'")
        If achei.Length <> 0 Then
            With lista

                ' The first entry is a prompt with id 1000000, so the combo starts on it rather
                ' than on a real professional.
                .Add(New meusdados(1000000, "SELECIONE UM PROFISSIONAL"))
                For i = 0 To achei.Length - 1
                    .Add(New meusdados(CInt(achei(i)(0)), CStr(achei(i)(1))))
                Next
            End With

            With combopro
                ' The DisplayMember and ValueMember strings must match properties of meusdados, or
                ' the combo shows the object's default text instead.
                .DataSource = lista
                .DisplayMember = "getName"
                .ValueMember = "getId"

            End With
            status = -1
        Else
            ' With no matching rows the combo is disabled showing this text, and any list bound by
            ' an earlier call stays as its DataSource.
            combopro.Text = "SEM PROFISSIONAL"
            combopro.Enabled = False
        End If

    End Sub

End Class
