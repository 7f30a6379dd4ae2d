' Copies the first row of a query result into the shared buffer arrayimprimi and then appends that
' buffer as one new row of pcmimprimi. Every null column is replaced by a fixed default, so later
' readers of the buffer never see DBNull. Columns 0 to 80 of the source map one to one onto slots
' 0 to 80. Slots 88, 90, 91 and 92 are filled with constants or with the text of labeltag, and
' slots 81 to 87 and 89 are left as they were. arrayimprimi and pcmimprimi are members of the form
' shared with the rest of the class, so arrayimprimi must already have at least 93 slots before
' this runs.
Imports agsXMPP
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    
    ''' <summary>
    ''' tb has no declared type, so every access below is late bound and resolved at run time. It
    ''' must expose Rows with at least one row of at least 81 columns. Otherwise the first
    ''' out-of-range index throws midway, leaving arrayimprimi partly overwritten and nothing added
    ''' to pcmimprimi. Only row 0 is read; any further rows are ignored.
    ''' </summary>
    Sub arrayiinicial(ByVal tb)

        'mandar imprimir
        If Not IsDBNull(tb.Rows(0)(0)) Then
            arrayimprimi(0) = tb.Rows(0)(0)
        Else
            arrayimprimi(0) = 0
        End If
        ' Columns 1 and 2 fall back to an empty string, unlike the flag-style columns that follow.
        If Not IsDBNull(tb.Rows(0)(1)) Then
            arrayimprimi(1) = tb.Rows(0)(1)
        Else
            arrayimprimi(1) = ""
        End If
        If Not IsDBNull(tb.Rows(0)(2)) Then
            arrayimprimi(2) = tb.Rows(0)(2)
        Else
            arrayimprimi(2) = ""
        End If
        ' From column 3 onward most nulls become the text "false", which is a string, not a
        ' Boolean. Code reading these slots must therefore cope with either the column's own type
        ' or that string.
        If Not IsDBNull(tb.Rows(0)(3)) Then
            arrayimprimi(3) = tb.Rows(0)(3)
        Else
            arrayimprimi(3) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(4)) Then
            arrayimprimi(4) = tb.Rows(0)(4)
        Else
            arrayimprimi(4) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(5)) Then
            arrayimprimi(5) = tb.Rows(0)(5)
        Else
            arrayimprimi(5) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(6)) Then
            arrayimprimi(6) = tb.Rows(0)(6)
        Else
            arrayimprimi(6) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(7)) Then
            arrayimprimi(7) = tb.Rows(0)(7)
        Else
            arrayimprimi(7) = "false"
        End If
        ' Column 8 is one of two columns, with 73, whose null default is an empty Byte array. A
        ' reader that treats this slot as binary gets a zero-length array rather than a string.
        If Not IsDBNull(tb.Rows(0)(8)) Then
            arrayimprimi(8) = tb.Rows(0)(8)
        Else
            arrayimprimi(8) = New Byte() {}
        End If
        If Not IsDBNull(tb.Rows(0)(9)) Then
            arrayimprimi(9) = tb.Rows(0)(9)
        Else
            arrayimprimi(9) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(10)) Then
            arrayimprimi(10) = tb.Rows(0)(10)
        Else
            arrayimprimi(10) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(11)) Then
            arrayimprimi(11) = tb.Rows(0)(11)
        Else
            arrayimprimi(11) = "false"
        End If
        ' Columns 12 and 13 pass through Int, which rounds toward negative infinity and keeps the
        ' numeric type, so 7.9 becomes 7 and -2.5 becomes -3. A null still falls back to "false",
        ' so these slots hold either a whole number or that string.
        If Not IsDBNull(tb.Rows(0)(12)) Then
            arrayimprimi(12) = Int(tb.Rows(0)(12))
        Else
            arrayimprimi(12) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(13)) Then
            arrayimprimi(13) = Int(tb.Rows(0)(13))
        Else
            arrayimprimi(13) = "false"
        End If
        ' From column 14 on, values are copied without Int, so a fractional number such as 7.9
        ' stays 7.9 in the buffer.
        If Not IsDBNull(tb.Rows(0)(14)) Then
            arrayimprimi(14) = tb.Rows(0)(14)
        Else
            arrayimprimi(14) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(15)) Then
            arrayimprimi(15) = tb.Rows(0)(15)
        Else
            arrayimprimi(15) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(16)) Then
            arrayimprimi(16) = tb.Rows(0)(16)
        Else
            arrayimprimi(16) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(17)) Then
            arrayimprimi(17) = tb.Rows(0)(17)
        Else
            arrayimprimi(17) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(18)) Then
            arrayimprimi(18) = tb.Rows(0)(18)
        Else
            arrayimprimi(18) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(19)) Then
            arrayimprimi(19) = tb.Rows(0)(19)
        Else
            arrayimprimi(19) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(20)) Then
            arrayimprimi(20) = tb.Rows(0)(20)
        Else
            arrayimprimi(20) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(21)) Then
            arrayimprimi(21) = tb.Rows(0)(21)
        Else
            arrayimprimi(21) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(22)) Then
            arrayimprimi(22) = tb.Rows(0)(22)
        Else
            arrayimprimi(22) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(23)) Then
            arrayimprimi(23) = tb.Rows(0)(23)
        Else
            arrayimprimi(23) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(24)) Then
            arrayimprimi(24) = tb.Rows(0)(24)
        Else
            arrayimprimi(24) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(25)) Then
            arrayimprimi(25) = tb.Rows(0)(25)
        Else
            arrayimprimi(25) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(26)) Then
            arrayimprimi(26) = tb.Rows(0)(26)
        Else
            arrayimprimi(26) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(27)) Then
            arrayimprimi(27) = tb.Rows(0)(27)
        Else
            arrayimprimi(27) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(28)) Then
            arrayimprimi(28) = tb.Rows(0)(28)
        Else
            arrayimprimi(28) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(29)) Then
            arrayimprimi(29) = tb.Rows(0)(29)
        Else
            arrayimprimi(29) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(30)) Then
            arrayimprimi(30) = tb.Rows(0)(30)
        Else
            arrayimprimi(30) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(31)) Then
            arrayimprimi(31) = tb.Rows(0)(31)
        Else
            arrayimprimi(31) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(32)) Then
            arrayimprimi(32) = tb.Rows(0)(32)
        Else
            arrayimprimi(32) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(33)) Then
            arrayimprimi(33) = tb.Rows(0)(33)
        Else
            arrayimprimi(33) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(34)) Then
            arrayimprimi(34) = tb.Rows(0)(34)
        Else
            arrayimprimi(34) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(35)) Then
            arrayimprimi(35) = tb.Rows(0)(35)
        Else
            arrayimprimi(35) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(36)) Then
            arrayimprimi(36) = tb.Rows(0)(36)
        Else
            arrayimprimi(36) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(37)) Then
            arrayimprimi(37) = tb.Rows(0)(37)
        Else
            arrayimprimi(37) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(38)) Then
            arrayimprimi(38) = tb.Rows(0)(38)
        Else
            arrayimprimi(38) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(39)) Then
            arrayimprimi(39) = tb.Rows(0)(39)
        Else
            arrayimprimi(39) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(40)) Then
            arrayimprimi(40) = tb.Rows(0)(40)
        Else
            arrayimprimi(40) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(41)) Then
            arrayimprimi(41) = tb.Rows(0)(41)
        Else
            arrayimprimi(41) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(42)) Then
            arrayimprimi(42) = tb.Rows(0)(42)
        Else
            arrayimprimi(42) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(43)) Then
            arrayimprimi(43) = tb.Rows(0)(43)
        Else
            arrayimprimi(43) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(44)) Then
            arrayimprimi(44) = tb.Rows(0)(44)
        Else
            arrayimprimi(44) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(45)) Then
            arrayimprimi(45) = tb.Rows(0)(45)
        Else
            arrayimprimi(45) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(46)) Then
            arrayimprimi(46) = tb.Rows(0)(46)
        Else
            arrayimprimi(46) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(47)) Then
            arrayimprimi(47) = tb.Rows(0)(47)
        Else
            arrayimprimi(47) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(48)) Then
            arrayimprimi(48) = tb.Rows(0)(48)
        Else
            arrayimprimi(48) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(49)) Then
            arrayimprimi(49) = tb.Rows(0)(49)
        Else
            arrayimprimi(49) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(50)) Then
            arrayimprimi(50) = tb.Rows(0)(50)
        Else
            arrayimprimi(50) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(51)) Then
            arrayimprimi(51) = tb.Rows(0)(51)
        Else
            arrayimprimi(51) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(52)) Then
            arrayimprimi(52) = tb.Rows(0)(52)
        Else
            arrayimprimi(52) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(53)) Then
            arrayimprimi(53) = tb.Rows(0)(53)
        Else
            arrayimprimi(53) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(54)) Then
            arrayimprimi(54) = tb.Rows(0)(54)
        Else
            arrayimprimi(54) = "false"
        End If
        ' Columns 55 to 58 return to the empty-string default, so a null there gives "" rather
        ' than "false".
        If Not IsDBNull(tb.Rows(0)(55)) Then
            arrayimprimi(55) = tb.Rows(0)(55)
        Else
            arrayimprimi(55) = ""
        End If
        If Not IsDBNull(tb.Rows(0)(56)) Then
            arrayimprimi(56) = tb.Rows(0)(56)
        Else
            arrayimprimi(56) = ""
        End If
        If Not IsDBNull(tb.Rows(0)(57)) Then
            arrayimprimi(57) = tb.Rows(0)(57)
        Else
            arrayimprimi(57) = ""
        End If
        If Not IsDBNull(tb.Rows(0)(58)) Then
            arrayimprimi(58) = tb.Rows(0)(58)
        Else
            arrayimprimi(58) = ""
        End If
        ' Columns 59 to 80 default to "false" again, except column 73 below.
        If Not IsDBNull(tb.Rows(0)(59)) Then
            arrayimprimi(59) = tb.Rows(0)(59)
        Else
            arrayimprimi(59) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(60)) Then
            arrayimprimi(60) = tb.Rows(0)(60)
        Else
            arrayimprimi(60) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(61)) Then
            arrayimprimi(61) = tb.Rows(0)(61)
        Else
            arrayimprimi(61) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(62)) Then
            arrayimprimi(62) = tb.Rows(0)(62)
        Else
            arrayimprimi(62) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(63)) Then
            arrayimprimi(63) = tb.Rows(0)(63)
        Else
            arrayimprimi(63) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(64)) Then
            arrayimprimi(64) = tb.Rows(0)(64)
        Else
            arrayimprimi(64) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(65)) Then
            arrayimprimi(65) = tb.Rows(0)(65)
        Else
            arrayimprimi(65) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(66)) Then
            arrayimprimi(66) = tb.Rows(0)(66)
        Else
            arrayimprimi(66) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(67)) Then
            arrayimprimi(67) = tb.Rows(0)(67)
        Else
            arrayimprimi(67) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(68)) Then
            arrayimprimi(68) = tb.Rows(0)(68)
        Else
            arrayimprimi(68) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(69)) Then
            arrayimprimi(69) = tb.Rows(0)(69)
        Else
            arrayimprimi(69) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(70)) Then
            arrayimprimi(70) = tb.Rows(0)(70)
        Else
            arrayimprimi(70) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(71)) Then
            arrayimprimi(71) = tb.Rows(0)(71)
        Else
            arrayimprimi(71) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(72)) Then
            arrayimprimi(72) = tb.Rows(0)(72)
        Else
            arrayimprimi(72) = "false"
        End If
        ' Column 73 mirrors column 8: a null becomes an empty Byte array instead of text.
        If Not IsDBNull(tb.Rows(0)(73)) Then
            arrayimprimi(73) = tb.Rows(0)(73)
        Else
            arrayimprimi(73) = New Byte() {}
        End If
        If Not IsDBNull(tb.Rows(0)(74)) Then
            arrayimprimi(74) = tb.Rows(0)(74)
        Else
            arrayimprimi(74) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(75)) Then
            arrayimprimi(75) = tb.Rows(0)(75)
        Else
            arrayimprimi(75) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(76)) Then
            arrayimprimi(76) = tb.Rows(0)(76)
        Else
            arrayimprimi(76) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(77)) Then
            arrayimprimi(77) = tb.Rows(0)(77)
        Else
            arrayimprimi(77) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(78)) Then
            arrayimprimi(78) = tb.Rows(0)(78)
        Else
            arrayimprimi(78) = "false"
        End If
        If Not IsDBNull(tb.Rows(0)(79)) Then
            arrayimprimi(79) = tb.Rows(0)(79)
        Else
            arrayimprimi(79) = "false"
        End If
        ' Column 80 is the last one read from tb, so a source with fewer than 81 columns fails at
        ' or before this point.
        If Not IsDBNull(tb.Rows(0)(80)) Then
            arrayimprimi(80) = tb.Rows(0)(80)
        Else
            arrayimprimi(80) = "false"
        End If
        ' These slots lie beyond the columns read from tb and are reset to constants on every
        ' call: 88 to an empty Byte array, 90 to an empty string and 91 to zero. Slots 81 to 87
        ' and 89 are not assigned here, so they keep whatever an earlier call or other code stored
        ' in them.
        arrayimprimi(88) = New Byte() {}
        arrayimprimi(90) = ""
        arrayimprimi(91) = 0
        ' Slot 92 takes the current text of the labeltag control, so its value depends on what the
        ' form shows at the moment of the call, not on tb.
        If Not IsDBNull(labeltag.Text) Then
            arrayimprimi(92) = labeltag.Text
        Else
            arrayimprimi(92) = ""
        End If


        ' The whole buffer is passed as the value list of a new row, and values are taken in slot
        ' order, so slot n goes to column n of pcmimprimi. The same buffer is reused on each call,
        ' which is why slots 0 to 80 and 88 to 92 are rewritten every time before this add.
        pcmimprimi.Rows.Add(arrayimprimi)
    End Sub
End Class
