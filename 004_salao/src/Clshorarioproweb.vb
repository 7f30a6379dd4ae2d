Imports MySql.Data.MySqlClient
''' <summary>
''' Holds one staff member's slot flags for a single weekday table. alterar writes all of them in
''' one UPDATE keyed on idfuncionario and then reloads that weekday on Form1. Nothing is read back
''' from the database here, so flags left unset are not filled in from stored values.
''' </summary>
Public Class Clshorarioproweb

    ''' <summary>
    ''' Each Clshorarioproweb creates its own Clsbanco along with the instance. The only call made
    ''' on it in this class is EXECUTAR_COMANDO in alterar, which receives the finished statement
    ''' text. Nothing else from it is opened, closed or reused here.
    ''' </summary>
    Private banco As New Clsbanco
    ''' <summary>
    ''' nome is read and written only through M_nome. alterar builds its UPDATE from diadasemana, id
    ''' and the hora fields, so whatever is stored here never reaches the day table.
    ''' </summary>
    Private nome As String
    Private site As Boolean

    ''' <summary>
    ''' sql holds the statement built by the most recent alterar call. It is overwritten in full on
    ''' every call and kept afterwards. After a call it shows exactly the text that was passed to
    ''' EXECUTAR_COMANDO, including any '' values for flags that were never assigned.
    ''' </summary>
    Private sql As String
    ''' <summary>
    ''' The flags are Object, so they start as Nothing rather than False; the properties store boxed
    ''' Booleans in them. Field names match the column names in alterar. Hours 6 to 22 each have a
    ''' base field plus suffixes 1 to 5, and hora23 ends the day, giving 17 × 6 + 1 = 103 flags. A
    ''' new slot needs a field, a property and a SET clause, all spelled the same.
    ''' </summary>
    Private hora6 As Object
    ''' <summary>
    ''' hora61 to hora65 are the five companions of hora6 and belong to hour 6; the digit after the
    ''' hour is the suffix. Each is an independent flag: setting hora6 neither sets nor clears them,
    ''' and each gets its own SET clause in alterar.
    ''' </summary>
    Private hora61 As Object
    Private hora62 As Object
    Private hora63 As Object
    Private hora64 As Object
    Private hora65 As Object
    ''' <summary>
    ''' hora7 starts the second hour group. Each group is the base name followed by the same name
    ''' with 1 to 5 appended, in that order in the field list, the property list and the SET clause,
    ''' so the three lists can be compared line by line.
    ''' </summary>
    Private hora7 As Object
    Private hora71 As Object
    Private hora72 As Object
    Private hora73 As Object
    Private hora74 As Object
    Private hora75 As Object
    Private hora8 As Object
    Private hora81 As Object
    Private hora82 As Object
    Private hora83 As Object
    Private hora84 As Object
    Private hora85 As Object
    Private hora9 As Object
    Private hora91 As Object
    Private hora92 As Object
    Private hora93 As Object
    Private hora94 As Object
    Private hora95 As Object
    ''' <summary>
    ''' From hour 10 on the base names have two digits, so the companion names gain a third: hora101
    ''' is hour 10 with suffix 1, not an hour 101. Reading the last digit as the suffix only works
    ''' for three-digit names and for hora61 to hora95.
    ''' </summary>
    Private hora10 As Object
    Private hora101 As Object
    Private hora102 As Object
    Private hora103 As Object
    Private hora104 As Object
    Private hora105 As Object
    ''' <summary>
    ''' hora11 is the base flag of hour 11, not suffix 1 of an hour 1; no such hour exists because
    ''' the groups start at 6. In the same way hora12 to hora22 are bases, while hora111 to hora225
    ''' are their companions.
    ''' </summary>
    Private hora11 As Object
    Private hora111 As Object
    Private hora112 As Object
    Private hora113 As Object
    Private hora114 As Object
    Private hora115 As Object
    Private hora12 As Object
    Private hora121 As Object
    Private hora122 As Object
    Private hora123 As Object
    Private hora124 As Object
    Private hora125 As Object
    Private hora13 As Object
    Private hora131 As Object
    Private hora132 As Object
    Private hora133 As Object
    Private hora134 As Object
    Private hora135 As Object
    Private hora14 As Object
    Private hora141 As Object
    Private hora142 As Object
    Private hora143 As Object
    Private hora144 As Object
    Private hora145 As Object
    Private hora15 As Object
    Private hora151 As Object
    Private hora152 As Object
    Private hora153 As Object
    Private hora154 As Object
    Private hora155 As Object
    Private hora16 As Object
    Private hora161 As Object
    Private hora162 As Object
    Private hora163 As Object
    Private hora164 As Object
    Private hora165 As Object
    Private hora17 As Object
    Private hora171 As Object
    Private hora172 As Object
    Private hora173 As Object
    Private hora174 As Object
    Private hora175 As Object
    Private hora18 As Object
    Private hora181 As Object
    Private hora182 As Object
    Private hora183 As Object
    Private hora184 As Object
    Private hora185 As Object
    Private hora19 As Object
    Private hora191 As Object
    Private hora192 As Object
    Private hora193 As Object
    Private hora194 As Object
    Private hora195 As Object
    Private hora20 As Object
    Private hora201 As Object
    Private hora202 As Object
    Private hora203 As Object
    Private hora204 As Object
    Private hora205 As Object
    Private hora21 As Object
    Private hora211 As Object
    Private hora212 As Object
    Private hora213 As Object
    Private hora214 As Object
    Private hora215 As Object
    ''' <summary>
    ''' hora22 is the last hour that has companions. After hora225 the SET list in alterar goes
    ''' straight to hora23 and then to the WHERE clause.
    ''' </summary>
    Private hora22 As Object
    Private hora221 As Object
    Private hora222 As Object
    Private hora223 As Object
    Private hora224 As Object
    Private hora225 As Object
    ''' <summary>
    ''' The last hour has a single flag, with no suffixed companions.
    ''' </summary>
    Private hora23 As Object
    'variaveis destinadas a captura dos dados do objecto
    Private diadasemana As Object
    ''' <summary>
    ''' id keeps the last value assigned through M_id. A reused instance therefore still targets the
    ''' previous staff member until M_id is set again. alterar writes the id between quotes as its
    ''' decimal text, so 7 becomes '7'.
    ''' </summary>
    Private id As Integer

#Region "PROPRIEDADES"
    ''' <summary>
    ''' id is an Integer behind a String property, so the setter converts the value. A non-numeric
    ''' or empty value throws InvalidCastException. An id never set stays 0, so alterar then matches
    ''' idfuncionario '0'.
    ''' </summary>
    Public Property M_id() As String
        Get
            ' The Integer is returned through an implicit conversion to String. An id of 42 reads
            ' back as "42", and an unset id reads back as "0", never as an empty string.
            Return Me.id
        End Get
        Set(ByVal Value As String)
            ' The String is converted to Integer here at assignment, not when alterar runs, so a
            ' bad value fails at this point. A fraction is rounded, so "7.6" is stored as 8 and
            ' the WHERE clause later uses 8. A number beyond the Integer range throws
            ' OverflowException.
            Me.id = Value
        End Set
    End Property
    ''' <summary>
    ''' The day string serves as the table name in alterar and also picks which Form1 view is
    ''' reloaded. It is stored as given, with no check against the seven known names.
    ''' </summary>
    Public Property M_diadasemana() As String
        Get
            ' The Object field is converted back to String; if the day was never set, the result
            ' is Nothing.
            Return Me.diadasemana
        End Get
        Set(ByVal Value As String)
            ' The String is boxed into an Object field, so the tests in alterar are late-bound
            ' Object-to-String comparisons that still compare the text. A day set here as "terca"
            ' matches the "terca" branch. A day never set compares as empty and matches no branch.
            Me.diadasemana = Value
        End Set
    End Property

    Public Property M_nome() As String
        Get
            ' The name comes back exactly as stored, with no trimming or conversion in either
            ' direction.
            Return Me.nome
        End Get
        Set(ByVal Value As String)
            Me.nome = Value
        End Set
    End Property
    ''' <summary>
    ''' This applies to every M_hora property. The getter converts the Object field to Boolean, so a
    ''' flag never set reads as False. Yet alterar writes that same flag as '', not 'False'. Set
    ''' every flag before calling alterar if each column must get 'True' or 'False'.
    ''' </summary>
    Public Property M_hora6() As Boolean
        Get
            ' Reading a flag does not write it back. After M_hora6 is read on a new instance, the
            ' field is still Nothing, so the value returned here and the value alterar writes
            ' differ until the setter runs.
            Return Me.hora6
        End Get
        Set(ByVal Value As Boolean)
            ' Assigning True or False replaces Nothing for good, because no property can set a
            ' flag back to Nothing. Assigning a flag its own getter value, as in M_hora6 =
            ' M_hora6, turns an unset flag into an explicit False, so alterar then writes 'False'
            ' for it.
            Me.hora6 = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigning M_hora61 changes only hora61; the base M_hora6 and the other companions keep their
    ''' own values. Marking a whole hour therefore takes six assignments: M_hora6 and M_hora61
    ''' through M_hora65.
    ''' </summary>
    Public Property M_hora61() As Boolean
        Get
            Return Me.hora61
        End Get
        Set(ByVal Value As Boolean)
            Me.hora61 = Value
        End Set
    End Property
    Public Property M_hora62() As Boolean
        Get
            Return Me.hora62
        End Get
        Set(ByVal Value As Boolean)
            Me.hora62 = Value
        End Set
    End Property
    Public Property M_hora63() As Boolean
        Get
            Return Me.hora63
        End Get
        Set(ByVal Value As Boolean)
            Me.hora63 = Value
        End Set
    End Property
    Public Property M_hora64() As Boolean
        Get
            Return Me.hora64
        End Get
        Set(ByVal Value As Boolean)
            Me.hora64 = Value
        End Set
    End Property
    ''' <summary>
    ''' hora65 closes the hour-6 group, and M_hora7 starts hour 7. Placing a new slot inside its
    ''' hour's block in the field list, the property list and the SET list keeps all three in the
    ''' same order.
    ''' </summary>
    Public Property M_hora65() As Boolean
        Get
            Return Me.hora65
        End Get
        Set(ByVal Value As Boolean)
            Me.hora65 = Value
        End Set
    End Property
    ''' <summary>
    ''' alterar does not reset any field, so a flag assigned for one staff member or weekday stays
    ''' assigned. If the instance is reused for another id, hora7 and every other set flag are
    ''' written again in the next UPDATE unless they are reassigned.
    ''' </summary>
    Public Property M_hora7() As Boolean
        Get
            Return Me.hora7
        End Get
        Set(ByVal Value As Boolean)
            Me.hora7 = Value
        End Set
    End Property
    Public Property M_hora71() As Boolean
        Get
            Return Me.hora71
        End Get
        Set(ByVal Value As Boolean)
            Me.hora71 = Value
        End Set
    End Property
    Public Property M_hora72() As Boolean
        Get
            Return Me.hora72
        End Get
        Set(ByVal Value As Boolean)
            Me.hora72 = Value
        End Set
    End Property
    Public Property M_hora73() As Boolean
        Get
            Return Me.hora73
        End Get
        Set(ByVal Value As Boolean)
            Me.hora73 = Value
        End Set
    End Property
    Public Property M_hora74() As Boolean
        Get
            Return Me.hora74
        End Get
        Set(ByVal Value As Boolean)
            Me.hora74 = Value
        End Set
    End Property
    Public Property M_hora75() As Boolean
        Get
            Return Me.hora75
        End Get
        Set(ByVal Value As Boolean)
            Me.hora75 = Value
        End Set
    End Property
    ''' <summary>
    ''' Worked case: to mark hour 8 and clear the rest of the day, assign True to M_hora8 and
    ''' M_hora81 to M_hora85, and assign False to every other flag. If the False assignments are
    ''' skipped, those columns receive '' instead of 'False'.
    ''' </summary>
    Public Property M_hora8() As Boolean
        Get
            Return Me.hora8
        End Get
        Set(ByVal Value As Boolean)
            Me.hora8 = Value
        End Set
    End Property
    Public Property M_hora81() As Boolean
        Get
            Return Me.hora81
        End Get
        Set(ByVal Value As Boolean)
            Me.hora81 = Value
        End Set
    End Property
    Public Property M_hora82() As Boolean
        Get
            Return Me.hora82
        End Get
        Set(ByVal Value As Boolean)
            Me.hora82 = Value
        End Set
    End Property
    Public Property M_hora83() As Boolean
        Get
            Return Me.hora83
        End Get
        Set(ByVal Value As Boolean)
            Me.hora83 = Value
        End Set
    End Property
    Public Property M_hora84() As Boolean
        Get
            Return Me.hora84
        End Get
        Set(ByVal Value As Boolean)
            Me.hora84 = Value
        End Set
    End Property
    Public Property M_hora85() As Boolean
        Get
            Return Me.hora85
        End Get
        Set(ByVal Value As Boolean)
            Me.hora85 = Value
        End Set
    End Property
    Public Property M_hora9() As Boolean
        Get
            Return Me.hora9
        End Get
        Set(ByVal Value As Boolean)
            Me.hora9 = Value
        End Set
    End Property
    Public Property M_hora91() As Boolean
        Get
            Return Me.hora91
        End Get
        Set(ByVal Value As Boolean)
            Me.hora91 = Value
        End Set
    End Property
    Public Property M_hora92() As Boolean
        Get
            Return Me.hora92
        End Get
        Set(ByVal Value As Boolean)
            Me.hora92 = Value
        End Set
    End Property
    Public Property M_hora93() As Boolean
        Get
            Return Me.hora93
        End Get
        Set(ByVal Value As Boolean)
            Me.hora93 = Value
        End Set
    End Property
    Public Property M_hora94() As Boolean
        Get
            Return Me.hora94
        End Get
        Set(ByVal Value As Boolean)
            Me.hora94 = Value
        End Set
    End Property
    Public Property M_hora95() As Boolean
        Get
            Return Me.hora95
        End Get
        Set(ByVal Value As Boolean)
            Me.hora95 = Value
        End Set
    End Property
    ''' <summary>
    ''' M_hora10 and M_hora101 are separate properties with separate fields. Assigning M_hora10
    ''' never touches hora101, and the reverse also holds, even though one name begins with the
    ''' other.
    ''' </summary>
    Public Property M_hora10() As Boolean
        Get
            Return Me.hora10
        End Get
        Set(ByVal Value As Boolean)
            Me.hora10 = Value
        End Set
    End Property
    Public Property M_hora101() As Boolean
        Get
            Return Me.hora101
        End Get
        Set(ByVal Value As Boolean)
            Me.hora101 = Value
        End Set
    End Property
    Public Property M_hora102() As Boolean
        Get
            Return Me.hora102
        End Get
        Set(ByVal Value As Boolean)
            Me.hora102 = Value
        End Set
    End Property
    Public Property M_hora103() As Boolean
        Get
            Return Me.hora103
        End Get
        Set(ByVal Value As Boolean)
            Me.hora103 = Value
        End Set
    End Property
    Public Property M_hora104() As Boolean
        Get
            Return Me.hora104
        End Get
        Set(ByVal Value As Boolean)
            Me.hora104 = Value
        End Set
    End Property
    Public Property M_hora105() As Boolean
        Get
            Return Me.hora105
        End Get
        Set(ByVal Value As Boolean)
            Me.hora105 = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter converts the field again on every read and no copy is kept anywhere else, so this
    ''' property and the hora11 SET clause in alterar always see the same field.
    ''' </summary>
    Public Property M_hora11() As Boolean
        Get
            Return Me.hora11
        End Get
        Set(ByVal Value As Boolean)
            Me.hora11 = Value
        End Set
    End Property
    Public Property M_hora111() As Boolean
        Get
            Return Me.hora111
        End Get
        Set(ByVal Value As Boolean)
            Me.hora111 = Value
        End Set
    End Property
    Public Property M_hora112() As Boolean
        Get
            Return Me.hora112
        End Get
        Set(ByVal Value As Boolean)
            Me.hora112 = Value
        End Set
    End Property
    Public Property M_hora113() As Boolean
        Get
            Return Me.hora113
        End Get
        Set(ByVal Value As Boolean)
            Me.hora113 = Value
        End Set
    End Property
    Public Property M_hora114() As Boolean
        Get
            Return Me.hora114
        End Get
        Set(ByVal Value As Boolean)
            Me.hora114 = Value
        End Set
    End Property
    Public Property M_hora115() As Boolean
        Get
            Return Me.hora115
        End Get
        Set(ByVal Value As Boolean)
            Me.hora115 = Value
        End Set
    End Property
    Public Property M_hora12() As Boolean
        Get
            Return Me.hora12
        End Get
        Set(ByVal Value As Boolean)
            Me.hora12 = Value
        End Set
    End Property
    Public Property M_hora121() As Boolean
        Get
            Return Me.hora121
        End Get
        Set(ByVal Value As Boolean)
            Me.hora121 = Value
        End Set
    End Property
    Public Property M_hora122() As Boolean
        Get
            Return Me.hora122
        End Get
        Set(ByVal Value As Boolean)
            Me.hora122 = Value
        End Set
    End Property
    Public Property M_hora123() As Boolean
        Get
            Return Me.hora123
        End Get
        Set(ByVal Value As Boolean)
            Me.hora123 = Value
        End Set
    End Property
    Public Property M_hora124() As Boolean
        Get
            Return Me.hora124
        End Get
        Set(ByVal Value As Boolean)
            Me.hora124 = Value
        End Set
    End Property
    Public Property M_hora125() As Boolean
        Get
            Return Me.hora125
        End Get
        Set(ByVal Value As Boolean)
            Me.hora125 = Value
        End Set
    End Property
    ''' <summary>
    ''' After M_hora13 = False, alterar emits the fragment ", hora13       = 'False' " for this
    ''' column. If M_hora13 was never assigned, the same fragment carries '' between the quotes.
    ''' </summary>
    Public Property M_hora13() As Boolean
        Get
            Return Me.hora13
        End Get
        Set(ByVal Value As Boolean)
            Me.hora13 = Value
        End Set
    End Property
    Public Property M_hora131() As Boolean
        Get
            Return Me.hora131
        End Get
        Set(ByVal Value As Boolean)
            Me.hora131 = Value
        End Set
    End Property
    Public Property M_hora132() As Boolean
        Get
            Return Me.hora132
        End Get
        Set(ByVal Value As Boolean)
            Me.hora132 = Value
        End Set
    End Property
    Public Property M_hora133() As Boolean
        Get
            Return Me.hora133
        End Get
        Set(ByVal Value As Boolean)
            Me.hora133 = Value
        End Set
    End Property
    Public Property M_hora134() As Boolean
        Get
            Return Me.hora134
        End Get
        Set(ByVal Value As Boolean)
            Me.hora134 = Value
        End Set
    End Property
    Public Property M_hora135() As Boolean
        Get
            Return Me.hora135
        End Get
        Set(ByVal Value As Boolean)
            Me.hora135 = Value
        End Set
    End Property
    Public Property M_hora14() As Boolean
        Get
            Return Me.hora14
        End Get
        Set(ByVal Value As Boolean)
            Me.hora14 = Value
        End Set
    End Property
    Public Property M_hora141() As Boolean
        Get
            Return Me.hora141
        End Get
        Set(ByVal Value As Boolean)
            Me.hora141 = Value
        End Set
    End Property
    Public Property M_hora142() As Boolean
        Get
            Return Me.hora142
        End Get
        Set(ByVal Value As Boolean)
            Me.hora142 = Value
        End Set
    End Property
    Public Property M_hora143() As Boolean
        Get
            Return Me.hora143
        End Get
        Set(ByVal Value As Boolean)
            Me.hora143 = Value
        End Set
    End Property
    Public Property M_hora144() As Boolean
        Get
            Return Me.hora144
        End Get
        Set(ByVal Value As Boolean)
            Me.hora144 = Value
        End Set
    End Property
    Public Property M_hora145() As Boolean
        Get
            Return Me.hora145
        End Get
        Set(ByVal Value As Boolean)
            Me.hora145 = Value
        End Set
    End Property
    ''' <summary>
    ''' An assignment through M_hora15 changes only the object in memory. The day table changes when
    ''' alterar runs, and only for the id and day set at that moment.
    ''' </summary>
    Public Property M_hora15() As Boolean
        Get
            Return Me.hora15
        End Get
        Set(ByVal Value As Boolean)
            Me.hora15 = Value
        End Set
    End Property
    Public Property M_hora151() As Boolean
        Get
            Return Me.hora151
        End Get
        Set(ByVal Value As Boolean)
            Me.hora151 = Value
        End Set
    End Property
    Public Property M_hora152() As Boolean
        Get
            Return Me.hora152
        End Get
        Set(ByVal Value As Boolean)
            Me.hora152 = Value
        End Set
    End Property
    Public Property M_hora153() As Boolean
        Get
            Return Me.hora153
        End Get
        Set(ByVal Value As Boolean)
            Me.hora153 = Value
        End Set
    End Property
    Public Property M_hora154() As Boolean
        Get
            Return Me.hora154
        End Get
        Set(ByVal Value As Boolean)
            Me.hora154 = Value
        End Set
    End Property
    Public Property M_hora155() As Boolean
        Get
            Return Me.hora155
        End Get
        Set(ByVal Value As Boolean)
            Me.hora155 = Value
        End Set
    End Property
    Public Property M_hora16() As Boolean
        Get
            Return Me.hora16
        End Get
        Set(ByVal Value As Boolean)
            Me.hora16 = Value
        End Set
    End Property
    Public Property M_hora161() As Boolean
        Get
            Return Me.hora161
        End Get
        Set(ByVal Value As Boolean)
            Me.hora161 = Value
        End Set
    End Property
    Public Property M_hora162() As Boolean
        Get
            Return Me.hora162
        End Get
        Set(ByVal Value As Boolean)
            Me.hora162 = Value
        End Set
    End Property
    Public Property M_hora163() As Boolean
        Get
            Return Me.hora163
        End Get
        Set(ByVal Value As Boolean)
            Me.hora163 = Value
        End Set
    End Property
    Public Property M_hora164() As Boolean
        Get
            Return Me.hora164
        End Get
        Set(ByVal Value As Boolean)
            Me.hora164 = Value
        End Set
    End Property
    Public Property M_hora165() As Boolean
        Get
            Return Me.hora165
        End Get
        Set(ByVal Value As Boolean)
            Me.hora165 = Value
        End Set
    End Property
    Public Property M_hora17() As Boolean
        Get
            Return Me.hora17
        End Get
        Set(ByVal Value As Boolean)
            Me.hora17 = Value
        End Set
    End Property
    Public Property M_hora171() As Boolean
        Get
            Return Me.hora171
        End Get
        Set(ByVal Value As Boolean)
            Me.hora171 = Value
        End Set
    End Property
    Public Property M_hora172() As Boolean
        Get
            Return Me.hora172
        End Get
        Set(ByVal Value As Boolean)
            Me.hora172 = Value
        End Set
    End Property
    Public Property M_hora173() As Boolean
        Get
            Return Me.hora173
        End Get
        Set(ByVal Value As Boolean)
            Me.hora173 = Value
        End Set
    End Property
    Public Property M_hora174() As Boolean
        Get
            Return Me.hora174
        End Get
        Set(ByVal Value As Boolean)
            Me.hora174 = Value
        End Set
    End Property
    Public Property M_hora175() As Boolean
        Get
            Return Me.hora175
        End Get
        Set(ByVal Value As Boolean)
            Me.hora175 = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter takes a Boolean, so any value passed is converted before it is stored. Through
    ''' these properties a field only ever holds Nothing, True or False, so alterar writes only '',
    ''' 'True' or 'False' into these columns.
    ''' </summary>
    Public Property M_hora18() As Boolean
        Get
            Return Me.hora18
        End Get
        Set(ByVal Value As Boolean)
            Me.hora18 = Value
        End Set
    End Property
    Public Property M_hora181() As Boolean
        Get
            Return Me.hora181
        End Get
        Set(ByVal Value As Boolean)
            Me.hora181 = Value
        End Set
    End Property
    Public Property M_hora182() As Boolean
        Get
            Return Me.hora182
        End Get
        Set(ByVal Value As Boolean)
            Me.hora182 = Value
        End Set
    End Property
    Public Property M_hora183() As Boolean
        Get
            Return Me.hora183
        End Get
        Set(ByVal Value As Boolean)
            Me.hora183 = Value
        End Set
    End Property
    Public Property M_hora184() As Boolean
        Get
            Return Me.hora184
        End Get
        Set(ByVal Value As Boolean)
            Me.hora184 = Value
        End Set
    End Property
    Public Property M_hora185() As Boolean
        Get
            Return Me.hora185
        End Get
        Set(ByVal Value As Boolean)
            Me.hora185 = Value
        End Set
    End Property
    Public Property M_hora19() As Boolean
        Get
            Return Me.hora19
        End Get
        Set(ByVal Value As Boolean)
            Me.hora19 = Value
        End Set
    End Property
    Public Property M_hora191() As Boolean
        Get
            Return Me.hora191
        End Get
        Set(ByVal Value As Boolean)
            Me.hora191 = Value
        End Set
    End Property
    Public Property M_hora192() As Boolean
        Get
            Return Me.hora192
        End Get
        Set(ByVal Value As Boolean)
            Me.hora192 = Value
        End Set
    End Property
    Public Property M_hora193() As Boolean
        Get
            Return Me.hora193
        End Get
        Set(ByVal Value As Boolean)
            Me.hora193 = Value
        End Set
    End Property
    Public Property M_hora194() As Boolean
        Get
            Return Me.hora194
        End Get
        Set(ByVal Value As Boolean)
            Me.hora194 = Value
        End Set
    End Property
    Public Property M_hora195() As Boolean
        Get
            Return Me.hora195
        End Get
        Set(ByVal Value As Boolean)
            Me.hora195 = Value
        End Set
    End Property
    Public Property M_hora20() As Boolean
        Get
            Return Me.hora20
        End Get
        Set(ByVal Value As Boolean)
            Me.hora20 = Value
        End Set
    End Property
    Public Property M_hora201() As Boolean
        Get
            Return Me.hora201
        End Get
        Set(ByVal Value As Boolean)
            Me.hora201 = Value
        End Set
    End Property
    Public Property M_hora202() As Boolean
        Get
            Return Me.hora202
        End Get
        Set(ByVal Value As Boolean)
            Me.hora202 = Value
        End Set
    End Property
    Public Property M_hora203() As Boolean
        Get
            Return Me.hora203
        End Get
        Set(ByVal Value As Boolean)
            Me.hora203 = Value
        End Set
    End Property
    Public Property M_hora204() As Boolean
        Get
            Return Me.hora204
        End Get
        Set(ByVal Value As Boolean)
            Me.hora204 = Value
        End Set
    End Property
    Public Property M_hora205() As Boolean
        Get
            Return Me.hora205
        End Get
        Set(ByVal Value As Boolean)
            Me.hora205 = Value
        End Set
    End Property
    ''' <summary>
    ''' The flags are never checked against each other. Any combination, such as a companion set
    ''' True while its base is False, is written to the table as given.
    ''' </summary>
    Public Property M_hora21() As Boolean
        Get
            Return Me.hora21
        End Get
        Set(ByVal Value As Boolean)
            Me.hora21 = Value
        End Set
    End Property
    Public Property M_hora211() As Boolean
        Get
            Return Me.hora211
        End Get
        Set(ByVal Value As Boolean)
            Me.hora211 = Value
        End Set
    End Property
    Public Property M_hora212() As Boolean
        Get
            Return Me.hora212
        End Get
        Set(ByVal Value As Boolean)
            Me.hora212 = Value
        End Set
    End Property
    Public Property M_hora213() As Boolean
        Get
            Return Me.hora213
        End Get
        Set(ByVal Value As Boolean)
            Me.hora213 = Value
        End Set
    End Property
    Public Property M_hora214() As Boolean
        Get
            Return Me.hora214
        End Get
        Set(ByVal Value As Boolean)
            Me.hora214 = Value
        End Set
    End Property
    Public Property M_hora215() As Boolean
        Get
            Return Me.hora215
        End Get
        Set(ByVal Value As Boolean)
            Me.hora215 = Value
        End Set
    End Property
    Public Property M_hora22() As Boolean
        Get
            Return Me.hora22
        End Get
        Set(ByVal Value As Boolean)
            Me.hora22 = Value
        End Set
    End Property
    Public Property M_hora221() As Boolean
        Get
            Return Me.hora221
        End Get
        Set(ByVal Value As Boolean)
            Me.hora221 = Value
        End Set
    End Property
    Public Property M_hora222() As Boolean
        Get
            Return Me.hora222
        End Get
        Set(ByVal Value As Boolean)
            Me.hora222 = Value
        End Set
    End Property
    Public Property M_hora223() As Boolean
        Get
            Return Me.hora223
        End Get
        Set(ByVal Value As Boolean)
            Me.hora223 = Value
        End Set
    End Property
    Public Property M_hora224() As Boolean
        Get
            Return Me.hora224
        End Get
        Set(ByVal Value As Boolean)
            Me.hora224 = Value
        End Set
    End Property
    Public Property M_hora225() As Boolean
        Get
            Return Me.hora225
        End Get
        Set(ByVal Value As Boolean)
            Me.hora225 = Value
        End Set
    End Property
    ''' <summary>
    ''' M_hora23 has no companion properties, so marking the last hour takes one assignment instead
    ''' of six.
    ''' </summary>
    Public Property M_hora23() As Boolean
        Get
            Return Me.hora23
        End Get
        Set(ByVal Value As Boolean)
            Me.hora23 = Value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Set M_diadasemana, M_id and the wanted flags before calling; the order among them does not
    ''' matter. One UPDATE names all 103 columns, so if the day table lacks any of them, MySQL
    ''' rejects the whole statement and no flag is written for that id. alterar returns nothing and
    ''' reads no result from EXECUTAR_COMANDO, so any report of success or failure comes from that
    ''' method, not from here.
    ''' </summary>
    Public Sub alterar()
        ' The weekday string is used as the table name, so M_diadasemana must name an existing day
        ' table before this runs. If it was never set, nothing stands between "update" and "set".
        ' Each flag set through its property goes in as the text 'True' or 'False'. A flag never
        ' set is still Nothing and goes in as ''. Example: day "terca", id 7, only M_hora6 set to
        ' True gives " update terca set hora6 = 'True' ,hora61 = '' ... where idfuncionario = '7'
        ' ". Every fragment ends with a space or the next one starts with a comma, so the pieces
        ' never run together; keep that when adding a slot.
        Me.sql = " update" & " " & Me.diadasemana & " " & _
                "set hora6       = '" & Me.hora6 & "' " & _
                ",hora61       = '" & Me.hora61 & "' " & _
                ",hora62       = '" & Me.hora62 & "' " & _
                ",hora63       = '" & Me.hora63 & "' " & _
                ",hora64       = '" & Me.hora64 & "' " & _
                ",hora65       = '" & Me.hora65 & "' " & _
                ",hora7       = '" & Me.hora7 & "' " & _
                ",hora71       = '" & Me.hora71 & "' " & _
                ",hora72       = '" & Me.hora72 & "' " & _
                ",hora73       = '" & Me.hora73 & "' " & _
                ",hora74       = '" & Me.hora74 & "' " & _
                ",hora75       = '" & Me.hora75 & "' " & _
                ", hora8        = '" & Me.hora8 & "' " & _
                ", hora81        = '" & Me.hora81 & "' " & _
                ", hora82        = '" & Me.hora82 & "' " & _
                ", hora83        = '" & Me.hora83 & "' " & _
                ", hora84        = '" & Me.hora84 & "' " & _
                ", hora85        = '" & Me.hora85 & "' " & _
                ", hora9        = '" & Me.hora9 & "' " & _
                ", hora91        = '" & Me.hora91 & "' " & _
                ", hora92        = '" & Me.hora92 & "' " & _
                ", hora93        = '" & Me.hora93 & "' " & _
                ", hora94        = '" & Me.hora94 & "' " & _
                ", hora95        = '" & Me.hora95 & "' " & _
                ", hora10       = '" & Me.hora10 & "' " & _
                ", hora101      = '" & Me.hora101 & "' " & _
                ", hora102      = '" & Me.hora102 & "' " & _
                ", hora103       = '" & Me.hora103 & "' " & _
                ", hora104       = '" & Me.hora104 & "' " & _
                ", hora105       = '" & Me.hora105 & "' " & _
                ", hora11       = '" & Me.hora11 & "' " & _
                ", hora111       = '" & Me.hora111 & "' " & _
                ", hora112       = '" & Me.hora112 & "' " & _
                ", hora113       = '" & Me.hora113 & "' " & _
                ", hora114       = '" & Me.hora114 & "' " & _
                ", hora115       = '" & Me.hora115 & "' " & _
                ", hora12       = '" & Me.hora12 & "' " & _
                ", hora121       = '" & Me.hora121 & "' " & _
                ", hora122       = '" & Me.hora122 & "' " & _
                ", hora123       = '" & Me.hora123 & "' " & _
                ", hora124       = '" & Me.hora124 & "' " & _
                ", hora125       = '" & Me.hora125 & "' " & _
                ", hora13       = '" & Me.hora13 & "' " & _
                ", hora131       = '" & Me.hora131 & "' " & _
                ", hora132       = '" & Me.hora132 & "' " & _
                ", hora133       = '" & Me.hora133 & "' " & _
                ", hora134       = '" & Me.hora134 & "' " & _
                ", hora135       = '" & Me.hora135 & "' " & _
                ", hora14       = '" & Me.hora14 & "' " & _
                ", hora141       = '" & Me.hora141 & "' " & _
                ", hora142       = '" & Me.hora142 & "' " & _
                ", hora143       = '" & Me.hora143 & "' " & _
                ", hora144       = '" & Me.hora144 & "' " & _
                ", hora145       = '" & Me.hora145 & "' " & _
                ", hora15       = '" & Me.hora15 & "' " & _
                ", hora151       = '" & Me.hora151 & "' " & _
                ", hora152       = '" & Me.hora152 & "' " & _
                ", hora153       = '" & Me.hora153 & "' " & _
                ", hora154       = '" & Me.hora154 & "' " & _
                ", hora155       = '" & Me.hora155 & "' " & _
                ", hora16       = '" & Me.hora16 & "' " & _
                ", hora161       = '" & Me.hora161 & "' " & _
                ", hora162       = '" & Me.hora162 & "' " & _
                ", hora163       = '" & Me.hora163 & "' " & _
                ", hora164       = '" & Me.hora164 & "' " & _
                ", hora165       = '" & Me.hora165 & "' " & _
                ", hora17       = '" & Me.hora17 & "' " & _
                ", hora171       = '" & Me.hora171 & "' " & _
                ", hora172       = '" & Me.hora172 & "' " & _
                ", hora173       = '" & Me.hora173 & "' " & _
                ", hora174       = '" & Me.hora174 & "' " & _
                ", hora175      = '" & Me.hora175 & "' " & _
                ", hora18       = '" & Me.hora18 & "' " & _
                ", hora181      = '" & Me.hora181 & "' " & _
                ", hora182       = '" & Me.hora182 & "' " & _
                ", hora183       = '" & Me.hora183 & "' " & _
                ", hora184       = '" & Me.hora184 & "' " & _
                ", hora185       = '" & Me.hora185 & "' " & _
                ", hora19       = '" & Me.hora19 & "' " & _
                ", hora191       = '" & Me.hora191 & "' " & _
                ", hora192       = '" & Me.hora192 & "' " & _
                ", hora193       = '" & Me.hora193 & "' " & _
                ", hora194       = '" & Me.hora194 & "' " & _
                ", hora195       = '" & Me.hora195 & "' " & _
                ", hora20       = '" & Me.hora20 & "' " & _
                ", hora201       = '" & Me.hora201 & "' " & _
                ", hora202       = '" & Me.hora202 & "' " & _
                ", hora203       = '" & Me.hora203 & "' " & _
                ", hora204       = '" & Me.hora204 & "' " & _
                ", hora205       = '" & Me.hora205 & "' " & _
                ", hora21      = '" & Me.hora21 & "' " & _
                ", hora211     = '" & Me.hora211 & "' " & _
                ", hora212      = '" & Me.hora212 & "' " & _
                ", hora213     = '" & Me.hora213 & "' " & _
                ", hora214      = '" & Me.hora214 & "' " & _
                ", hora215      = '" & Me.hora215 & "' " & _
                ", hora22     = '" & Me.hora22 & "' " & _
                ", hora221     = '" & Me.hora221 & "' " & _
                ", hora222     = '" & Me.hora222 & "' " & _
                ", hora223     = '" & Me.hora223 & "' " & _
                ", hora224     = '" & Me.hora224 & "' " & _
                ", hora225     = '" & Me.hora225 & "' " & _
                ", hora23     = '" & Me.hora23 & "' " & _
                " where idfuncionario   = '" & Me.id & "' "
        ' Every row whose idfuncionario matches is updated in that table. If no row matches,
        ' nothing changes, but the view is still reloaded.
        banco.EXECUTAR_COMANDO(sql)
        ' The reload runs only after EXECUTAR_COMANDO returns, so an exception from it skips the
        ' reload. Only these seven exact spellings reload a view. Any other table name is still
        ' updated, but no view is reloaded.
        If Me.diadasemana = "segunda" Then
            ' My.Forms.Form1 is the project's default instance and is created on first access if
            ' none exists. A Form1 opened with New is a separate instance and is not the one
            ' reloaded.
            My.Forms.Form1.carregasegundafeira()
        ElseIf Me.diadasemana = "terca" Then
            ' The chain stops at the first match, and each string can equal only one literal, so
            ' at most one loader runs per alterar call.
            My.Forms.Form1.carregatercafeira()
        ElseIf Me.diadasemana = "quarta" Then
            ' A view is reloaded even when the flags written equal the ones already stored,
            ' because the code makes no comparison with earlier values.
            My.Forms.Form1.carregaquartafeira()
        ElseIf Me.diadasemana = "quinta" Then
            ' The loader is called with no arguments, so neither the id nor the flags of this
            ' instance are handed to it.
            My.Forms.Form1.carregaquintafeira()
        ElseIf Me.diadasemana = "sexta" Then
            ' While that default Form1 stays open, every branch reloads a view on the same form
            ' object. Two alterar calls for different days therefore refresh two views on one
            ' form.
            My.Forms.Form1.carregasextafeira()
        ElseIf Me.diadasemana = "sabado" Then
            My.Forms.Form1.carregasabado()
        ElseIf Me.diadasemana = "domingo" Then
            ' No Else branch follows. A day outside the seven ends alterar right after the UPDATE,
            ' with no call and no message from this method.
            My.Forms.Form1.carregadomingo()
        End If

    End Sub

End Class
