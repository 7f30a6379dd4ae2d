' Fills the form's periodic checklist boxes and manages its list of dated occurrences, all keyed
' by the record id typed in txtidpcm. Three loaders each read the first matching row of one table
' and copy its columns 2 through 20 into a set of 19 check boxes. Occurrences are added through a
' hidden entry panel that btocorrencia opens, btgravaocorrencia saves and btcancelaocorrencia
' closes. The labels desc1 to desc14 each delete their own entry on double-click. After every
' insert or delete, tabpcm_Click is called to redraw the list, and deletes first blank all 18
' slots with limpacampos; database work goes through banco, with text values passed through
' MySqlHelper.EscapeString and concatenated into the SQL.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports agsXMPP

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the mensalpmoc row for the current id and copies columns 2 to 20 onto the boxes a1a
    ''' through s1s, one column per box in letter order: column n feeds the box whose letter is the
    ''' (n-1)th of the alphabet, so column 2 goes to a1a and column 20 to s1s. Columns 0 and 1 are
    ''' not read, and only the first returned row is used.
    ''' </summary>
    Private Function carregamensal()
        Dim pcmmensal = banco.Consulta("select * from mensalpmoc where idcpm ='" + MySqlHelper.EscapeString(txtidpcm.Text) + "'")

        ' With no row the boxes keep whatever state they already had, since nothing resets them
        ' before this early exit.
        If pcmmensal.Rows.Count <= 0 Then
            Exit Function
        End If
        ' Each cell is compared to the text True: a cell holding True checks its box and any other
        ' value unchecks it. For example, if column 5 holds True then d1d is checked, and if
        ' column 6 holds False then e1e is cleared.
        If pcmmensal.Rows(0).Item(2) = "True" Then : a1a.Checked = True : Else : a1a.Checked = False : End If
        If pcmmensal.Rows(0).Item(3) = "True" Then : b1b.Checked = True : Else : b1b.Checked = False : End If
        If pcmmensal.Rows(0).Item(4) = "True" Then : c1c.Checked = True : Else : c1c.Checked = False : End If
        If pcmmensal.Rows(0).Item(5) = "True" Then : d1d.Checked = True : Else : d1d.Checked = False : End If
        If pcmmensal.Rows(0).Item(6) = "True" Then : e1e.Checked = True : Else : e1e.Checked = False : End If
        If pcmmensal.Rows(0).Item(7) = "True" Then : f1f.Checked = True : Else : f1f.Checked = False : End If
        If pcmmensal.Rows(0).Item(8) = "True" Then : g1g.Checked = True : Else : g1g.Checked = False : End If
        If pcmmensal.Rows(0).Item(9) = "True" Then : h1h.Checked = True : Else : h1h.Checked = False : End If
        If pcmmensal.Rows(0).Item(10) = "True" Then : i1i.Checked = True : Else : i1i.Checked = False : End If
        If pcmmensal.Rows(0).Item(11) = "True" Then : j1j.Checked = True : Else : j1j.Checked = False : End If
        If pcmmensal.Rows(0).Item(12) = "True" Then : k1k.Checked = True : Else : k1k.Checked = False : End If
        If pcmmensal.Rows(0).Item(13) = "True" Then : l1l.Checked = True : Else : l1l.Checked = False : End If
        If pcmmensal.Rows(0).Item(14) = "True" Then : m1m.Checked = True : Else : m1m.Checked = False : End If
        If pcmmensal.Rows(0).Item(15) = "True" Then : n1n.Checked = True : Else : n1n.Checked = False : End If
        If pcmmensal.Rows(0).Item(16) = "True" Then : o1o.Checked = True : Else : o1o.Checked = False : End If
        If pcmmensal.Rows(0).Item(17) = "True" Then : p1p.Checked = True : Else : p1p.Checked = False : End If
        If pcmmensal.Rows(0).Item(18) = "True" Then : q1q.Checked = True : Else : q1q.Checked = False : End If
        If pcmmensal.Rows(0).Item(19) = "True" Then : r1r.Checked = True : Else : r1r.Checked = False : End If
        If pcmmensal.Rows(0).Item(20) = "True" Then : s1s.Checked = True : Else : s1s.Checked = False : End If

    End Function

    ''' <summary>
    ''' Same column-to-box mapping as carregamensal, reading trimestralpmoc onto the boxes whose
    ''' names carry the digit 2, so column 2 lands on a2a and column 20 on s2s.
    ''' </summary>
    Private Function carregatrimestral()
        Dim pcmtrimestral = banco.Consulta("select * from trimestralpmoc where idcpm ='" + MySqlHelper.EscapeString(txtidpcm.Text) + "'")

        ' No matching row leaves the a2a to s2s boxes in their previous state.
        If pcmtrimestral.Rows.Count <= 0 Then
            Exit Function
        End If


        ' A box is checked only when its column equals True; every other value unchecks it, so
        ' each call fully overwrites all 19 boxes whenever a row exists.
        If pcmtrimestral.Rows(0).Item(2) = "True" Then : a2a.Checked = True : Else : a2a.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(3) = "True" Then : b2b.Checked = True : Else : b2b.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(4) = "True" Then : c2c.Checked = True : Else : c2c.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(5) = "True" Then : d2d.Checked = True : Else : d2d.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(6) = "True" Then : e2e.Checked = True : Else : e2e.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(7) = "True" Then : f2f.Checked = True : Else : f2f.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(8) = "True" Then : g2g.Checked = True : Else : g2g.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(9) = "True" Then : h2h.Checked = True : Else : h2h.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(10) = "True" Then : i2i.Checked = True : Else : i2i.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(11) = "True" Then : j2j.Checked = True : Else : j2j.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(12) = "True" Then : k2k.Checked = True : Else : k2k.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(13) = "True" Then : l2l.Checked = True : Else : l2l.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(14) = "True" Then : m2m.Checked = True : Else : m2m.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(15) = "True" Then : n2n.Checked = True : Else : n2n.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(16) = "True" Then : o2o.Checked = True : Else : o2o.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(17) = "True" Then : p2p.Checked = True : Else : p2p.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(18) = "True" Then : q2q.Checked = True : Else : q2q.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(19) = "True" Then : r2r.Checked = True : Else : r2r.Checked = False : End If
        If pcmtrimestral.Rows(0).Item(20) = "True" Then : s2s.Checked = True : Else : s2s.Checked = False : End If

    End Function

    ''' <summary>
    ''' Third loader, reading semestralpmoc onto the boxes with digit 3 by the same rule, column 2
    ''' to a3a through column 20 to s3s.
    ''' </summary>
    Private Function carregasemestral()
        Dim pcmsemestral = banco.Consulta("select * from semestralpmoc where idcpm ='" + MySqlHelper.EscapeString(txtidpcm.Text) + "'")

        ' An empty result exits before touching any box.
        If pcmsemestral.Rows.Count <= 0 Then
            Exit Function
        End If

        If pcmsemestral.Rows(0).Item(2) = "True" Then : a3a.Checked = True : Else : a3a.Checked = False : End If
        If pcmsemestral.Rows(0).Item(3) = "True" Then : b3b.Checked = True : Else : b3b.Checked = False : End If
        If pcmsemestral.Rows(0).Item(4) = "True" Then : c3c.Checked = True : Else : c3c.Checked = False : End If
        If pcmsemestral.Rows(0).Item(5) = "True" Then : d3d.Checked = True : Else : d3d.Checked = False : End If
        If pcmsemestral.Rows(0).Item(6) = "True" Then : e3e.Checked = True : Else : e3e.Checked = False : End If
        If pcmsemestral.Rows(0).Item(7) = "True" Then : f3f.Checked = True : Else : f3f.Checked = False : End If
        If pcmsemestral.Rows(0).Item(8) = "True" Then : g3g.Checked = True : Else : g3g.Checked = False : End If
        If pcmsemestral.Rows(0).Item(9) = "True" Then : h3h.Checked = True : Else : h3h.Checked = False : End If
        If pcmsemestral.Rows(0).Item(10) = "True" Then : i3i.Checked = True : Else : i3i.Checked = False : End If
        If pcmsemestral.Rows(0).Item(11) = "True" Then : j3j.Checked = True : Else : j3j.Checked = False : End If
        If pcmsemestral.Rows(0).Item(12) = "True" Then : k3k.Checked = True : Else : k3k.Checked = False : End If
        If pcmsemestral.Rows(0).Item(13) = "True" Then : l3l.Checked = True : Else : l3l.Checked = False : End If
        If pcmsemestral.Rows(0).Item(14) = "True" Then : m3m.Checked = True : Else : m3m.Checked = False : End If
        If pcmsemestral.Rows(0).Item(15) = "True" Then : n3n.Checked = True : Else : n3n.Checked = False : End If
        If pcmsemestral.Rows(0).Item(16) = "True" Then : o3o.Checked = True : Else : o3o.Checked = False : End If
        If pcmsemestral.Rows(0).Item(17) = "True" Then : p3p.Checked = True : Else : p3p.Checked = False : End If
        If pcmsemestral.Rows(0).Item(18) = "True" Then : q3q.Checked = True : Else : q3q.Checked = False : End If
        If pcmsemestral.Rows(0).Item(19) = "True" Then : r3r.Checked = True : Else : r3r.Checked = False : End If
        If pcmsemestral.Rows(0).Item(20) = "True" Then : s3s.Checked = True : Else : s3s.Checked = False : End If

    End Function

    ''' <summary>
    ''' Opens the client search form and sets its origem field to pcm_cadastro. The assignment comes
    ''' after Show, so the value is set only once the form has already been displayed.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        FrmConCli.Show()
        FrmConCli.origem = "pcm_cadastro"

    End Sub

    ''' <summary>
    ''' Opens the occurrence entry panel by swapping the add button for save and cancel buttons and
    ''' showing the text box and date picker.
    ''' </summary>
    Private Sub btocorrencia_Click(sender As Object, e As EventArgs) Handles btocorrencia.Click

        ' nu is compared with 18, the number of desc, data and id slots that limpacampos clears,
        ' and the panel is refused when it equals that value. Only the exact value 18 blocks it.
        If nu = 18 Then
            MessageBox.Show("Não há mais espaço para ocorrências neste PMOC")
            Exit Sub
        End If

        ' These visibility settings are the reverse of those in btcancelaocorrencia_Click and at
        ' the end of btgravaocorrencia_Click; all three places must stay in step, or the add
        ' button and the save and cancel buttons end up showing together.
        btocorrencia.Visible = False
        btcancelaocorrencia.Visible = True
        btgravaocorrencia.Visible = True
        txtocorrencia.Visible = True
        dataocorrencia.Visible = True

    End Sub

    ''' <summary>
    ''' Closes the entry panel without saving. The typed text and chosen date are hidden but kept,
    ''' so reopening the panel shows them again.
    ''' </summary>
    Private Sub btcancelaocorrencia_Click(sender As Object, e As EventArgs) Handles btcancelaocorrencia.Click

        btocorrencia.Visible = True
        btcancelaocorrencia.Visible = False
        btgravaocorrencia.Visible = False
        txtocorrencia.Visible = False
        dataocorrencia.Visible = False

    End Sub

    ''' <summary>
    ''' Inserts a new occurrence for the current id, then refreshes the list through tabpcm_Click
    ''' and closes the entry panel.
    ''' </summary>
    Private Sub btgravaocorrencia_Click(sender As Object, e As EventArgs) Handles btgravaocorrencia.Click

        ' An empty text box makes the click do nothing and the panel stays open; text made only of
        ' spaces is not empty and is saved.
        If txtocorrencia.Text = "" Then
            Exit Sub
        End If

        ' The id and description go through EscapeString before being placed inside quotes. The
        ' date is written as year, month and day digits with no separators, and Format with that
        ' pattern yields only digits.
        Dim sql = "insert into ocorrenciapmoc (idcpm,data,descricao) values ('" + MySqlHelper.EscapeString(txtidpcm.Text) + "','" + Format(dataocorrencia.Value, "yyyyMMdd") + "','" + MySqlHelper.EscapeString(txtocorrencia.Text) + "')"

        ' The refresh runs after the insert so that the new entry is read back. Unlike the delete
        ' handlers, no limpacampos call comes before it.
        banco.EXECUTAR_COMANDO(sql)
        tabpcm_Click(sender, e)

        ' The panel closes only after the insert and refresh. The text box keeps its contents, so
        ' the next opening shows the last saved text.
        btocorrencia.Visible = True
        btcancelaocorrencia.Visible = False
        btgravaocorrencia.Visible = False
        txtocorrencia.Visible = False
        dataocorrencia.Visible = False


    End Sub

    ''' <summary>
    ''' Blanks the description, date and id labels of all 18 occurrence slots. The delete handlers
    ''' call it before tabpcm_Click, so any slot that the refresh does not rewrite ends up empty
    ''' instead of still showing the removed entry.
    ''' </summary>
    Private Sub limpacampos()

        desc1.Text = ""
        desc2.Text = ""
        desc3.Text = ""
        desc4.Text = ""
        desc5.Text = ""
        desc6.Text = ""
        desc7.Text = ""
        desc8.Text = ""
        desc9.Text = ""
        desc10.Text = ""
        desc11.Text = ""
        desc12.Text = ""
        desc13.Text = ""
        desc14.Text = ""
        desc15.Text = ""
        desc16.Text = ""
        desc17.Text = ""
        desc18.Text = ""

        data1.Text = ""
        data2.Text = ""
        data3.Text = ""
        data4.Text = ""
        data5.Text = ""
        data6.Text = ""
        data7.Text = ""
        data8.Text = ""
        data9.Text = ""
        data10.Text = ""
        data11.Text = ""
        data12.Text = ""
        data13.Text = ""
        data14.Text = ""
        data15.Text = ""
        data16.Text = ""
        data17.Text = ""
        data18.Text = ""

        ' Each id label holds the idocorrencia value that its slot's double-click handler passes
        ' to the delete statement.
        id1.Text = ""
        id2.Text = ""
        id1.Text = ""
        id3.Text = ""
        id4.Text = ""
        id5.Text = ""
        id6.Text = ""
        id7.Text = ""
        id8.Text = ""
        id9.Text = ""
        id10.Text = ""
        id11.Text = ""
        id12.Text = ""
        id13.Text = ""
        id14.Text = ""
        id15.Text = ""
        id16.Text = ""
        id17.Text = ""
        id18.Text = ""

    End Sub

    ''' <summary>
    ''' Deletes the occurrence shown in slot 1 after a Yes/No confirmation, keyed by the id held in
    ''' id1. An empty desc1 marks an unused slot, so double-clicking it does nothing.
    ''' </summary>
    Private Sub desc1_DoubleClick(sender As Object, e As EventArgs) Handles desc1.DoubleClick

        If desc1.Text = "" Then
            Exit Sub
        End If

        ' Answering No returns through the Else branch without touching the database or the slots.
        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' The delete targets the id in id1, not the description text, so two slots with equal
            ' descriptions are still removed separately.
            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id1.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            ' The slots are cleared before the refresh so the removed entry cannot linger in a
            ' slot that the refresh leaves untouched.
            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 counterpart of desc1_DoubleClick, deleting the row whose idocorrencia is in id2 and
    ''' then clearing and refreshing in the same order.
    ''' </summary>
    Private Sub desc2_DoubleClick(sender As Object, e As EventArgs) Handles desc2.DoubleClick

        If desc2.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id2.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Slot 3 counterpart, keyed by id3; an empty desc3 is skipped before any prompt.
    ''' </summary>
    Private Sub desc3_DoubleClick(sender As Object, e As EventArgs) Handles desc3.DoubleClick

        If desc3.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id3.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 4 counterpart, keyed by id4.
    ''' </summary>
    Private Sub desc4_DoubleClick(sender As Object, e As EventArgs) Handles desc4.DoubleClick

        If desc4.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id4.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 5 counterpart, keyed by id5, with the same confirm, delete, clear and refresh order.
    ''' </summary>
    Private Sub desc5_DoubleClick(sender As Object, e As EventArgs) Handles desc5.DoubleClick

        If desc5.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id5.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 6 counterpart, keyed by id6.
    ''' </summary>
    Private Sub desc6_DoubleClick(sender As Object, e As EventArgs) Handles desc6.DoubleClick

        If desc6.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id6.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 7 counterpart, keyed by id7.
    ''' </summary>
    Private Sub desc7_DoubleClick(sender As Object, e As EventArgs) Handles desc7.DoubleClick

        If desc7.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id7.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 8 counterpart, keyed by id8.
    ''' </summary>
    Private Sub desc8_DoubleClick(sender As Object, e As EventArgs) Handles desc8.DoubleClick

        If desc8.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id8.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 9 counterpart, keyed by id9.
    ''' </summary>
    Private Sub desc9_DoubleClick(sender As Object, e As EventArgs) Handles desc9.DoubleClick

        If desc9.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id9.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 10 counterpart, keyed by id10.
    ''' </summary>
    Private Sub desc10_DoubleClick(sender As Object, e As EventArgs) Handles desc10.DoubleClick

        If desc10.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id10.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 11 counterpart, keyed by id11.
    ''' </summary>
    Private Sub desc11_DoubleClick(sender As Object, e As EventArgs) Handles desc11.DoubleClick

        If desc11.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id11.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 12 counterpart, keyed by id12.
    ''' </summary>
    Private Sub desc12_DoubleClick(sender As Object, e As EventArgs) Handles desc12.DoubleClick

        If desc12.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id12.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 13 counterpart, keyed by id13.
    ''' </summary>
    Private Sub desc13_DoubleClick(sender As Object, e As EventArgs) Handles desc13.DoubleClick


        If desc13.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id13.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Slot 14 counterpart of desc1_DoubleClick, deleting by id14 with the same guard, confirm,
    ''' delete, clear and refresh order.
    ''' </summary>
    Private Sub desc14_DoubleClick(sender As Object, e As EventArgs) Handles desc14.DoubleClick

        If desc14.Text = "" Then
            Exit Sub
        End If

        If MessageBox.Show("DESEJA MESMO REMOVER A OCORRÊNCIA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim sql = "delete from ocorrenciapmoc where idocorrencia ='" + MySqlHelper.EscapeString(id14.Text) + "' "

            banco.EXECUTAR_COMANDO(sql)

            limpacampos()
            tabpcm_Click(sender, e)

        Else : Exit Sub
        End If

    End Sub


End Class
