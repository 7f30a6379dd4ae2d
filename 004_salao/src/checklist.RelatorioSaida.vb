' Copies each row of a checklist result set into the form's rel table, turning every null column
' into a fixed default. The single method reads 62 named columns per source row into one reused
' 62-slot array and adds that array to rel as a new row. Column positions in rel must follow the
' array indices: 0 is the id, 1 to 32 are i1 to i32, 33 to 54 are the named items, and 55 to 61
' are the remaining record fields. rel is cleared first, so each call leaves only the rows from
' its own input.
Imports MySql.Data.MySqlClient
Partial Public Class checklist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The parameter has no declared type, so it is late-bound: it needs a Rows collection whose
    ''' rows have an Item accessor by column name. A row missing any of the named columns throws,
    ''' and rows added before that point stay in rel.
    ''' </summary>
    Sub array(ByVal var)
        ' Clearing first makes a repeated call replace rel's rows rather than append to them.
        rel.Clear()
        ' Dim vtempo(61) gives 62 slots, indices 0 to 61, one per target column. The same array is
        ' refilled for every source row. This is sound only because both branches of every If
        ' below assign their slot, so no value from the previous row survives into the next.
        Dim vtempo(61)
        ' In this declaration linha and tamanho are Integer, while data and data2 have no As
        ' clause and so are Object.
        Dim linha, tamanho As Integer, data, data2
        linha = 0
        ' tamanho is the last row index. For 3 rows it is 2, and linha runs 0, 1, 2. For an empty
        ' table it is -1, the loop body never runs, and rel stays empty after the Clear.
        tamanho = var.Rows.Count - 1
        For linha = 0 To tamanho

            ' A null id is stored as the Boolean False rather than a number. The rel column type
            ' then decides how that value is taken.
            If IsDBNull(var.Rows(linha).Item("idcheck")) = False Then
                vtempo(0) = var.Rows(linha).Item("idcheck")
            Else
                vtempo(0) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i1")) = False Then
                ' Only i1 is converted to text with ToString. i2 to i32 keep whatever type the
                ' source column returns.
                vtempo(1) = var.Rows(linha).Item("i1").ToString
            Else
                ' A null i1 becomes False, not an empty string, even though a non-null i1 is
                ' stored as text.
                vtempo(1) = False
            End If
            ' i2 to i32 follow the same pattern: slot n holds column "in", and a null becomes
            ' False.
            If IsDBNull(var.Rows(linha).Item("i2")) = False Then
                vtempo(2) = var.Rows(linha).Item("i2")
            Else
                vtempo(2) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i3")) = False Then
                vtempo(3) = var.Rows(linha).Item("i3")
            Else
                vtempo(3) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i4")) = False Then
                vtempo(4) = var.Rows(linha).Item("i4")
            Else
                vtempo(4) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i5")) = False Then
                vtempo(5) = var.Rows(linha).Item("i5")
            Else
                vtempo(5) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i6")) = False Then
                vtempo(6) = var.Rows(linha).Item("i6")
            Else
                vtempo(6) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i7")) = False Then
                vtempo(7) = var.Rows(linha).Item("i7")
            Else
                vtempo(7) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i8")) = False Then
                vtempo(8) = var.Rows(linha).Item("i8")
            Else
                vtempo(8) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i9")) = False Then
                vtempo(9) = var.Rows(linha).Item("i9")
            Else
                vtempo(9) = False
            End If
            ' Slot numbers keep matching the column suffix through i32 at slot 32. Inserting a
            ' column here would shift every later index and misalign rel's columns.
            If IsDBNull(var.Rows(linha).Item("i10")) = False Then
                vtempo(10) = var.Rows(linha).Item("i10")
            Else
                vtempo(10) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i11")) = False Then
                vtempo(11) = var.Rows(linha).Item("i11")
            Else
                vtempo(11) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i12")) = False Then
                vtempo(12) = var.Rows(linha).Item("i12")
            Else
                vtempo(12) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i13")) = False Then
                vtempo(13) = var.Rows(linha).Item("i13")
            Else
                vtempo(13) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i14")) = False Then
                vtempo(14) = var.Rows(linha).Item("i14")
            Else
                vtempo(14) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i15")) = False Then
                vtempo(15) = var.Rows(linha).Item("i15")
            Else
                vtempo(15) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i16")) = False Then
                vtempo(16) = var.Rows(linha).Item("i16")
            Else
                vtempo(16) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i17")) = False Then
                vtempo(17) = var.Rows(linha).Item("i17")
            Else
                vtempo(17) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i18")) = False Then
                vtempo(18) = var.Rows(linha).Item("i18")
            Else
                vtempo(18) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i19")) = False Then
                vtempo(19) = var.Rows(linha).Item("i19")
            Else
                vtempo(19) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i20")) = False Then
                vtempo(20) = var.Rows(linha).Item("i20")
            Else
                vtempo(20) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i21")) = False Then
                vtempo(21) = var.Rows(linha).Item("i21")
            Else
                vtempo(21) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i22")) = False Then
                vtempo(22) = var.Rows(linha).Item("i22")
            Else
                vtempo(22) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i23")) = False Then
                vtempo(23) = var.Rows(linha).Item("i23")
            Else
                vtempo(23) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i24")) = False Then
                vtempo(24) = var.Rows(linha).Item("i24")
            Else
                vtempo(24) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i25")) = False Then
                vtempo(25) = var.Rows(linha).Item("i25")
            Else
                vtempo(25) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i26")) = False Then
                vtempo(26) = var.Rows(linha).Item("i26")
            Else
                vtempo(26) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i27")) = False Then
                vtempo(27) = var.Rows(linha).Item("i27")
            Else
                vtempo(27) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i28")) = False Then
                vtempo(28) = var.Rows(linha).Item("i28")
            Else
                vtempo(28) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i29")) = False Then
                vtempo(29) = var.Rows(linha).Item("i29")
            Else
                vtempo(29) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i30")) = False Then
                vtempo(30) = var.Rows(linha).Item("i30")
            Else
                vtempo(30) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i31")) = False Then
                vtempo(31) = var.Rows(linha).Item("i31")
            Else
                vtempo(31) = False
            End If
            If IsDBNull(var.Rows(linha).Item("i32")) = False Then
                vtempo(32) = var.Rows(linha).Item("i32")
            Else
                vtempo(32) = False
            End If
            ' From extintor through macaco (slots 33 to 54, 22 columns), a null reads as the text
            ' "NORMAL" rather than False.
            If IsDBNull(var.Rows(linha).Item("extintor")) = False Then
                vtempo(33) = var.Rows(linha).Item("extintor")
            Else
                vtempo(33) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("bancosdia")) = False Then
                vtempo(34) = var.Rows(linha).Item("bancosdia")
            Else
                vtempo(34) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("bancostra")) = False Then
                vtempo(35) = var.Rows(linha).Item("bancostra")
            Else
                vtempo(35) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("tapetes")) = False Then
                vtempo(36) = var.Rows(linha).Item("tapetes")
            Else
                vtempo(36) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("radio")) = False Then
                vtempo(37) = var.Rows(linha).Item("radio")
            Else
                vtempo(37) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("doc")) = False Then
                vtempo(38) = var.Rows(linha).Item("doc")
            Else
                vtempo(38) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("tetoin")) = False Then
                vtempo(39) = var.Rows(linha).Item("tetoin")
            Else
                vtempo(39) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("teto")) = False Then
                vtempo(40) = var.Rows(linha).Item("teto")
            Else
                vtempo(40) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("retroin")) = False Then
                vtempo(41) = var.Rows(linha).Item("retroin")
            Else
                vtempo(41) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("retroex")) = False Then
                vtempo(42) = var.Rows(linha).Item("retroex")
            Else
                vtempo(42) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("cinto")) = False Then
                vtempo(43) = var.Rows(linha).Item("cinto")
            Else
                vtempo(43) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("rodasdia")) = False Then
                vtempo(44) = var.Rows(linha).Item("rodasdia")
            Else
                vtempo(44) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("rodastras")) = False Then
                vtempo(45) = var.Rows(linha).Item("rodastras")
            Else
                vtempo(45) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("parabrisa")) = False Then
                vtempo(46) = var.Rows(linha).Item("parabrisa")
            Else
                vtempo(46) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("faroisdia")) = False Then
                vtempo(47) = var.Rows(linha).Item("faroisdia")
            Else
                vtempo(47) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("faroisnebli")) = False Then
                vtempo(48) = var.Rows(linha).Item("faroisnebli")
            Else
                vtempo(48) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("lanternas")) = False Then
                vtempo(49) = var.Rows(linha).Item("lanternas")
            Else
                vtempo(49) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("piscatras")) = False Then
                vtempo(50) = var.Rows(linha).Item("piscatras")
            Else
                vtempo(50) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("piscadia")) = False Then
                vtempo(51) = var.Rows(linha).Item("piscadia")
            Else
                vtempo(51) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("triangulo")) = False Then
                vtempo(52) = var.Rows(linha).Item("triangulo")
            Else
                vtempo(52) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("chavederoda")) = False Then
                vtempo(53) = var.Rows(linha).Item("chavederoda")
            Else
                vtempo(53) = "NORMAL"
            End If
            If IsDBNull(var.Rows(linha).Item("macaco")) = False Then
                vtempo(54) = var.Rows(linha).Item("macaco")
            Else
                vtempo(54) = "NORMAL"
            End If
            ' A null idcondutor becomes 0.
            If IsDBNull(var.Rows(linha).Item("idcondutor")) = False Then
                vtempo(55) = var.Rows(linha).Item("idcondutor")
            Else
                vtempo(55) = 0
            End If
            If IsDBNull(var.Rows(linha).Item("data")) = False Then
                ' The date is turned into text and parsed back with CDate. Parsing uses the
                ' current culture, so text that CDate cannot read throws InvalidCastException. The
                ' loop then stops, leaving rel with only the rows already added.
                data = CDate(var.Rows(linha).Item("data").ToString)
                vtempo(56) = data
            Else
                ' A missing date becomes the moment this method runs, not a time taken from the
                ' record, so two calls give different values for the same row.
                vtempo(56) = Date.Now
            End If
            If IsDBNull(var.Rows(linha).Item("km")) = False Then
                ' A null km becomes 0.
                vtempo(57) = var.Rows(linha).Item("km")
            Else
                vtempo(57) = 0
            End If
            If IsDBNull(var.Rows(linha).Item("horasaida")) = False Then
                ' Unlike data, horasaida is stored exactly as returned, with no CDate conversion.
                data2 = var.Rows(linha).Item("horasaida")
                vtempo(58) = data2
            Else
                ' A null horasaida also defaults to the current date and time at the moment of the
                ' call.
                vtempo(58) = Date.Now
            End If
            ' A null driver name becomes an empty string, so slot 59 is never Nothing.
            If IsDBNull(var.Rows(linha).Item("condutor")) = False Then
                vtempo(59) = var.Rows(linha).Item("condutor")
            Else
                vtempo(59) = ""
            End If
            ' A null obs likewise becomes an empty string.
            If IsDBNull(var.Rows(linha).Item("obs")) = False Then
                vtempo(60) = var.Rows(linha).Item("obs")
            Else
                vtempo(60) = ""
            End If
            If IsDBNull(var.Rows(linha).Item("imagem")) = False Then
                vtempo(61) = var.Rows(linha).Item("imagem")
            Else
                ' A null imagem becomes an empty array literal rather than Nothing, so slot 61
                ' always holds an array value.
                vtempo(61) = {}
            End If
            ' Rows.Add with an object array fills rel's columns by position, so slot 0 goes to the
            ' first column and so on. If rel has fewer than 62 columns the call throws
            ' ArgumentException. Each value must also convert to its column's type, or the add
            ' fails.
            rel.Rows.Add(vtempo)
        Next
    End Sub

End Class
