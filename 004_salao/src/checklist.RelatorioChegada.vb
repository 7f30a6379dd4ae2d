' Copies every row of a query result into rel2, one output row per input row, in a fixed layout of
' 62 values. Each column is read by name through late binding, so a column missing from the input
' raises an error at run time, not at compile time. A null database value is replaced by a default
' chosen per column, so no slot holds DBNull. Slot order, not column name, decides where each
' value lands, so rel2 must take its columns in this same order.
Imports MySql.Data.MySqlClient

Partial Public Class checklist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' var has no declared type, so it is Object and every access on it, such as Rows and item, is
    ''' resolved at run time; this depends on Option Strict being off.
    ''' </summary>
    Sub array2(ByVal var)


        ' Clearing first makes each call replace rel2's contents instead of appending. With zero
        ' input rows the loop body never runs and rel2 is left empty.
        rel2.Clear()
        ' Visual Basic array bounds are inclusive, so values(61) has 62 slots, indices 0 to 61,
        ' one per column added to rel2.
        Dim values(61) As Object
        Dim rowIndex As Integer = 0


        ' The same array is filled again for every row. Each slot below is written on every pass.
        For rowIndex = 0 To var.Rows.Count - 1





            ' A null check id becomes the Boolean False rather than a number, so slot 0 can hold
            ' either the stored id or False.
            If Not IsDBNull(var.Rows(rowIndex).item("idcheck")) Then values(0) = var.Rows(rowIndex).item("idcheck") Else values(0) = False
            ' Only i1 is turned into text; the stored value of i2 to i32 keeps its own type.
            If Not IsDBNull(var.Rows(rowIndex).item("i1")) Then values(1) = var.Rows(rowIndex).item("i1").ToString Else values(1) = False
            ' Slots 1 to 32 share one rule: a null item becomes False, so a null reads the same as
            ' an item stored as unchecked.
            If Not IsDBNull(var.Rows(rowIndex).item("i2")) Then values(2) = var.Rows(rowIndex).item("i2") Else values(2) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i3")) Then values(3) = var.Rows(rowIndex).item("i3") Else values(3) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i4")) Then values(4) = var.Rows(rowIndex).item("i4") Else values(4) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i5")) Then values(5) = var.Rows(rowIndex).item("i5") Else values(5) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i6")) Then values(6) = var.Rows(rowIndex).item("i6") Else values(6) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i7")) Then values(7) = var.Rows(rowIndex).item("i7") Else values(7) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i8")) Then values(8) = var.Rows(rowIndex).item("i8") Else values(8) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i9")) Then values(9) = var.Rows(rowIndex).item("i9") Else values(9) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i10")) Then values(10) = var.Rows(rowIndex).item("i10") Else values(10) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i11")) Then values(11) = var.Rows(rowIndex).item("i11") Else values(11) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i12")) Then values(12) = var.Rows(rowIndex).item("i12") Else values(12) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i13")) Then values(13) = var.Rows(rowIndex).item("i13") Else values(13) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i14")) Then values(14) = var.Rows(rowIndex).item("i14") Else values(14) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i15")) Then values(15) = var.Rows(rowIndex).item("i15") Else values(15) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i16")) Then values(16) = var.Rows(rowIndex).item("i16") Else values(16) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i17")) Then values(17) = var.Rows(rowIndex).item("i17") Else values(17) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i18")) Then values(18) = var.Rows(rowIndex).item("i18") Else values(18) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i19")) Then values(19) = var.Rows(rowIndex).item("i19") Else values(19) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i20")) Then values(20) = var.Rows(rowIndex).item("i20") Else values(20) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i21")) Then values(21) = var.Rows(rowIndex).item("i21") Else values(21) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i22")) Then values(22) = var.Rows(rowIndex).item("i22") Else values(22) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i23")) Then values(23) = var.Rows(rowIndex).item("i23") Else values(23) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i24")) Then values(24) = var.Rows(rowIndex).item("i24") Else values(24) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i25")) Then values(25) = var.Rows(rowIndex).item("i25") Else values(25) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i26")) Then values(26) = var.Rows(rowIndex).item("i26") Else values(26) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i27")) Then values(27) = var.Rows(rowIndex).item("i27") Else values(27) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i28")) Then values(28) = var.Rows(rowIndex).item("i28") Else values(28) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i29")) Then values(29) = var.Rows(rowIndex).item("i29") Else values(29) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i30")) Then values(30) = var.Rows(rowIndex).item("i30") Else values(30) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i31")) Then values(31) = var.Rows(rowIndex).item("i31") Else values(31) = False
            If Not IsDBNull(var.Rows(rowIndex).item("i32")) Then values(32) = var.Rows(rowIndex).item("i32") Else values(32) = False
            ' Slots 33 to 54 cover 22 named items, and each one falls back to the text NORMAL
            ' instead of False when null, so these columns hold a status word, not a flag.
            If Not IsDBNull(var.Rows(rowIndex).item("extintor")) Then values(33) = var.Rows(rowIndex).item("extintor") Else values(33) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("bancosdia")) Then values(34) = var.Rows(rowIndex).item("bancosdia") Else values(34) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("bancostra")) Then values(35) = var.Rows(rowIndex).item("bancostra") Else values(35) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("tapetes")) Then values(36) = var.Rows(rowIndex).item("tapetes") Else values(36) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("radio")) Then values(37) = var.Rows(rowIndex).item("radio") Else values(37) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("doc")) Then values(38) = var.Rows(rowIndex).item("doc") Else values(38) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("tetoin")) Then values(39) = var.Rows(rowIndex).item("tetoin") Else values(39) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("teto")) Then values(40) = var.Rows(rowIndex).item("teto") Else values(40) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("retroin")) Then values(41) = var.Rows(rowIndex).item("retroin") Else values(41) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("retroex")) Then values(42) = var.Rows(rowIndex).item("retroex") Else values(42) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("cinto")) Then values(43) = var.Rows(rowIndex).item("cinto") Else values(43) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("rodasdia")) Then values(44) = var.Rows(rowIndex).item("rodasdia") Else values(44) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("rodastras")) Then values(45) = var.Rows(rowIndex).item("rodastras") Else values(45) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("parabrisa")) Then values(46) = var.Rows(rowIndex).item("parabrisa") Else values(46) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("faroisdia")) Then values(47) = var.Rows(rowIndex).item("faroisdia") Else values(47) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("faroisnebli")) Then values(48) = var.Rows(rowIndex).item("faroisnebli") Else values(48) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("lanternas")) Then values(49) = var.Rows(rowIndex).item("lanternas") Else values(49) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("piscatras")) Then values(50) = var.Rows(rowIndex).item("piscatras") Else values(50) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("piscadia")) Then values(51) = var.Rows(rowIndex).item("piscadia") Else values(51) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("triangulo")) Then values(52) = var.Rows(rowIndex).item("triangulo") Else values(52) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("chavederoda")) Then values(53) = var.Rows(rowIndex).item("chavederoda") Else values(53) = "NORMAL"
            If Not IsDBNull(var.Rows(rowIndex).item("macaco")) Then values(54) = var.Rows(rowIndex).item("macaco") Else values(54) = "NORMAL"
            ' A null driver id becomes 0, so a row without a driver shows 0 in slot 55.
            If Not IsDBNull(var.Rows(rowIndex).item("idcondutor")) Then values(55) = var.Rows(rowIndex).item("idcondutor") Else values(55) = 0
            ' Slot 56 is not taken from the row. It gets the clock time of each pass, so rows
            ' added in one call may carry slightly different times, and none of them is a date
            ' stored with the record.
            values(56) = Date.Now
            ' A null km becomes 0. For example, a row with km null and idcondutor 7 gives 7 in
            ' slot 55 and 0 in slot 57.
            If Not IsDBNull(var.Rows(rowIndex).item("km")) Then values(57) = var.Rows(rowIndex).item("km") Else values(57) = 0
            ' The stored horasaida is copied as text. A missing time becomes empty text.
            If Not IsDBNull(var.Rows(rowIndex).item("horasaida")) Then
                values(58) = var.Rows(rowIndex).item("horasaida").ToString
            Else
                values(58) = ""
            End If
            ' Driver name and observation fall back to empty text, as horasaida does, so the text
            ' slots 58 to 60 never hold DBNull.
            If Not IsDBNull(var.Rows(rowIndex).item("condutor")) Then values(59) = var.Rows(rowIndex).item("condutor") Else values(59) = ""
            If Not IsDBNull(var.Rows(rowIndex).item("obs")) Then values(60) = var.Rows(rowIndex).item("obs") Else values(60) = ""
            ' A null image becomes an empty Object array rather than Nothing, so a consumer
            ' reading slot 61 gets an array of length zero for a missing image, not a null
            ' reference.
            If Not IsDBNull(var.Rows(rowIndex).item("imagem")) Then values(61) = var.Rows(rowIndex).item("imagem") Else values(61) = New Object() {}
            ' Each pass adds one row built from the current 62 slots, taken in index order. A
            ' change to the slot layout above must be matched by the columns of rel2.
            rel2.Rows.Add(values)

        Next
    End Sub

End Class
