' Declares a Windows Forms form that mixes text boxes, date pickers, combo boxes and a masked box
' with three tab pages, plus per-instance helper objects and empty typed report tables. The
' constructor calls InitializeComponent so the controls exist before other code uses them. Dispose
' tears down the designer container and then the base form.
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class abastece
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True);
            ' the finalizer path skips them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gasto As TextBox
    Friend WithEvents litros As TextBox
    Friend WithEvents idabastecimento As TextBox
    Friend WithEvents vencimento As DateTimePicker
    Friend WithEvents horario As MaskedTextBox
    Friend WithEvents datapagamento As DateTimePicker
    Friend WithEvents multavencimento As DateTimePicker
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents infracao As TextBox
    Friend WithEvents local As TextBox
    Friend WithEvents cbcondutor As ComboBox
    Friend WithEvents datamulta As DateTimePicker
    Friend WithEvents multaplaca As TextBox
    Friend WithEvents multagasto As TextBox
    Friend WithEvents cbveiculo2 As ComboBox
    Friend WithEvents natureza As ComboBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents idabastecimentoz As TextBox
    Friend WithEvents vencimentoz As DateTimePicker
    Friend WithEvents cbpostoz As ComboBox
    Friend WithEvents cbveiculosz As ComboBox
    Friend WithEvents litrosz As TextBox
    Friend WithEvents gastoz As TextBox
    Friend WithEvents hodometroz As TextBox
    Friend WithEvents precoz As TextBox
    Friend WithEvents cbcombz As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox1 As ComboBox

    ''' <summary>
    ''' These initializers run before the constructor body, so the helpers and report tables exist
    ''' when InitializeComponent runs.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim util As New Clsutil
    Dim rel As New relcombustivel3.DataTableDataTable
    Dim rel2 As New datasetmultas.DataTableDataTable
    Dim relmulta As New datasetmultas.DataTableDataTable
    Dim relmanutencao As New despmanutencao.DataTableDataTable
    ''' <summary>
    ''' Public, so other code can set these values on the form instance.
    ''' </summary>
    Public origem As String, idabastece As Integer
    ''' <summary>
    ''' Stays Nothing until some code assigns a table.
    ''' </summary>
    Dim tab As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
