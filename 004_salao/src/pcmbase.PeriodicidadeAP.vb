' Handlers on a form partial class that work out a load figure from occupants, area and
' electronic-item counts; fill a sector id and an equipment list from the database when a location
' is picked; and record, for each of sixteen items, whether it is monthly, quarterly or
' semiannual. The load figure is recalculated only when txtocupantes loses focus, and it reads
' txtarea and txteletronico at that moment. Picking in cblocal runs two queries through
' banco.Consulta: one fills txtsetor and the other refills cbequipocpm. Each item has three check
' boxes, one each for mensalpmoc, trimestralpmoc and semestralpmoc, plus a column c1 to c16 set by
' its letter. Checking one box clears the other two in its row, and each of those changes fires
' its own handler, which writes 'True' or 'False' to that table through banco.EXECUTAR_COMANDO.
Partial Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when txtocupantes loses focus, so editing txtarea or txteletronico alone leaves
    ''' txtcarga stale until the occupants box is left again.
    ''' </summary>
    Private Sub txtocupantes_LostFocus(sender As Object, e As EventArgs) Handles txtocupantes.LostFocus
        Dim base As Object = 600
        ' area_base, provisor and area_provisor all hold 600, so each unit of area, each occupant
        ' after the first and each electronic item adds 600 to the load.
        Dim area_base As Object = 600
        Dim provisor As Object = 600
        Dim area_provisor As Object = 600
        Dim territorio As Object
        Dim total_ocupantes As Object
        Dim total_area As Object
        Dim total_eletronicos As Object
        ' Spaces are stripped and written back before the empty checks, so a box holding only
        ' blanks becomes "" and is then set to "0", which keeps the numeric conversions below from
        ' meeting empty text.
        txtocupantes.Text = Replace(txtocupantes.Text, " ", "")
        txtarea.Text = Replace(txtarea.Text, " ", "")
        txteletronico.Text = Replace(txteletronico.Text, " ", "")
        ' Defaulting all three boxes to "0" lets an untouched field count as zero instead of
        ' failing conversion; text that is not a number still makes the late-bound conversions
        ' throw InvalidCastException.
        If txtocupantes.Text = "" Then
            txtocupantes.Text = "0"
        End If
        If txtarea.Text = "" Then
            txtarea.Text = "0"
        End If
        If txteletronico.Text = "" Then
            txteletronico.Text = "0"
        End If
        '------------validação para a area e territorio
        territorio = CDbl(txtocupantes.Text) - 1
        ' The first occupant adds nothing: territorio is occupants minus one, and the clamp stops
        ' zero or negative input from taking 600 off the total.
        If territorio < 0 Then
            territorio = 0
        End If

        'validação

        total_area = txtarea.Text * area_base   'alteração 29/04/2021

        ' Worked example with area 10, occupants 3 and electronics 2: total_area = 10 × 600 =
        ' 6000, territorio = 2, total_ocupantes = 6000 + 1200 = 7200, and total_eletronicos = 7200
        ' + 600 × 2 = 8400.
        total_ocupantes = total_area + (territorio * provisor)
        ' txteletronico.Text is a String multiplied by an Object holding an Integer, so Visual
        ' Basic converts the text to Double at run time, using the current culture's decimal
        ' separator.
        total_eletronicos = total_ocupantes + (area_provisor * txteletronico.Text)
        ' The sum is shown as text in txtcarga; nothing here stores it, so the value lasts only as
        ' long as the box does.
        txtcarga.Text = total_eletronicos.ToString

    End Sub
    ''' <summary>
    ''' Clears the sector and department inputs and sets every numeric box to 0, so a later
    ''' LostFocus calculation starts from zero.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        idsetor.Text = ""
        txtinputdepartamento.Text = ""
        txtinputsetores.Text = ""
        ' Assigning the Integer 0 to Text converts it to the string "0", so these boxes read "0"
        ' rather than empty.
        txtarea.Text = 0
        txtocupantes.Text = 0
        txteletronico.Text = 0
        txtcarga.Text = 0
        txtclisetores.Text = ""
        txtidclisetor.Text = ""

    End Sub

    ''' <summary>
    ''' Writes the form field pmocsel as "S" or "N". RadioButton2's handler writes the opposite
    ''' mapping, so whenever exactly one of the two buttons is checked, both handlers leave the same
    ''' value.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            pmocsel = "S"
        Else
            pmocsel = "N"
        End If

    End Sub

    ''' <summary>
    ''' Mirror of RadioButton1's handler: checked means "N" and unchecked means "S".
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            pmocsel = "N"
        Else
            pmocsel = "S"
        End If

    End Sub

    Private Sub txtidativo_TextChanged(sender As Object, e As EventArgs) Handles txtidativo.TextChanged

    End Sub

    Private Sub txtelaboracao_TextChanged(sender As Object, e As EventArgs) Handles txtelaboracao.TextChanged

    End Sub

    ''' <summary>
    ''' FrmConCli is reached through Visual Basic's default form instance, so repeated clicks show
    ''' the same form, and its origem field is set to "pcm_base" each time.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        FrmConCli.Show()
        FrmConCli.origem = "pcm_base"

    End Sub

    ''' <summary>
    ''' Hides tabpcm and moves it behind its siblings in the z-order.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        tabpcm.SendToBack()
        tabpcm.Visible = False
    End Sub

    ''' <summary>
    ''' The combo text is expected in the form "sector | department". A selection such as "Sala 1 |
    ''' Financeiro" splits into "Sala 1" and "Financeiro". Text with no "|" has no local(1), so
    ''' reading it throws, and any parts after the second are ignored.
    ''' </summary>
    Private Sub cblocal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cblocal.SelectedIndexChanged
        ' An empty selection does nothing; all the work is in the Else branch.
        If cblocal.Text = "" Or cblocal.Text = Nothing Then

        Else
            Dim idlocal As Object = cblocal.Text
            Dim local = Split(idlocal, "|")
            Dim setor As Object = Trim(local(0).ToString)
            Dim departamento As Object = Trim(local(1).ToString)
            ' Backslashes are doubled and single quotes are doubled before each value is placed
            ' inside a quoted SQL literal. This keeps a name such as O'Neil from ending the string
            ' early.
            Dim cons = banco.Consulta("select  idsetor from setoresativos where nome='" & Replace(Replace(setor, "\", "\\"), "'", "''") & "' and departamento='" & Replace(Replace(departamento, "\", "\\"), "'", "''") & "'")
            ' Only the first matching row's first column is used. When no sector matches, txtsetor
            ' keeps whatever it held before.
            If cons.Rows.Count > 0 Then
                txtsetor.Text = cons.Rows(0).Item(0)
            End If
            ' Unlike the sector lookup, this query matches ativos.local against the whole combo
            ' text, separator included, not against the split parts.
            Dim cons2 = banco.Consulta("select  nome as Nome  from ativos where local='" & Replace(Replace(cblocal.Text, "\", "\\"), "'", "''") & "'")

            ' The list is cleared and refilled only when at least one asset matches, so a location
            ' with no assets leaves the previous equipment entries in cbequipocpm.
            If cons2.Rows.Count > 0 Then
                Dim resposta As String
                cbequipocpm.Items.Clear()
                For i = 0 To cons2.Rows.Count - 1 Step +1

                    ' ToString turns a DBNull name into an empty string, so such a row still adds
                    ' an entry.
                    resposta = cons2.Rows(i).Item(0).ToString

                    cbequipocpm.Items.Add(resposta)
                Next




            End If
        End If
    End Sub

    ''' <summary>
    ''' First of a 16 × 3 grid. The letter a to p picks column c1 to c16, and the digit picks the
    ''' table: 1 is mensalpmoc, 2 is trimestralpmoc, 3 is semestralpmoc. The update has no where
    ''' clause, so it sets that column in every row of the table, stored as the text 'True' or
    ''' 'False'.
    ''' </summary>
    Private Sub a1a_CheckedChanged(sender As Object, e As EventArgs) Handles a1a.CheckedChanged

        If a1a.Checked = True Then
            ' Clearing the siblings comes before this handler's own update. A sibling that was
            ' checked fires its CheckedChanged and writes 'False' to its table first, then 'True'
            ' is written here. A sibling already unchecked raises no event, so no extra update
            ' runs.
            a2a.Checked = False
            a3a.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c1='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            ' Also reached when a sibling handler clears this box, so unchecking by code and by
            ' hand both store 'False'.
            Dim am As Object
            am = "update mensalpmoc set c1='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly box for row a, column c1 of trimestralpmoc; checking it clears a1a and a3a, which
    ''' store 'False' through their own handlers.
    ''' </summary>
    Private Sub a2a_CheckedChanged(sender As Object, e As EventArgs) Handles a2a.CheckedChanged
        If a2a.Checked = True Then
            a1a.Checked = False
            a3a.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c1='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c1='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual box for row a. With a1a and a2a it keeps at most one of the three boxes checked,
    ''' so at most one of the three tables is set to 'True' for c1 by these handlers.
    ''' </summary>
    Private Sub a3a_CheckedChanged(sender As Object, e As EventArgs) Handles a3a.CheckedChanged
        If a3a.Checked = True Then
            a1a.Checked = False
            a2a.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c1='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c1='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub


    ''' <summary>
    ''' Row b repeats the pattern for column c2: b1b writes mensalpmoc, b2b trimestralpmoc and b3b
    ''' semestralpmoc.
    ''' </summary>
    Private Sub b1b_CheckedChanged(sender As Object, e As EventArgs) Handles b1b.CheckedChanged

        If b1b.Checked = True Then
            b2b.Checked = False
            b3b.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c2='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c2='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Checking b2b first clears b1b and b3b, each of which writes its own 'False' for c2 if it
    ''' changes state.
    ''' </summary>
    Private Sub b2b_CheckedChanged(sender As Object, e As EventArgs) Handles b2b.CheckedChanged

        If b2b.Checked = True Then
            b1b.Checked = False
            b3b.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c2='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c2='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Last box of row b; the three b handlers together keep c2 'True' in at most one table for
    ''' changes made through this grid.
    ''' </summary>
    Private Sub b3b_CheckedChanged(sender As Object, e As EventArgs) Handles b3b.CheckedChanged

        If b3b.Checked = True Then
            b1b.Checked = False
            b2b.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c2='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c2='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row c maps to column c3 in the same three tables, in the same monthly, quarterly, semiannual
    ''' order.
    ''' </summary>
    Private Sub c1c_CheckedChanged(sender As Object, e As EventArgs) Handles c1c.CheckedChanged
        If c1c.Checked = True Then
            c2c.Checked = False
            c3c.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c3='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c3='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c3 box; the sibling clears run before the trimestralpmoc update, so the 'False'
    ''' writes land first.
    ''' </summary>
    Private Sub c2c_CheckedChanged(sender As Object, e As EventArgs) Handles c2c.CheckedChanged

        If c2c.Checked = True Then
            c1c.Checked = False
            c3c.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c3='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c3='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Clears c2c before c1c, unlike the other rows, but the order of these two clears changes
    ''' nothing, since each only writes to its own table.
    ''' </summary>
    Private Sub c3c_CheckedChanged(sender As Object, e As EventArgs) Handles c3c.CheckedChanged

        If c3c.Checked = True Then
            c2c.Checked = False
            c1c.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c3='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c3='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row d maps to column c4: d1d monthly, d2d quarterly, d3d semiannual.
    ''' </summary>
    Private Sub d1d_CheckedChanged(sender As Object, e As EventArgs) Handles d1d.CheckedChanged
        If d1d.Checked = True Then
            d2d.Checked = False
            d3d.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c4='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c4='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Checking d2d stores 'True' in trimestralpmoc.c4 after d1d and d3d, if they were checked,
    ''' have stored 'False' in theirs.
    ''' </summary>
    Private Sub d2d_CheckedChanged(sender As Object, e As EventArgs) Handles d2d.CheckedChanged
        If d2d.Checked = True Then
            d1d.Checked = False
            d3d.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c4='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c4='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c4 box; unchecking it by hand stores 'False' and leaves the other two boxes as
    ''' they are, so all three can end up unchecked.
    ''' </summary>
    Private Sub d3d_CheckedChanged(sender As Object, e As EventArgs) Handles d3d.CheckedChanged
        If d3d.Checked = True Then
            d1d.Checked = False
            d2d.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c4='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c4='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row e maps to column c5, with the same exclusivity across its three boxes.
    ''' </summary>
    Private Sub e1e_CheckedChanged(sender As Object, e As EventArgs) Handles e1e.CheckedChanged
        If e1e.Checked = True Then
            e2e.Checked = False
            e3e.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c5='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c5='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c5 box; a sibling that is already unchecked raises no CheckedChanged when set to
    ''' False, so only tables whose box actually changes are updated.
    ''' </summary>
    Private Sub e2e_CheckedChanged(sender As Object, e As EventArgs) Handles e2e.CheckedChanged
        If e2e.Checked = True Then
            e1e.Checked = False
            e3e.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c5='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c5='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c5 box, closing row e.
    ''' </summary>
    Private Sub e3e_CheckedChanged(sender As Object, e As EventArgs) Handles e3e.CheckedChanged
        If e3e.Checked = True Then
            e1e.Checked = False
            e2e.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c5='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c5='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row f maps to column c6: f1f monthly, f2f quarterly, f3f semiannual.
    ''' </summary>
    Private Sub f1f_CheckedChanged(sender As Object, e As EventArgs) Handles f1f.CheckedChanged
        If f1f.Checked = True Then
            f2f.Checked = False
            f3f.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c6='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c6='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c6 box; each click causes at most three updates, one for this table and one for
    ''' each sibling that was checked.
    ''' </summary>
    Private Sub f2f_CheckedChanged(sender As Object, e As EventArgs) Handles f2f.CheckedChanged
        If f2f.Checked = True Then
            f1f.Checked = False
            f3f.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c6='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c6='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c6 box, closing row f.
    ''' </summary>
    Private Sub f3f_CheckedChanged(sender As Object, e As EventArgs) Handles f3f.CheckedChanged
        If f3f.Checked = True Then
            f1f.Checked = False
            f2f.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c6='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c6='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row g maps to column c7 across the three tables.
    ''' </summary>
    Private Sub g1g_CheckedChanged(sender As Object, e As EventArgs) Handles g1g.CheckedChanged
        If g1g.Checked = True Then
            g2g.Checked = False
            g3g.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c7='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c7='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c7 box, following the same clear-then-write order as every row.
    ''' </summary>
    Private Sub g2g_CheckedChanged(sender As Object, e As EventArgs) Handles g2g.CheckedChanged
        If g2g.Checked = True Then
            g1g.Checked = False
            g3g.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c7='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c7='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c7 box, closing row g.
    ''' </summary>
    Private Sub g3g_CheckedChanged(sender As Object, e As EventArgs) Handles g3g.CheckedChanged
        If g3g.Checked = True Then
            g1g.Checked = False
            g2g.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c7='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c7='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row h maps to column c8: h1h monthly, h2h quarterly, h3h semiannual.
    ''' </summary>
    Private Sub h1h_CheckedChanged(sender As Object, e As EventArgs) Handles h1h.CheckedChanged
        If h1h.Checked = True Then
            h2h.Checked = False
            h3h.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c8='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c8='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c8 box; as elsewhere, the update has no where clause and touches c8 in every row
    ''' of trimestralpmoc.
    ''' </summary>
    Private Sub h2h_CheckedChanged(sender As Object, e As EventArgs) Handles h2h.CheckedChanged
        If h2h.Checked = True Then
            h1h.Checked = False
            h3h.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c8='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c8='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c8 box, closing row h.
    ''' </summary>
    Private Sub h3h_CheckedChanged(sender As Object, e As EventArgs) Handles h3h.CheckedChanged
        If h3h.Checked = True Then
            h1h.Checked = False
            h2h.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c8='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c8='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row i maps to column c9 in the three tables.
    ''' </summary>
    Private Sub i1i_CheckedChanged(sender As Object, e As EventArgs) Handles i1i.CheckedChanged
        If i1i.Checked = True Then
            i2i.Checked = False
            i3i.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c9='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c9='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c9 box; clearing i1i and i3i triggers their handlers, which store 'False' for c9
    ''' in mensalpmoc and semestralpmoc.
    ''' </summary>
    Private Sub i2i_CheckedChanged(sender As Object, e As EventArgs) Handles i2i.CheckedChanged
        If i2i.Checked = True Then
            i1i.Checked = False
            i3i.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c9='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c9='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c9 box, closing row i.
    ''' </summary>
    Private Sub i3i_CheckedChanged(sender As Object, e As EventArgs) Handles i3i.CheckedChanged
        If i3i.Checked = True Then
            i1i.Checked = False
            i2i.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c9='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c9='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row j maps to column c10: j1j monthly, j2j quarterly, j3j semiannual.
    ''' </summary>
    Private Sub j1j_CheckedChanged(sender As Object, e As EventArgs) Handles j1j.CheckedChanged
        If j1j.Checked = True Then
            j2j.Checked = False
            j3j.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c10='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c10='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c10 box, with the same mutual clearing as the other rows.
    ''' </summary>
    Private Sub j2j_CheckedChanged(sender As Object, e As EventArgs) Handles j2j.CheckedChanged
        If j2j.Checked = True Then
            j1j.Checked = False
            j3j.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c10='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c10='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c10 box, closing row j.
    ''' </summary>
    Private Sub j3j_CheckedChanged(sender As Object, e As EventArgs) Handles j3j.CheckedChanged
        If j3j.Checked = True Then
            j1j.Checked = False
            j2j.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c10='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c10='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row k maps to column c11 across mensalpmoc, trimestralpmoc and semestralpmoc.
    ''' </summary>
    Private Sub k1k_CheckedChanged(sender As Object, e As EventArgs) Handles k1k.CheckedChanged
        If k1k.Checked = True Then
            k2k.Checked = False
            k3k.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c11='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c11='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c11 box; checking it leaves k1k and k3k unchecked and their tables at 'False'.
    ''' </summary>
    Private Sub k2k_CheckedChanged(sender As Object, e As EventArgs) Handles k2k.CheckedChanged
        If k2k.Checked = True Then
            k1k.Checked = False
            k3k.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c11='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c11='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c11 box, closing row k.
    ''' </summary>
    Private Sub k3k_CheckedChanged(sender As Object, e As EventArgs) Handles k3k.CheckedChanged
        If k3k.Checked = True Then
            k1k.Checked = False
            k2k.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c11='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c11='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row l maps to column c12: l1l monthly, l2l quarterly, l3l semiannual.
    ''' </summary>
    Private Sub l1l_CheckedChanged(sender As Object, e As EventArgs) Handles l1l.CheckedChanged
        If l1l.Checked = True Then
            l2l.Checked = False
            l3l.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c12='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c12='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c12 box, following the shared clear-then-write order.
    ''' </summary>
    Private Sub l2l_CheckedChanged(sender As Object, e As EventArgs) Handles l2l.CheckedChanged
        If l2l.Checked = True Then
            l1l.Checked = False
            l3l.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c12='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c12='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c12 box, closing row l.
    ''' </summary>
    Private Sub l3l_CheckedChanged(sender As Object, e As EventArgs) Handles l3l.CheckedChanged
        If l3l.Checked = True Then
            l1l.Checked = False
            l2l.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c12='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c12='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row m maps to column c13 in the three tables.
    ''' </summary>
    Private Sub m1m_CheckedChanged(sender As Object, e As EventArgs) Handles m1m.CheckedChanged
        If m1m.Checked = True Then
            m2m.Checked = False
            m3m.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c13='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c13='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c13 box; only siblings that were checked produce a 'False' update.
    ''' </summary>
    Private Sub m2m_CheckedChanged(sender As Object, e As EventArgs) Handles m2m.CheckedChanged
        If m2m.Checked = True Then
            m1m.Checked = False
            m3m.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c13='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c13='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c13 box, closing row m.
    ''' </summary>
    Private Sub m3m_CheckedChanged(sender As Object, e As EventArgs) Handles m3m.CheckedChanged
        If m3m.Checked = True Then
            m1m.Checked = False
            m2m.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c13='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c13='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row n maps to column c14: n1n monthly, n2n quarterly, n3n semiannual.
    ''' </summary>
    Private Sub n1n_CheckedChanged(sender As Object, e As EventArgs) Handles n1n.CheckedChanged
        If n1n.Checked = True Then
            n2n.Checked = False
            n3n.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c14='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c14='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c14 box, with the same exclusivity inside its row.
    ''' </summary>
    Private Sub n2n_CheckedChanged(sender As Object, e As EventArgs) Handles n2n.CheckedChanged
        If n2n.Checked = True Then
            n1n.Checked = False
            n3n.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c14='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c14='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c14 box, closing row n.
    ''' </summary>
    Private Sub n3n_CheckedChanged(sender As Object, e As EventArgs) Handles n3n.CheckedChanged
        If n3n.Checked = True Then
            n1n.Checked = False
            n2n.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c14='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c14='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row o maps to column c15 across the three tables.
    ''' </summary>
    Private Sub o1o_CheckedChanged(sender As Object, e As EventArgs) Handles o1o.CheckedChanged
        If o1o.Checked = True Then
            o2o.Checked = False
            o3o.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c15='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c15='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c15 box; checking it clears o1o and o3o before storing 'True'.
    ''' </summary>
    Private Sub o2o_CheckedChanged(sender As Object, e As EventArgs) Handles o2o.CheckedChanged
        If o2o.Checked = True Then
            o1o.Checked = False
            o3o.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c15='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c15='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Clears o2o before o1o; as in row c, the order does not matter because each sibling handler
    ''' writes only its own table.
    ''' </summary>
    Private Sub o3o_CheckedChanged(sender As Object, e As EventArgs) Handles o3o.CheckedChanged
        If o3o.Checked = True Then
            o2o.Checked = False
            o1o.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c15='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c15='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Row p, the last, maps to column c16: p1p monthly, p2p quarterly, p3p semiannual.
    ''' </summary>
    Private Sub p1p_CheckedChanged(sender As Object, e As EventArgs) Handles p1p.CheckedChanged
        If p1p.Checked = True Then
            p2p.Checked = False
            p3p.Checked = False
            Dim am As Object
            am = "update mensalpmoc set c16='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update mensalpmoc set c16='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Quarterly c16 box, keeping the same one-of-three rule as the rows above.
    ''' </summary>
    Private Sub p2p_CheckedChanged(sender As Object, e As EventArgs) Handles p2p.CheckedChanged
        If p2p.Checked = True Then
            p1p.Checked = False
            p3p.Checked = False
            Dim am As Object
            am = "update trimestralpmoc set c16='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update trimestralpmoc set c16='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

    ''' <summary>
    ''' Semiannual c16 box, the final cell of the grid; unchecking it stores 'False' in
    ''' semestralpmoc.c16 for every row.
    ''' </summary>
    Private Sub p3p_CheckedChanged(sender As Object, e As EventArgs) Handles p3p.CheckedChanged
        If p3p.Checked = True Then
            p1p.Checked = False
            p2p.Checked = False
            Dim am As Object
            am = "update semestralpmoc set c16='True' "
            banco.EXECUTAR_COMANDO(am)

        Else

            Dim am As Object
            am = "update semestralpmoc set c16='False' "
            banco.EXECUTAR_COMANDO(am)
        End If
    End Sub

End Class
