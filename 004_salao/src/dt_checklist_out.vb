''' <summary>
''' Typed DataSet of the relchecklistveiculo_entrada report, filled by checklist.RelatorioChegada.vb (vehicle
''' checklist, entry). Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dt_checklist_out
    Inherits DataSet

    ''' <summary>
    ''' The constructor builds the one table once per DataSet instance, so every new
    ''' dt_checklist_out starts with an empty table of its own.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dt_checklist_out"
        ' As the only table added, it sits at Tables(0) under the name DataTable, which is where
        ' callers find it.
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    ''' <summary>
    ''' The column order below is the contract with the positional array: inserting, removing or
    ''' reordering a column shifts every value that follows it into the wrong field.
    ''' </summary>
    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            ' Position 0 holds idcheck, and positions 1 to 32 hold the numbered items i1 to i32.
            Me.Columns.Add("idcheck", GetType(String))
            Me.Columns.Add("i1", GetType(String))
            Me.Columns.Add("i2", GetType(String))
            Me.Columns.Add("i3", GetType(String))
            Me.Columns.Add("i4", GetType(String))
            Me.Columns.Add("i5", GetType(String))
            Me.Columns.Add("i6", GetType(String))
            Me.Columns.Add("i7", GetType(String))
            Me.Columns.Add("i8", GetType(String))
            Me.Columns.Add("i9", GetType(String))
            Me.Columns.Add("i10", GetType(String))
            Me.Columns.Add("i11", GetType(String))
            Me.Columns.Add("i12", GetType(String))
            Me.Columns.Add("i13", GetType(String))
            Me.Columns.Add("i14", GetType(String))
            Me.Columns.Add("i15", GetType(String))
            Me.Columns.Add("i16", GetType(String))
            Me.Columns.Add("i17", GetType(String))
            Me.Columns.Add("i18", GetType(String))
            Me.Columns.Add("i19", GetType(String))
            Me.Columns.Add("i20", GetType(String))
            Me.Columns.Add("i21", GetType(String))
            Me.Columns.Add("i22", GetType(String))
            Me.Columns.Add("i23", GetType(String))
            Me.Columns.Add("i24", GetType(String))
            Me.Columns.Add("i25", GetType(String))
            Me.Columns.Add("i26", GetType(String))
            Me.Columns.Add("i27", GetType(String))
            Me.Columns.Add("i28", GetType(String))
            Me.Columns.Add("i29", GetType(String))
            Me.Columns.Add("i30", GetType(String))
            Me.Columns.Add("i31", GetType(String))
            Me.Columns.Add("i32", GetType(String))
            ' The 22 named items run from extintor at position 33 to macaco at position 54, so
            ' array index 33 lands here, not in i32.
            Me.Columns.Add("extintor", GetType(String))
            Me.Columns.Add("bancosdia", GetType(String))
            Me.Columns.Add("bancostra", GetType(String))
            Me.Columns.Add("tapetes", GetType(String))
            Me.Columns.Add("radio", GetType(String))
            Me.Columns.Add("doc", GetType(String))
            Me.Columns.Add("tetoin", GetType(String))
            Me.Columns.Add("teto", GetType(String))
            Me.Columns.Add("retroin", GetType(String))
            Me.Columns.Add("retroex", GetType(String))
            Me.Columns.Add("cinto", GetType(String))
            Me.Columns.Add("rodasdia", GetType(String))
            Me.Columns.Add("rodastras", GetType(String))
            Me.Columns.Add("parabrisa", GetType(String))
            Me.Columns.Add("faroisdia", GetType(String))
            Me.Columns.Add("faroisnebli", GetType(String))
            Me.Columns.Add("lanternas", GetType(String))
            Me.Columns.Add("piscatras", GetType(String))
            Me.Columns.Add("piscadia", GetType(String))
            Me.Columns.Add("triangulo", GetType(String))
            Me.Columns.Add("chavederoda", GetType(String))
            Me.Columns.Add("macaco", GetType(String))
            ' The driver, date, km, time and notes follow the items, at positions 55 to 60.
            Me.Columns.Add("idcondutor", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("km", GetType(String))
            Me.Columns.Add("hora", GetType(String))
            Me.Columns.Add("condutor", GetType(String))
            Me.Columns.Add("obs", GetType(String))
            ' At position 61, imagem is the only Byte() column; all 61 others are String, so dates
            ' and km arrive already formatted as text. An array with fewer than 62 values leaves
            ' the trailing columns null, and one with more makes Rows.Add throw.
            Me.Columns.Add("imagem", GetType(Byte()))
        End Sub
    End Class
End Class
