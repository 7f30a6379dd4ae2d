' Loads a saved checkout checklist whose idcheckin matches txtidchecklist and copies the first
' matching row onto the form's check boxes, combo boxes, text boxes and date pickers. Every field
' is read by column position, so the checklistiout table's column order must match these indexes.
' When a row is found, a byte-array column named imagem is appended to the result table. The table
' is then always passed to array2, whether or not a row matched.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System
Partial Public Class checklist
    Inherits System.Windows.Forms.Form

    Function carregachecklistout()
        ' Single quotes are doubled and backslashes doubled before the id is placed inside the
        ' quoted literal, so an id such as O'1 becomes 'O''1'.
        Dim retsql = banco.Consulta("Select * from checklistiout where idcheckin = '" & txtidchecklist.Text.Replace("\", "\\").Replace("'", "''") & "'")
        ' With no matching row the controls keep their current values and the table reaches array2
        ' without the imagem column.
        If retsql.Rows.Count <> 0 Then
            ' Columns 1 to 32 map in order to c1 to c32, so column n sets cn.
            c1.Checked = retsql.rows(0)(1)
            c2.Checked = retsql.rows(0)(2)
            c3.Checked = retsql.rows(0)(3)
            c4.Checked = retsql.rows(0)(4)
            c5.Checked = retsql.rows(0)(5)
            c6.Checked = retsql.rows(0)(6)
            c7.Checked = retsql.rows(0)(7)
            c8.Checked = retsql.rows(0)(8)
            c9.Checked = retsql.rows(0)(9)
            c10.Checked = retsql.rows(0)(10)
            c11.Checked = retsql.rows(0)(11)
            c12.Checked = retsql.rows(0)(12)
            c13.Checked = retsql.rows(0)(13)
            c14.Checked = retsql.rows(0)(14)
            c15.Checked = retsql.rows(0)(15)
            c16.Checked = retsql.rows(0)(16)
            c17.Checked = retsql.rows(0)(17)
            c18.Checked = retsql.rows(0)(18)
            c19.Checked = retsql.rows(0)(19)
            c20.Checked = retsql.rows(0)(20)
            c21.Checked = retsql.rows(0)(21)
            c22.Checked = retsql.rows(0)(22)
            c23.Checked = retsql.rows(0)(23)
            c24.Checked = retsql.rows(0)(24)
            c25.Checked = retsql.rows(0)(25)
            c26.Checked = retsql.rows(0)(26)
            c27.Checked = retsql.rows(0)(27)
            c28.Checked = retsql.rows(0)(28)
            c29.Checked = retsql.rows(0)(29)
            c30.Checked = retsql.rows(0)(30)
            c31.Checked = retsql.rows(0)(31)
            c32.Checked = retsql.rows(0)(32)

            ' Columns 33 to 54 fill the second set of combo boxes as text, so a null cell shows as
            ' an empty string.
            cbextintor2.Text = retsql.rows(0)(33).ToString
            cbbancosdia2.Text = retsql.rows(0)(34).ToString
            cbbancostras2.Text = retsql.rows(0)(35).ToString
            cbtapetes2.Text = retsql.rows(0)(36).ToString
            cbradio2.Text = retsql.rows(0)(37).ToString
            cbdoc2.Text = retsql.rows(0)(38).ToString
            cbtetoin2.Text = retsql.rows(0)(39).ToString
            cbtetoex2.Text = retsql.rows(0)(40).ToString
            cbretroin2.Text = retsql.rows(0)(41).ToString
            cbretroex2.Text = retsql.rows(0)(42).ToString

            cbcinto2.Text = retsql.rows(0)(43).ToString
            cbrodasdia2.Text = retsql.rows(0)(44).ToString
            cbrodastras2.Text = retsql.rows(0)(45).ToString
            cbparabrisa2.Text = retsql.rows(0)(46).ToString
            cbfaroisdia2.Text = retsql.rows(0)(47).ToString
            cbfaroisnebli2.Text = retsql.rows(0)(48).ToString
            cblanternas2.Text = retsql.rows(0)(49).ToString

            cbpiscatras2.Text = retsql.rows(0)(50).ToString
            cbpiscadia2.Text = retsql.rows(0)(51).ToString
            cbtriangulo2.Text = retsql.rows(0)(52).ToString
            cbchave2.Text = retsql.rows(0)(53).ToString
            cbmacaco2.Text = retsql.rows(0)(54).ToString

            ' Columns 55 and 56 are never read, and this picker is set to today rather than to a
            ' stored value.
            DateTimePicker4.Value = Date.Now.ToShortDateString
            txtkm2.Text = retsql.rows(0)(57).ToString
            ' Column 58 is turned into a string and parsed as a date, so its text must be in a
            ' format the current culture can read.
            DateTimePicker3.Value = Convert.ToDateTime(retsql.rows(0)(58).ToString)
            txtcondutor2.Text = retsql.rows(0)(59).ToString
            txtobs2.Text = retsql.rows(0)(60).ToString

            ' Because the column is added after the row exists, that row takes DefaultValue, which
            ' is the first cell of tablogo's first row or an empty byte array.
            Dim coluna As Object = New DataColumn()
            coluna.dataType = System.Type.GetType("System.Byte[]")
            coluna.AllowDBNull = True
            coluna.ColumnName = "imagem"
            If My.Forms.Form1.tablogo.Rows.Count > 0 Then
                coluna.DefaultValue = My.Forms.Form1.tablogo.Rows(0)(0)
            Else
                coluna.DefaultValue = New Byte() {}
            End If
            retsql.Columns.Add(coluna)
        End If
        array2(retsql)
    End Function
End Class
