' Handles deleting occurrences and printing the report from this form. Double-clicking a filled
' occurrence description asks for confirmation, deletes that occurrence by the id beside it,
' clears the fields and reruns tabpcm_Click to reload. Printing runs three queries for the id in
' txtidpcm: the header data, the completed control entries and the occurrences. Each result fills
' slots of the shared arrayimprimi, and the array is added to pcmimprimi after each fill, so the
' table gets one row per control entry and one per occurrence. That table then feeds a
' pcm_pmoc_controle report shown in frmimp's viewer.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    'DECLARAR VARIAVEIS PARA MANIP O BANCO
    'DECLARAR TABELA DE IMPRESSAO
    'variaveis s

    Private Sub desc15_DoubleClick(sender As Object, e As EventArgs) Handles desc15.DoubleClick
        ' An empty description means this slot shows no occurrence, so there is nothing to delete.
        If desc15.Text = "" Then
            Exit Sub
        End If
        Dim a
        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            ' The id is escaped with MySqlHelper.EscapeString before it is joined into the quoted
            ' literal.
            a = "delete from ocorrenciapmoc where idocorrencia ='" & MySqlHelper.EscapeString(id15.Text) & "' "
            banco.EXECUTAR_COMANDO(a)
            ' Fields are cleared before tabpcm_Click reloads, so the removed occurrence does not
            ' linger on screen.
            limpacampos()
            tabpcm_Click(sender, e)
        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Same flow as desc15, but for the pair desc16/id16. Each handler deletes only the id shown
    ''' beside its own description box.
    ''' </summary>
    Private Sub desc16_DoubleClick(sender As Object, e As EventArgs) Handles desc16.DoubleClick
        If desc16.Text = "" Then
            Exit Sub
        End If
        Dim a
        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            a = "delete from ocorrenciapmoc where idocorrencia ='" & MySqlHelper.EscapeString(id16.Text) & "' "
            banco.EXECUTAR_COMANDO(a)
            limpacampos()
            tabpcm_Click(sender, e)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same flow, for the pair desc17/id17.
    ''' </summary>
    Private Sub desc17_DoubleClick(sender As Object, e As EventArgs) Handles desc17.DoubleClick

        If desc17.Text = "" Then
            Exit Sub
        End If
        Dim a
        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            a = "delete from ocorrenciapmoc where idocorrencia ='" & MySqlHelper.EscapeString(id17.Text) & "' "
            banco.EXECUTAR_COMANDO(a)
            limpacampos()
            tabpcm_Click(sender, e)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for the pair desc18/id18.
    ''' </summary>
    Private Sub desc18_DoubleClick(sender As Object, e As EventArgs) Handles desc18.DoubleClick

        If desc18.Text = "" Then
            Exit Sub
        End If
        Dim a
        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            a = "delete from ocorrenciapmoc where idocorrencia ='" & MySqlHelper.EscapeString(id18.Text) & "' "
            banco.EXECUTAR_COMANDO(a)
            limpacampos()
            tabpcm_Click(sender, e)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btimprimir_Click(sender As Object, e As EventArgs) Handles btimprimir.Click
        ' Rows from an earlier print are cleared first, or each click would add to the old report
        ' rows.
        pcmimprimi.Rows.Clear()
        arrayimprimi(92) = {}
        ' The quarterly and semiannual tables reuse the monthly names c1 to c19, so they are
        ' aliased t1..t19 and s1..s19 to keep them apart. The maps columns get a loc suffix so
        ' they do not clash with the client's cnpj, endereco and the rest.
        Dim impcm As String = " select distinct clientes.nome,clientes.cnpj,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado, clientes.cep,clientes.email,clientes.logo,setoresativos.nome as local,setoresativos.departamento,setoresativos.ocupantes,setoresativos.areaclimatizada,setoresativos.cargatermica,setoresativos.eletronicos, mensalpmoc.c1, mensalpmoc.c2,mensalpmoc.c3,mensalpmoc.c4,mensalpmoc.c5,mensalpmoc.c6,mensalpmoc.c7,mensalpmoc.c8,mensalpmoc.c9,mensalpmoc.c10,mensalpmoc.c11,mensalpmoc.c12,mensalpmoc.c13,mensalpmoc.c14,mensalpmoc.c15,mensalpmoc.c16,mensalpmoc.c17,mensalpmoc.c18,mensalpmoc.c19,trimestralpmoc.c1 as t1,trimestralpmoc.c2 as t2,trimestralpmoc.c3 as t3,trimestralpmoc.c4 as t4,trimestralpmoc.c5 as t5,trimestralpmoc.c6 as t6,trimestralpmoc.c7 as t7,trimestralpmoc.c8 as t8,trimestralpmoc.c9 as t9,trimestralpmoc.c10 as t10,trimestralpmoc.c11 as t11,trimestralpmoc.c12 as t12,trimestralpmoc.c13 as t13,trimestralpmoc.c14 as t14,trimestralpmoc.c15 as t15,trimestralpmoc.c16 as t16,trimestralpmoc.c17 as t17,trimestralpmoc.c18 as t18,trimestralpmoc.c19 as t19,semestralpmoc.c1 as s1,semestralpmoc.c2 as s2,semestralpmoc.c3 as s3,semestralpmoc.c4 as s4,semestralpmoc.c5 as s5,semestralpmoc.c6 as s6,semestralpmoc.c7 as s7,semestralpmoc.c8 as s8,semestralpmoc.c9 as s9,semestralpmoc.c10 as s10,semestralpmoc.c11 as s11,semestralpmoc.c12 as s12,semestralpmoc.c13 as s13,semestralpmoc.c14 as s14,semestralpmoc.c15 as s15,semestralpmoc.c16 as s16,semestralpmoc.c17 as s17,semestralpmoc.c18 as s18,semestralpmoc.c19 as s19,qrcod.qrcod,maps.nomeempresa,maps.cnpj as cnpjloc,maps.endereco as enderecoloc,maps.bairro as bairroloc, maps.cidade as cidadeloc , maps.estado as estadoloc, maps.cep as ceploc, maps.tel as telloc, maps.emergencia,maps.email as emailloc ,maps.responsavel from cpmativos inner join  clientes on clientes.id = cpmativos.idcliente inner join setoresativos on cpmativos.idsetor =setoresativos.idsetor inner join mensalpmoc on mensalpmoc.idcpm = cpmativos.idcpm inner join trimestralpmoc on trimestralpmoc.idcpm = cpmativos.idcpm inner join semestralpmoc on semestralpmoc.idcpm = cpmativos.idcpm inner join qrcod on qrcod.idcpm = cpmativos.idcpm inner join maps where setoresativos.idsetor = cpmativos.idsetor and cpmativos.idcpm='" & MySqlHelper.EscapeString(txtidpcm.Text) & "'"
        Dim dt1 As Data.DataTable = banco.Consulta(impcm)
        'inserindo valores na arrayimprimi
        arrayiinicial(dt1)
        ' Control entries come oldest first by realizada. The join to profissional brings each
        ' technician's signature along.
        Dim dtc As System.Data.DataTable = banco.Consulta("select controlepmoc.idcontrole,controlepmoc.idcpm,controlepmoc.realizada,controlepmoc.tecnico,profissional.assinatura,controlepmoc.idtecnico from controlepmoc,profissional where idcpm ='" & MySqlHelper.EscapeString(txtidpcm.Text) & "' and profissional.idfuncionario=controlepmoc.idtecnico order by realizada asc")
        arrayimprimi2(dtc)
        ' Occurrences are ordered by date and are added after all control rows.
        Dim dta As System.Data.DataTable = banco.Consulta("select * from ocorrenciapmoc where idcpm ='" & MySqlHelper.EscapeString(txtidpcm.Text) & "' order by data asc")
        arrayimprimi3(dta)
        Dim tmp1 As New ReportDocument
        Dim tmp As New DataTable
        Dim tmp2 As New DataTable
        ' The viewer form is shown first, and the ReportSource assignment below fills it.
        frmimp.Show()
        Dim crt1 As New pcm_pmoc_controle


        ' tmp is pointed at pcmimprimi itself, so the report reads the table that was just filled.
        tmp = pcmimprimi
        crt1.SetDataSource(tmp)
        frmimp.CrystalReportViewer1.ReportSource = crt1
    End Sub
    ''' <summary>
    ''' For each occurrence row whose third column is not null, overwrites slots 87 to 91 and adds
    ''' arrayimprimi as a new pcmimprimi row. Slots 84 to 86 are not touched here, so they keep
    ''' whatever the last control row or earlier code left in them.
    ''' </summary>
    Sub arrayimprimi3(tabtemp)

        Dim k As Integer

        For k = 0 To (tabtemp.rows.count - 1)
            If Not IsDBNull(tabtemp.Rows(k)(2)) Then
                ' Slots 87 and 88 hold technician and signature on control rows. Blanking them
                ' keeps the last control row's values off the occurrence rows.
                arrayimprimi(87) = ""

                arrayimprimi(88) = New Byte() {}
                If Not IsDBNull(tabtemp.Rows(k)(2)) Then
                    arrayimprimi(89) = tabtemp.Rows(k)(2)
                Else
                    arrayimprimi(89) = ""
                End If
                ' A null fourth or first column becomes 0 rather than DBNull.
                If Not IsDBNull(tabtemp.Rows(k)(3)) Then
                    arrayimprimi(90) = tabtemp.Rows(k)(3)
                Else
                    arrayimprimi(90) = 0
                End If
                If Not IsDBNull(tabtemp.Rows(k)(0)) Then
                    arrayimprimi(91) = tabtemp.Rows(k)(0)
                Else
                    arrayimprimi(91) = 0
                End If

                ' Rows.Add copies the array's values into a new DataRow, so reusing the array for
                ' the next row leaves this one intact.
                pcmimprimi.Rows.Add(arrayimprimi)
            Else
                ' The jump lands on label 2 just before Next, skipping the row like Continue For.
                GoTo 2
            End If
2:
        Next


    End Sub
    ''' <summary>
    ''' Writes each control entry with a non-null realizada into slots 84 to 88 and adds the array
    ''' as a row. Example: three entries, the second with a null realizada, give two rows. Both
    ''' carry the same values in the earlier slots.
    ''' </summary>
    Sub arrayimprimi2(tabtemp)

        Dim k As Integer

        For k = 0 To (tabtemp.rows.count - 1)
            ' Column 2 is realizada, following the select order of the control query.
            If Not IsDBNull(tabtemp.Rows(k)(2)) Then
                If Not IsDBNull(tabtemp.Rows(k)(0)) Then
                    arrayimprimi(84) = tabtemp.Rows(k)(0)
                Else
                    arrayimprimi(84) = 0
                End If
                If Not IsDBNull(tabtemp.Rows(k)(1)) Then
                    arrayimprimi(85) = tabtemp.Rows(k)(1)
                Else
                    arrayimprimi(85) = 0
                End If
                If Not IsDBNull(tabtemp.Rows(k)(2)) Then
                    arrayimprimi(86) = tabtemp.Rows(k)(2)
                Else
                    arrayimprimi(86) = ""
                End If
                If Not IsDBNull(tabtemp.Rows(k)(3)) Then
                    arrayimprimi(87) = tabtemp.Rows(k)(3)
                Else
                    arrayimprimi(87) = 0
                End If
                If Not IsDBNull(tabtemp.Rows(k)(4)) Then
                    arrayimprimi(88) = tabtemp.Rows(k)(4)
                Else
                    ' A missing signature becomes an empty byte array, so that slot holds bytes on
                    ' every row.
                    arrayimprimi(88) = New Byte() {}
                End If

                pcmimprimi.Rows.Add(arrayimprimi)
            Else
                GoTo 2
            End If
2:
        Next


    End Sub

    ''' <summary>
    ''' Brings the form forward. A minimized form is maximized, while a normal or maximized one
    ''' keeps its state.
    ''' </summary>
    Public Sub Abrir()

        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Activate()
        End If

        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Normal
            Me.BringToFront()
            Activate()
        End If

        ' This check runs last, so setting Maximized here cannot re-enter the Maximized branch
        ' above. Each state is brought forward and activated exactly once.
        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Activate()
        End If
    End Sub


End Class
