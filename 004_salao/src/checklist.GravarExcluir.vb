' Saves, updates, deletes and prints the checklist shown on this form by building SQL text from
' the form's controls and passing it to banco.EXECUTAR_COMANDO or banco.Consulta. The value in
' txtidchecklist drives each step. When it is empty, the save button inserts a new checklistin
' row, reads back its id and inserts a matching checklistiout row keyed by idcheckin. When it is
' filled, the save button updates that checklistin row and the delete button removes both rows.
' Text values pass through EscaparSql before concatenation, and the clear button empties
' txtidchecklist so the next save inserts again.
Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Imports MySql.Data.MySqlClient
Partial Public Class checklist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wraps MySqlHelper.EscapeString so that a control's text can sit between the single quotes of
    ''' a concatenated literal. A Nothing value becomes an empty string instead of reaching the
    ''' library call. Checkbox values are not passed through here because a Boolean renders only as
    ''' True or False.
    ''' </summary>
    Private Shared Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    Private Sub checklist_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_combo2()

    End Sub

    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Stops both deletes from running with an empty id, which would otherwise target rows
        ' whose idcheck or idcheckin is the empty string.
        If txtidchecklist.Text = "" Then
            MessageBox.Show("VOCÊ DEVE SELECIONAR UM CHECKLIST DE ENTRADA")
            Exit Sub
        End If
        ' Both deletes run only on a Yes answer; No leaves the tables untouched and shows no
        ' message.
        If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) _
        = System.Windows.Forms.DialogResult.Yes Then

            ' Removes the checklistin row first, matched on the escaped id text compared as a
            ' quoted literal.
            sqlstring = "delete from checklistin where idcheck ='" & EscaparSql(txtidchecklist.Text) & "'"
            banco.EXECUTAR_COMANDO(sqlstring)

            ' Runs after the checklistin delete and removes the linked checklistiout row.
            sqlstring = "delete from checklistiout where idcheckin ='" & EscaparSql(txtidchecklist.Text) & "'"
            banco.EXECUTAR_COMANDO(sqlstring)

            ' Nothing here clears the form, so txtidchecklist still holds the removed id after
            ' this message.
            MessageBox.Show("CHEKLIST REMOVIDO COM SUCESSO")


        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click

        ' An empty id selects the insert path. A filled id, for example one written into
        ' txtidchecklist after an earlier insert below, selects the update path.
        If txtidchecklist.Text = "" Then
            ' The column list and the values list are positional and must stay in the same order.
            ' They hold 32 checkbox values for i1 to i32, then 22 combo texts, then idcondutor,
            ' the date as yyyy-MM-dd, km, the DateTimePicker2 display text as horasaida, condutor
            ' and obs. Each Checked Boolean is concatenated in its string form; for example, a
            ' ticked ck1 gives 'True'.
            sqlstring = ("insert into checklistin (i1,          i2,      i3,               i4,               i5,              i6 ,         i7,          i8,          i9,          i10,          i11,          i12,          i13,          i14,          i15,          i16,          i17,          i18,          i19,         i20,          i21,         i22,        i23,          i24,          i25,          i26,          i27,          i28,          i29,          i30,          i31,          i32,          extintor,          bancosdia,          bancostra,          tapetes,          radio,          doc,          tetoin,          teto,          retroin,          retroex,          cinto,          rodasdia,          rodastras,          parabrisa,          faroisdia,          faroisnebli,          lanternas,          piscatras,          piscadia,          triangulo,          chavederoda,          macaco,          idcondutor,          data,          km,          horasaida,          condutor,          obs          ) values ('" & ck1.Checked & "','" & ck2.Checked & "','" & ck3.Checked & "','" & ck4.Checked & "','" & ck5.Checked & "','" & ck6.Checked & "','" & ck7.Checked & "','" & ck8.Checked & "','" & ck9.Checked & "','" & ck10.Checked & "','" & ck11.Checked & "','" & ck12.Checked & "','" & ck13.Checked & "','" & ck14.Checked & "','" & ck15.Checked & "','" & ck16.Checked & "','" & ck17.Checked & "','" & ck18.Checked & "','" & ck19.Checked & "','" & ck20.Checked & "','" & ck21.Checked & "','" & ck22.Checked & "','" & ck23.Checked & "','" & ck24.Checked & "','" & ck25.Checked & "','" & ck26.Checked & "','" & ck27.Checked & "','" & ck28.Checked & "','" & ck29.Checked & "','" & ck30.Checked & "','" & ck31.Checked & "','" & ck32.Checked & "','" & EscaparSql(cbextintor.Text) & "','" & EscaparSql(cbbancosdia.Text) & "','" & EscaparSql(cbbancostras.Text) & "','" & EscaparSql(cbtapetes.Text) & "','" & EscaparSql(cbradio.Text) & "','" & EscaparSql(cbdoc.Text) & "','" & EscaparSql(cbtetoin.Text) & "','" & EscaparSql(cbtetoex.Text) & "','" & EscaparSql(cbretroin.Text) & "','" & EscaparSql(cbretroex.Text) & "','" & EscaparSql(cbcinto.Text) & "','" & EscaparSql(cbrodasdia.Text) & "','" & EscaparSql(cbrodastras.Text) & "','" & EscaparSql(cbparabrisa.Text) & "','" & EscaparSql(cbfaroisdia.Text) & "','" & EscaparSql(cbfaroisnebli.Text) & "','" & EscaparSql(cblanternas.Text) & "','" & EscaparSql(cbpiscatras.Text) & "','" & EscaparSql(cbpiscadia.Text) & "','" & EscaparSql(cbtriangulo.Text) & "','" & EscaparSql(cbchave.Text) & "','" & EscaparSql(cbmacaco.Text) & "','" & EscaparSql(txtidcondutor.Text) & "','" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "','" & EscaparSql(txtkm.Text) & "','" & EscaparSql(DateTimePicker2.Text) & "','" & EscaparSql(txtcondutor.Text) & "','" & EscaparSql(txtobs.Text) & "')")
            banco.EXECUTAR_COMANDO(sqlstring)


            MessageBox.Show("CHEKLIST CRIADO COM SUCESSO")

            ' Recovers the new row's id as the largest idcheck. This assumes the insert just made
            ' produced the highest value; an insert from elsewhere between the two calls would
            ' return another row's id.
            Dim dt As DataTable = banco.Consulta("select max(idcheck) from checklistin")

            Dim txt As Object

            ' If checklistin has no rows, the max is DBNull and its ToString gives an empty
            ' string, so txt is "" and both id boxes stay empty. Otherwise the id is copied into
            ' both boxes, which switches later saves on this form to the update branch.
            If IsDBNull(dt.Rows(0).Item(0)) Then

                txt = dt.Rows(0).Item(0).ToString
            Else
                txt = dt.Rows(0).Item(0).ToString
                txtidchecklist.Text = txt
                txtidchecklist2.Text = txt
            End If

            ' Creates the companion checklistiout row from the same entry controls, linked through
            ' idcheckin = txt. The data and horasaida columns receive the text (NULL) inside
            ' quotes rather than SQL NULL, and km receives an empty string. With 61 columns and 61
            ' values, adding a field here means extending both lists at matching positions. txt is
            ' concatenated without EscaparSql because it came from the query above.
            sqlstring = ("insert into checklistiout (i1,          i2,      i3,               i4,               i5,              i6 ,         i7,          i8,          i9,          i10,          i11,          i12,          i13,          i14,          i15,          i16,          i17,          i18,          i19,         i20,          i21,         i22,        i23,          i24,          i25,          i26,          i27,          i28,          i29,          i30,          i31,          i32,          extintor,          bancosdia,          bancostra,          tapetes,          radio,          doc,          tetoin,          teto,          retroin,          retroex,          cinto,          rodasdia,          rodastras,          parabrisa,          faroisdia,          faroisnebli,          lanternas,          piscatras,          piscadia,          triangulo,          chavederoda,          macaco,          idcondutor,          data,          km,          horasaida,          condutor,          obs,          idcheckin          ) values ('" & ck1.Checked & "','" & ck2.Checked & "','" & ck3.Checked & "','" & ck4.Checked & "','" & ck5.Checked & "','" & ck6.Checked & "','" & ck7.Checked & "','" & ck8.Checked & "','" & ck9.Checked & "','" & ck10.Checked & "','" & ck11.Checked & "','" & ck12.Checked & "','" & ck13.Checked & "','" & ck14.Checked & "','" & ck15.Checked & "','" & ck16.Checked & "','" & ck17.Checked & "','" & ck18.Checked & "','" & ck19.Checked & "','" & ck20.Checked & "','" & ck21.Checked & "','" & ck22.Checked & "','" & ck23.Checked & "','" & ck24.Checked & "','" & ck25.Checked & "','" & ck26.Checked & "','" & ck27.Checked & "','" & ck28.Checked & "','" & ck29.Checked & "','" & ck30.Checked & "','" & ck31.Checked & "','" & ck32.Checked & "','" & EscaparSql(cbextintor.Text) & "','" & EscaparSql(cbbancosdia.Text) & "','" & EscaparSql(cbbancostras.Text) & "','" & EscaparSql(cbtapetes.Text) & "','" & EscaparSql(cbradio.Text) & "','" & EscaparSql(cbdoc.Text) & "','" & EscaparSql(cbtetoin.Text) & "','" & EscaparSql(cbtetoex.Text) & "','" & EscaparSql(cbretroin.Text) & "','" & EscaparSql(cbretroex.Text) & "','" & EscaparSql(cbcinto.Text) & "','" & EscaparSql(cbrodasdia.Text) & "','" & EscaparSql(cbrodastras.Text) & "','" & EscaparSql(cbparabrisa.Text) & "','" & EscaparSql(cbfaroisdia.Text) & "','" & EscaparSql(cbfaroisnebli.Text) & "','" & EscaparSql(cblanternas.Text) & "','" & EscaparSql(cbpiscatras.Text) & "','" & EscaparSql(cbpiscadia.Text) & "','" & EscaparSql(cbtriangulo.Text) & "','" & EscaparSql(cbchave.Text) & "','" & EscaparSql(cbmacaco.Text) & "','" & EscaparSql(txtidcondutor.Text) & "','" & "(NULL)" & "','" & "" & "','" & "(NULL)" & "','" & EscaparSql(txtcondutor.Text) & "','" & EscaparSql(txtobs.Text) & "','" & txt & "')")
            banco.EXECUTAR_COMANDO(sqlstring)
            carregachecklist()

        Else
            ' Updates only checklistin; the checklistiout row created alongside it keeps the
            ' values written at insert time. Column and value pairs are written inline, so adding
            ' a field means editing this statement, both inserts and the clear handler together.
            sqlstring = (" update checklistin set i1        = '" & ck1.Checked & "'  , i2            = '" & ck2.Checked & "'  , i3            = '" & ck3.Checked & "'  , i4            = '" & ck4.Checked & "'  , i5            = '" & ck5.Checked & "'  , i6            = '" & ck6.Checked & "'  , i7            = '" & ck7.Checked & "'  , i8           = '" & ck8.Checked & "'  , i9            = '" & ck9.Checked & "'  , i10            = '" & ck10.Checked & "'  , i11            = '" & ck11.Checked & "'  , i12            = '" & ck12.Checked & "'  , i13            = '" & ck13.Checked & "'  , i14            = '" & ck14.Checked & "'  , i15            = '" & ck15.Checked & "'  , i16            = '" & ck16.Checked & "'  , i17            = '" & ck17.Checked & "'  , i18            = '" & ck18.Checked & "'  , i19            = '" & ck19.Checked & "'  , i20            = '" & ck20.Checked & "'  , i21            = '" & ck21.Checked & "'  , i22            = '" & ck22.Checked & "'  , i23            = '" & ck23.Checked & "'  , i24            = '" & ck24.Checked & "'  , i25            = '" & ck25.Checked & "'  , i26            = '" & ck26.Checked & "'  , i27            = '" & ck27.Checked & "'  , i28            = '" & ck28.Checked & "'  , i29            = '" & ck29.Checked & "'  , i30            = '" & ck30.Checked & "'  , i31            = '" & ck31.Checked & "'  , i32            = '" & ck32.Checked & "'  , extintor      = '" & EscaparSql(cbextintor.Text) & "'  , bancosdia      = '" & EscaparSql(cbbancosdia.Text) & "'  , bancostra      = '" & EscaparSql(cbbancostras.Text) & "'  , tapetes        = '" & EscaparSql(cbtapetes.Text) & "'  , radio          = '" & EscaparSql(cbradio.Text) & "'  , doc            = '" & EscaparSql(cbdoc.Text) & "'  , tetoin            = '" & EscaparSql(cbtetoin.Text) & "'  , teto            = '" & EscaparSql(cbtetoex.Text) & "'  , retroin            = '" & EscaparSql(cbretroin.Text) & "'  , retroex            = '" & EscaparSql(cbretroex.Text) & "'  , cinto            = '" & EscaparSql(cbcinto.Text) & "'  , rodasdia            = '" & EscaparSql(cbrodasdia.Text) & "'  , rodastras            = '" & EscaparSql(cbrodastras.Text) & "'  , parabrisa            = '" & EscaparSql(cbparabrisa.Text) & "'  , faroisdia            = '" & EscaparSql(cbfaroisdia.Text) & "'  , faroisnebli            = '" & EscaparSql(cbfaroisnebli.Text) & "'  , lanternas            = '" & EscaparSql(cblanternas.Text) & "'  , piscatras            = '" & EscaparSql(cbpiscatras.Text) & "'  , piscadia            = '" & EscaparSql(cbpiscadia.Text) & "'  , triangulo            = '" & EscaparSql(cbtriangulo.Text) & "'  , chavederoda           = '" & EscaparSql(cbchave.Text) & "'  , macaco            = '" & EscaparSql(cbmacaco.Text) & "'  , idcondutor            = '" & EscaparSql(txtidcondutor.Text) & "'  , data            = '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'  , km            = '" & EscaparSql(txtkm.Text) & "'  , horasaida            = '" & EscaparSql(DateTimePicker2.Text) & "'  , condutor            = '" & EscaparSql(txtcondutor.Text) & "'  , obs            = '" & EscaparSql(txtobs.Text) & "'  where idcheck   = '" & EscaparSql(txtidchecklist.Text) & "'")
            banco.EXECUTAR_COMANDO(sqlstring)
            carregachecklist()
            MessageBox.Show("CHEKLIST ATUALIZADO COM SUCESSO")

        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Show opens the search form modelessly, so this form stays usable while it is open and
        ' the handler returns at once.
        pesquisachecklist.Show()

    End Sub

    ''' <summary>
    ''' The report is bound to whatever rel holds when the button is clicked.
    ''' </summary>
    Private Sub btnimprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnimprimir.Click
        ' Shows frmimp before the report is built; the viewer displays the report once
        ' ReportSource is assigned below. Each click creates a new relchecklistveiculo.
        frmimp.Show()
        Dim rpt As New relchecklistveiculo
        rpt.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = rpt

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' Resets two sets of controls: the unsuffixed ones that the save handler reads, and those
        ' ending in 2 together with c1 to c31, which this file writes but never reads. Clearing
        ' txtidchecklist sends the next save down the insert path.
        txtidcondutor.Text = ""
        txtidchecklist.Text = ""
        txtidchecklist2.Text = ""
        txtcondutor2.Text = ""
        txtcondutor.Text = "SELECIONE"
        txtidcondutor.Text = ""
        ' Each combo returns to NORMAL, the text it will be saved with unless it is changed before
        ' the next save.
        cbextintor.Text = "NORMAL"
        cbextintor2.Text = "NORMAL"
        cbbancosdia.Text = "NORMAL"
        cbbancosdia2.Text = "NORMAL"
        cbbancostras.Text = "NORMAL"
        cbbancostras2.Text = "NORMAL"
        cbtapetes.Text = "NORMAL"
        cbtapetes2.Text = "NORMAL"
        cbradio.Text = "NORMAL"
        cbradio2.Text = "NORMAL"
        cbdoc.Text = "NORMAL"
        cbdoc2.Text = "NORMAL"
        cbtetoin.Text = "NORMAL"
        cbtetoin2.Text = "NORMAL"
        cbtetoex.Text = "NORMAL"
        cbtetoex2.Text = "NORMAL"
        cbretroin.Text = "NORMAL"
        cbretroin2.Text = "NORMAL"
        cbretroex.Text = "NORMAL"
        cbretroex2.Text = "NORMAL"
        cbcinto.Text = "NORMAL"
        cbcinto2.Text = "NORMAL"
        cbrodasdia.Text = "NORMAL"
        cbrodasdia2.Text = "NORMAL"
        cbrodastras.Text = "NORMAL"
        cbrodastras2.Text = "NORMAL"
        cbparabrisa.Text = "NORMAL"
        cbparabrisa2.Text = "NORMAL"
        cbfaroisdia.Text = "NORMAL"
        cbfaroisdia2.Text = "NORMAL"
        cbfaroisnebli.Text = "NORMAL"
        cbfaroisnebli2.Text = "NORMAL"
        cblanternas.Text = "NORMAL"
        cblanternas2.Text = "NORMAL"
        cbpiscatras.Text = "NORMAL"
        cbpiscatras2.Text = "NORMAL"
        cbpiscadia.Text = "NORMAL"
        cbpiscadia2.Text = "NORMAL"
        cbtriangulo.Text = "NORMAL"
        cbtriangulo2.Text = "NORMAL"
        cbchave.Text = "NORMAL"
        cbchave2.Text = "NORMAL"
        cbmacaco.Text = "NORMAL"
        cbmacaco2.Text = "NORMAL"

        txtobs.Text = ""
        txtobs2.Text = ""
        ' Clears the c and ck checkboxes in pairs; only the ck set feeds columns i1 to i32.
        c1.Checked = False
        ck1.Checked = False
        c2.Checked = False
        ck2.Checked = False
        c3.Checked = False
        ck3.Checked = False
        c4.Checked = False
        ck4.Checked = False
        c5.Checked = False
        ck5.Checked = False
        c6.Checked = False
        ck6.Checked = False
        c7.Checked = False
        ck7.Checked = False
        c8.Checked = False
        ck8.Checked = False
        c9.Checked = False
        ck9.Checked = False
        c10.Checked = False
        ck10.Checked = False
        c11.Checked = False
        ck11.Checked = False
        c12.Checked = False
        ck12.Checked = False
        c13.Checked = False
        ck13.Checked = False
        c14.Checked = False
        ck14.Checked = False
        c15.Checked = False
        ck15.Checked = False
        c16.Checked = False
        ck16.Checked = False
        c17.Checked = False
        ck17.Checked = False
        c18.Checked = False
        ck18.Checked = False
        c19.Checked = False
        ck19.Checked = False
        c20.Checked = False
        ck20.Checked = False
        c21.Checked = False
        ck21.Checked = False
        c22.Checked = False
        ck22.Checked = False
        c23.Checked = False
        ck23.Checked = False
        c24.Checked = False
        ck24.Checked = False
        c25.Checked = False
        ck25.Checked = False
        c26.Checked = False
        ck26.Checked = False
        c27.Checked = False
        ck27.Checked = False
        c28.Checked = False
        ck28.Checked = False
        c29.Checked = False
        ck29.Checked = False
        c30.Checked = False
        ck30.Checked = False
        c31.Checked = False
        ck31.Checked = False
        c31.Checked = False
        ck32.Checked = False
        ' Restarts km at "0", which the checklistin insert then stores as the km text unless the
        ' user edits it.
        txtkm.Text = "0"
        txtkm2.Text = "0"

    End Sub


End Class
