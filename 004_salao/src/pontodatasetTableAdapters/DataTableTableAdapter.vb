Namespace pontodatasetTableAdapters

    ''' <summary>
    ''' Table adapter component of pontodataset.DataTable, as FrmConCli's designer places it. The
    ''' form only creates it and sets ClearBeforeFill; nothing fills through it.
    ''' </summary>
    Public Class DataTableTableAdapter
        Inherits System.ComponentModel.Component

        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        Public Property ClearBeforeFill() As Boolean
    End Class
End Namespace
