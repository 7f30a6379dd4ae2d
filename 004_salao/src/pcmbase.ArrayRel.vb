' Flattens the first two rows of the var table into a single 114-slot string array and appends
' that array as one new row of pcmrel. Row 0 supplies its columns 0 to 58 in order, row 1 supplies
' only its columns 3 to 54, and the three arguments fill the last three slots. Every DBNull read
' from var is replaced by a fixed text default, so no slot of the appended row is left null
' because of the data. var must already hold at least two rows of at least 59 columns before array
' is called, and pcmrel must accept 114 values in exactly this order.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the row by column position, never by column name, so reordering var's columns moves
    ''' values into different slots without any error. c1, c2 and semana are untyped and become text
    ''' when stored. The row count of var is not checked. With fewer than two rows, reading Rows(0)
    ''' or Rows(1) raises an index exception before Rows.Add runs, so pcmrel does not receive a
    ''' partial row.
    ''' </summary>
    Sub array(ByVal c1, ByVal c2, ByVal semana)
        ' The upper bound is 113, so list has 114 slots. Slots 0 to 58 come from row 0, slots 59
        ' to 110 (52 values) come from row 1, and slots 111 to 113 come from the arguments. Adding
        ' a value means raising this bound and keeping pcmrel's column order in step with the new
        ' layout.
        Dim list(113) As String
        ' Each non-null value is implicitly converted to text as it is stored in the string array,
        ' so a Boolean True from the table becomes "True". Only the null branch of each block uses
        ' the literal defaults.
        If Not IsDBNull(var.Rows(0).Item(0)) Then
            list(0) = var.Rows(0).Item(0)
        Else
            ' The integer 0 is stored as the text "0" because list holds strings. Slot 0 is the
            ' only slot whose null default is a number.
            list(0) = 0
        End If
        ' Slots 1 and 2 default to an empty string, unlike the long run of "false" defaults that
        ' starts at column 3.
        If Not IsDBNull(var.Rows(0).Item(1)) Then
            list(1) = var.Rows(0).Item(1)
        Else
            list(1) = ""
        End If

        If Not IsDBNull(var.Rows(0).Item(2)) Then
            list(2) = var.Rows(0).Item(2)
        Else
            list(2) = ""
        End If


        ' From column 3 through column 54 of row 0, a null becomes the lowercase text "false". A
        ' stored Boolean converts with a capital letter, as "False". Text comparisons on these
        ' slots therefore meet both spellings for the same state unless they ignore case.
        If Not IsDBNull(var.Rows(0).Item(3)) Then
            list(3) = var.Rows(0).Item(3)
        Else
            list(3) = "false"
        End If

        ' Within row 0 the slot number always equals the column number, so column 4 lands in slot
        ' 4 and column 54 in slot 54. The trailing labels are not used by the code, which copies
        ' by index only.
        If Not IsDBNull(var.Rows(0).Item(4)) Then ' segunda manha
            list(4) = var.Rows(0).Item(4)
        Else
            list(4) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(5)) Then ' segunda almoco
            list(5) = var.Rows(0).Item(5)
        Else
            list(5) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(6)) Then ' segunda tarde
            list(6) = var.Rows(0).Item(6)
        Else
            list(6) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(7)) Then ' segunda noite
            list(7) = var.Rows(0).Item(7)
        Else
            list(7) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(8)) Then ' terca manha
            list(8) = var.Rows(0).Item(8)
        Else
            list(8) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(9)) Then ' terca almoco
            list(9) = var.Rows(0).Item(9)
        Else
            list(9) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(10)) Then ' terca tarde
            list(10) = var.Rows(0).Item(10)
        Else
            list(10) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(11)) Then ' terca noite
            list(11) = var.Rows(0).Item(11)
        Else
            list(11) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(12)) Then ' quarta manha
            list(12) = var.Rows(0).Item(12)
        Else
            list(12) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(13)) Then ' quarta almoco
            list(13) = var.Rows(0).Item(13)
        Else
            list(13) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(14)) Then ' quarta tarde
            list(14) = var.Rows(0).Item(14)
        Else
            list(14) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(15)) Then ' quarta noite
            list(15) = var.Rows(0).Item(15)
        Else
            list(15) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(16)) Then ' qunta manha
            list(16) = var.Rows(0).Item(16)
        Else
            list(16) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(17)) Then
            list(17) = var.Rows(0).Item(17)
        Else
            list(17) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(18)) Then
            list(18) = var.Rows(0).Item(18)
        Else
            list(18) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(19)) Then ' quanta noite
            list(19) = var.Rows(0).Item(19)
        Else
            list(19) = "false"
        End If

        ' A null in any of these flag columns still produces a slot value, so the appended row
        ' always has all 114 values, whatever mix of nulls row 0 holds.
        If Not IsDBNull(var.Rows(0).Item(20)) Then ' sexta manha
            list(20) = var.Rows(0).Item(20)
        Else
            list(20) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(21)) Then ' sexta almoco
            list(21) = var.Rows(0).Item(21)
        Else
            list(21) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(22)) Then ' sexta tarde
            list(22) = var.Rows(0).Item(22)
        Else
            list(22) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(23)) Then ' sexta noite
            list(23) = var.Rows(0).Item(23)
        Else
            list(23) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(24)) Then ' sabado manha
            list(24) = var.Rows(0).Item(24)
        Else
            list(24) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(25)) Then ' sabado almoco
            list(25) = var.Rows(0).Item(25)
        Else
            list(25) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(26)) Then ' sabado tarde
            list(26) = var.Rows(0).Item(26)
        Else
            list(26) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(27)) Then ' sabado noite
            list(27) = var.Rows(0).Item(27)
        Else
            list(27) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(28)) Then ' domingo manha
            list(28) = var.Rows(0).Item(28)
        Else
            list(28) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(29)) Then ' domingo almoco
            list(29) = var.Rows(0).Item(29)
        Else
            list(29) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(30)) Then ' domingo tarde
            list(30) = var.Rows(0).Item(30)
        Else
            list(30) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(31)) Then ' domingo noite
            list(31) = var.Rows(0).Item(31)
        Else
            list(31) = "false"
        End If

        ' From here the labels repeat the weekday cycle that began at column 4, 28 columns
        ' earlier. The copy still maps column n of row 0 to slot n, so column 32 fills slot 32.
        If Not IsDBNull(var.Rows(0).Item(32)) Then ' segunda manha
            list(32) = var.Rows(0).Item(32)
        Else
            list(32) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(33)) Then ' segunda almoco
            list(33) = var.Rows(0).Item(33)
        Else
            list(33) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(34)) Then ' segunda tarde
            list(34) = var.Rows(0).Item(34)
        Else
            list(34) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(35)) Then ' segunda noite
            list(35) = var.Rows(0).Item(35)
        Else
            list(35) = "false"
        End If


        If Not IsDBNull(var.Rows(0).Item(36)) Then ' terca manha
            list(36) = var.Rows(0).Item(36)
        Else
            list(36) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(37)) Then ' terca almoco
            list(37) = var.Rows(0).Item(37)
        Else
            list(37) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(38)) Then ' terca tarde
            list(38) = var.Rows(0).Item(38)
        Else
            list(38) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(39)) Then ' terca noite
            list(39) = var.Rows(0).Item(39)
        Else
            list(39) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(40)) Then ' quarta manha
            list(40) = var.Rows(0).Item(40)
        Else
            list(40) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(41)) Then ' quarta almoco
            list(41) = var.Rows(0).Item(41)
        Else
            list(41) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(42)) Then ' quarta tarde
            list(42) = var.Rows(0).Item(42)
        Else
            list(42) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(43)) Then ' quarta noite
            list(43) = var.Rows(0).Item(43)
        Else
            list(43) = "false"
        End If

        ' Only rows 0 and 1 of var are ever read. Any further rows in var add nothing to the
        ' appended row.
        If Not IsDBNull(var.Rows(0).Item(44)) Then ' quinta manha
            list(44) = var.Rows(0).Item(44)
        Else
            list(44) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(45)) Then ' quinta almoco
            list(45) = var.Rows(0).Item(45)
        Else
            list(45) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(46)) Then ' quinta tarde
            list(46) = var.Rows(0).Item(46)
        Else
            list(46) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(47)) Then ' quinta noite
            list(47) = var.Rows(0).Item(47)
        Else
            list(47) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(48)) Then ' sexta manha
            list(48) = var.Rows(0).Item(48)
        Else
            list(48) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(49)) Then ' sextaalmoco
            list(49) = var.Rows(0).Item(49)
        Else
            list(49) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(50)) Then ' sexta tarde
            list(50) = var.Rows(0).Item(50)
        Else
            list(50) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(51)) Then ' sexta noite
            list(51) = var.Rows(0).Item(51)
        Else
            list(51) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(52)) Then ' sabado manha
            list(52) = var.Rows(0).Item(52)
        Else
            list(52) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(53)) Then ' sabado almoco
            list(53) = var.Rows(0).Item(53)
        Else
            list(53) = "false"
        End If

        If Not IsDBNull(var.Rows(0).Item(54)) Then ' sabado tarde
            list(54) = var.Rows(0).Item(54)
        Else
            list(54) = "false"
        End If

        ' Columns 55 to 58 switch back to an empty-string default. A null in column 55 therefore
        ' yields "", while a null in column 54 just above yields "false".
        If Not IsDBNull(var.Rows(0).Item(55)) Then ' sabado noite
            list(55) = var.Rows(0).Item(55)
        Else
            list(55) = ""
        End If

        If Not IsDBNull(var.Rows(0).Item(56)) Then ' domingo manha
            list(56) = var.Rows(0).Item(56)
        Else
            list(56) = ""
        End If

        If Not IsDBNull(var.Rows(0).Item(57)) Then ' domingo almoco
            list(57) = var.Rows(0).Item(57)
        Else
            list(57) = ""
        End If

        If Not IsDBNull(var.Rows(0).Item(58)) Then ' domingo tarde
            list(58) = var.Rows(0).Item(58)
        Else
            list(58) = ""
        End If

        ' Row 1 is read from column 3 onward and is shifted by 56 slots. Column 3 goes to slot 59
        ' and column 54 goes to slot 110. Columns 0 to 2 of row 1 never reach pcmrel, and every
        ' null in row 1 defaults to "false".
        If Not IsDBNull(var.Rows(1).Item(3)) Then
            list(59) = var.Rows(1).Item(3)
        Else
            list(59) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(4)) Then
            list(60) = var.Rows(1).Item(4)
        Else
            list(60) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(5)) Then
            list(61) = var.Rows(1).Item(5)
        Else
            list(61) = "false"
        End If


        ' The shift stays fixed across the whole of row 1: for column 6, slot 6 + 56 = 62.
        If Not IsDBNull(var.Rows(1).Item(6)) Then
            list(62) = var.Rows(1).Item(6)
        Else
            list(62) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(7)) Then
            list(63) = var.Rows(1).Item(7)
        Else
            list(63) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(8)) Then
            list(64) = var.Rows(1).Item(8)
        Else
            list(64) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(9)) Then
            list(65) = var.Rows(1).Item(9)
        Else
            list(65) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(10)) Then
            list(66) = var.Rows(1).Item(10)
        Else
            list(66) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(11)) Then
            list(67) = var.Rows(1).Item(11)
        Else
            list(67) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(12)) Then
            list(68) = var.Rows(1).Item(12)
        Else
            list(68) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(13)) Then
            list(69) = var.Rows(1).Item(13)
        Else
            list(69) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(14)) Then
            list(70) = var.Rows(1).Item(14)
        Else
            list(70) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(15)) Then
            list(71) = var.Rows(1).Item(15)
        Else
            list(71) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(16)) Then
            list(72) = var.Rows(1).Item(16)
        Else
            list(72) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(17)) Then
            list(73) = var.Rows(1).Item(17)
        Else
            list(73) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(18)) Then
            list(74) = var.Rows(1).Item(18)
        Else
            list(74) = "false"
        End If


        ' Following the same offset, column 19 of row 1 fills slot 75. An inserted block that
        ' breaks this pattern would misplace every value after it.
        If Not IsDBNull(var.Rows(1).Item(19)) Then
            list(75) = var.Rows(1).Item(19)
        Else
            list(75) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(20)) Then
            list(76) = var.Rows(1).Item(20)
        Else
            list(76) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(21)) Then
            list(77) = var.Rows(1).Item(21)
        Else
            list(77) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(22)) Then
            list(78) = var.Rows(1).Item(22)
        Else
            list(78) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(23)) Then
            list(79) = var.Rows(1).Item(23)
        Else
            list(79) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(24)) Then
            list(80) = var.Rows(1).Item(24)
        Else
            list(80) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(25)) Then
            list(81) = var.Rows(1).Item(25)
        Else
            list(81) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(26)) Then
            list(82) = var.Rows(1).Item(26)
        Else
            list(82) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(27)) Then
            list(83) = var.Rows(1).Item(27)
        Else
            list(83) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(28)) Then
            list(84) = var.Rows(1).Item(28)
        Else
            list(84) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(29)) Then
            list(85) = var.Rows(1).Item(29)
        Else
            list(85) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(30)) Then
            list(86) = var.Rows(1).Item(30)
        Else
            list(86) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(31)) Then
            list(87) = var.Rows(1).Item(31)
        Else
            list(87) = "false"
        End If


        ' Column 32 of row 1 goes to slot 88, which sits 56 slots after slot 32, where column 32
        ' of row 0 was stored.
        If Not IsDBNull(var.Rows(1).Item(32)) Then
            list(88) = var.Rows(1).Item(32)
        Else
            list(88) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(33)) Then
            list(89) = var.Rows(1).Item(33)
        Else
            list(89) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(34)) Then
            list(90) = var.Rows(1).Item(34)
        Else
            list(90) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(35)) Then
            list(91) = var.Rows(1).Item(35)
        Else
            list(91) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(36)) Then
            list(92) = var.Rows(1).Item(36)
        Else
            list(92) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(37)) Then
            list(93) = var.Rows(1).Item(37)
        Else
            list(93) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(38)) Then
            list(94) = var.Rows(1).Item(38)
        Else
            list(94) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(39)) Then
            list(95) = var.Rows(1).Item(39)
        Else
            list(95) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(40)) Then
            list(96) = var.Rows(1).Item(40)
        Else
            list(96) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(41)) Then
            list(97) = var.Rows(1).Item(41)
        Else
            list(97) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(42)) Then
            list(98) = var.Rows(1).Item(42)
        Else
            list(98) = "false"
        End If
        ' Column 43 of row 1 fills slot 99. The null default here is "false", the same as in row
        ' 0's flag columns.
        If Not IsDBNull(var.Rows(1).Item(43)) Then
            list(99) = var.Rows(1).Item(43)
        Else
            list(99) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(44)) Then
            list(100) = var.Rows(1).Item(44)
        Else
            list(100) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(45)) Then
            list(101) = var.Rows(1).Item(45)
        Else
            list(101) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(46)) Then
            list(102) = var.Rows(1).Item(46)
        Else
            list(102) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(47)) Then
            list(103) = var.Rows(1).Item(47)
        Else
            list(103) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(48)) Then
            list(104) = var.Rows(1).Item(48)
        Else
            list(104) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(49)) Then
            list(105) = var.Rows(1).Item(49)
        Else
            list(105) = "false"
        End If


        If Not IsDBNull(var.Rows(1).Item(50)) Then
            list(106) = var.Rows(1).Item(50)
        Else
            list(106) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(51)) Then
            list(107) = var.Rows(1).Item(51)
        Else
            list(107) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(52)) Then
            list(108) = var.Rows(1).Item(52)
        Else
            list(108) = "false"
        End If

        If Not IsDBNull(var.Rows(1).Item(53)) Then
            list(109) = var.Rows(1).Item(53)
        Else
            list(109) = "false"
        End If
        ' Column 54 is the last column read from row 1. Row 1's columns 55 to 58 have no slot,
        ' whereas row 0's columns 55 to 58 fill slots 55 to 58.
        If Not IsDBNull(var.Rows(1).Item(54)) Then
            list(110) = var.Rows(1).Item(54)
        Else
            list(110) = "false"
        End If

        ' The arguments are written after all table values, so they occupy the same final slots on
        ' every call: c1 in slot 111 and c2 in slot 112.
        list(111) = c1
        list(112) = c2
        ' semana fills slot 113, the last index allowed by the declared bound.
        list(113) = semana
        ' Rows.Add takes the string array as the new row's values in column order. Each call
        ' appends another row instead of replacing an earlier one, so repeated calls accumulate
        ' one row per call. A table with fewer than 114 columns rejects the array.
        pcmrel.Rows.Add(list)
    End Sub
End Class
