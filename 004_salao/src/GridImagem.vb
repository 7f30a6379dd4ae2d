''' <summary>
''' Mono's DataGridView makes no column for a Byte() column of its DataSource (the logo "imagem"
''' column the forms add for their reports), where the .NET one makes an image column. The forms
''' then find every later grid column one place off. colunasimagem, called after a grid is bound
''' (and after an image column is added to its table), inserts the missing image columns where
''' .NET puts them; on .NET it finds none missing and does nothing. The columns it inserted for an
''' earlier binding are not the grid's own and stay when the grid is bound anew, so they go first.
''' </summary>
Module GridImagem
    Sub colunasimagem(ByVal grade As DataGridView)
        For Each velha In grade.Columns.Cast(Of DataGridViewColumn)().Where(Function(k) "colunasimagem".Equals(k.Tag)).ToList()
            grade.Columns.Remove(velha)
        Next
        Dim tabela As DataTable = TryCast(grade.DataSource, DataTable)
        If tabela Is Nothing OrElse grade.AutoGenerateColumns = False Then Exit Sub
        For Each coluna As DataColumn In tabela.Columns
            If coluna.DataType Is GetType(Byte()) AndAlso Not grade.Columns.Contains(coluna.ColumnName) Then
                Dim imagem As New DataGridViewImageColumn()
                imagem.Name = coluna.ColumnName
                imagem.DataPropertyName = coluna.ColumnName
                imagem.HeaderText = coluna.ColumnName
                imagem.Tag = "colunasimagem"
                grade.Columns.Insert(Math.Min(coluna.Ordinal, grade.Columns.Count), imagem)
            End If
        Next
    End Sub
End Module
