' Holds a Clsbanco instance and two typed data tables, created with each object.
Partial Public Class checklist
    'criando instancia na camada banco 

    Dim banco As New Clsbanco
    Dim rel As New dt_cheklis.DataTableDataTable
    Dim rel2 As New dt_checklist_out.DataTableDataTable

    ''' <summary>
    ''' InitializeComponent runs first so designer-built members exist before any use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
