' Loads one saved check-in record into the checklist form by its id. It reads the matching row
' from checklistin and copies each column by position into the checkboxes, combo texts, driver,
' date, km and notes fields. It then adds an "imagem" byte-array column holding the logo bytes.
' Last, it hands the table to array and calls carregachecklistout; both calls run even when no row
' matched.
Imports MySql.Data.MySqlClient
Imports Zen.Barcode

Partial Public Class checklist
    Inherits System.Windows.Forms.Form

    Public Function carregachecklist()

        ' The typed id is escaped and placed inside a quoted literal. D1 is Object, so Rows and
        ' Columns are resolved at run time.
        Dim D1 As Object = banco.Consulta("Select * from checklistin where idcheck = '" & MySqlHelper.EscapeString(txtidchecklist.Text) & "'")


        ' With no match the form fields keep their values and no imagem column is added.
        If D1.Rows.Count <> 0 Then


            ' Mapping is purely positional: 0 is the id, 1–32 the 32 checkboxes, 33–54 the 22
            ' combo values, and 55–60 the driver id, date, km, second date, driver name and notes.
            ' Reordering table columns shifts every field.
            txtidchecklist.Text = D1.rows(0)(0)
            txtidchecklist2.Text = txtidchecklist.Text
            ' Cells 1–32 must convert to Boolean; a DBNull cell raises an error.
            ck1.Checked = D1.rows(0)(1)
            ck2.Checked = D1.rows(0)(2)
            ck3.Checked = D1.rows(0)(3)
            ck4.Checked = D1.rows(0)(4)
            ck5.Checked = D1.rows(0)(5)
            ck6.Checked = D1.rows(0)(6)
            ck7.Checked = D1.rows(0)(7)
            ck8.Checked = D1.rows(0)(8)
            ck9.Checked = D1.rows(0)(9)
            ck10.Checked = D1.rows(0)(10)
            ck11.Checked = D1.rows(0)(11)
            ck12.Checked = D1.rows(0)(12)
            ck13.Checked = D1.rows(0)(13)
            ck14.Checked = D1.rows(0)(14)
            ck15.Checked = D1.rows(0)(15)
            ck16.Checked = D1.rows(0)(16)
            ck17.Checked = D1.rows(0)(17)
            ck18.Checked = D1.rows(0)(18)
            ck19.Checked = D1.rows(0)(19)
            ck20.Checked = D1.rows(0)(20)
            ck21.Checked = D1.rows(0)(21)
            ck22.Checked = D1.rows(0)(22)
            ck23.Checked = D1.rows(0)(23)
            ck24.Checked = D1.rows(0)(24)
            ck25.Checked = D1.rows(0)(25)
            ck26.Checked = D1.rows(0)(26)
            ck27.Checked = D1.rows(0)(27)
            ck28.Checked = D1.rows(0)(28)
            ck29.Checked = D1.rows(0)(29)
            ck30.Checked = D1.rows(0)(30)
            ck31.Checked = D1.rows(0)(31)
            ck32.Checked = D1.rows(0)(32)
            ' ToString turns a DBNull cell into an empty string, so missing values show as blank.
            cbextintor.Text = D1.rows(0)(33).ToString
            cbbancosdia.Text = D1.rows(0)(34).ToString
            cbbancostras.Text = D1.rows(0)(35).ToString
            cbtapetes.Text = D1.rows(0)(36).ToString
            cbradio.Text = D1.rows(0)(37).ToString
            cbdoc.Text = D1.rows(0)(38).ToString
            cbtetoin.Text = D1.rows(0)(39).ToString
            cbtetoex.Text = D1.rows(0)(40).ToString
            cbretroin.Text = D1.rows(0)(41).ToString
            cbretroex.Text = D1.rows(0)(42).ToString
            cbcinto.Text = D1.rows(0)(43).ToString
            cbrodasdia.Text = D1.rows(0)(44).ToString
            cbrodastras.Text = D1.rows(0)(45).ToString
            cbparabrisa.Text = D1.rows(0)(46).ToString
            cbfaroisdia.Text = D1.rows(0)(47).ToString
            cbfaroisnebli.Text = D1.rows(0)(48).ToString
            cblanternas.Text = D1.rows(0)(49).ToString
            cbpiscatras.Text = D1.rows(0)(50).ToString
            cbpiscadia.Text = D1.rows(0)(51).ToString
            cbtriangulo.Text = D1.rows(0)(52).ToString
            cbchave.Text = D1.rows(0)(53).ToString
            cbmacaco.Text = D1.rows(0)(54).ToString

            txtidcondutor.Text = D1.rows(0)(55).ToString
            ' Both date cells are parsed from text with the current culture; an empty cell cannot
            ' be parsed.
            DateTimePicker1.Value = D1.rows(0)(56).ToString
            txtkm.Text = D1.rows(0)(57).ToString

            DateTimePicker2.Value = Convert.ToDateTime(D1.rows(0)(58).ToString)
            txtcondutor.Text = D1.rows(0)(59).ToString
            txtobs.Text = D1.rows(0)(60).ToString

            Dim drLocalCol As Object = New DataColumn
            drLocalCol.dataType = System.Type.GetType("System.Byte[]")
            drLocalCol.AllowDBNull = True
            drLocalCol.ColumnName = "imagem"
            ' Adding a column with a DefaultValue fills the existing row with it. With no logo
            ' row, the default is an empty byte array.
            If Form1.tablogo.Rows.Count > 0 Then
                drLocalCol.DefaultValue = Form1.tablogo.Rows(0)(0)
            Else
                drLocalCol.DefaultValue = New Byte() {}
            End If

            D1.Columns.Add(drLocalCol)

        End If
        array(D1)
        carregachecklistout()

    End Function


End Class
