''' <summary>
''' Mono's DataGridViewCheckBoxCell ticks a cell only for a Boolean (or CheckState) value, where the
''' .NET one also reads the text 'True' / 'False' the program stores: over a text column every
''' 'True' shows unticked and a click can only tick. colunalogica gives back a copy of the table
''' whose column holds Booleans ('True' in any case is True, anything else False), so a batch
''' screen's check boxes show, set and clear the flag; its save writes the text 'True' / 'False'.
''' </summary>
Module GridLogica
    Function colunalogica(ByVal tabela As DataTable, ByVal coluna As String) As DataTable
        Dim copia As DataTable = tabela.Clone()
        copia.Columns(coluna).DataType = GetType(Boolean)
        For Each linha As DataRow In tabela.Rows
            Dim valores() As Object = linha.ItemArray
            valores(tabela.Columns(coluna).Ordinal) = String.Equals(linha(coluna).ToString, "True", StringComparison.OrdinalIgnoreCase)
            copia.Rows.Add(valores)
        Next
        Return copia
    End Function
End Module
