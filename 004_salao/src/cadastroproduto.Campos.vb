' Holds the form's shared state (data tables, helper objects and flags) along with the constructor
' that builds its controls and a Dispose override that frees designer components.
Imports System.Windows.Forms

Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Public var As New DataTable
    Private produto As New clscadastroproduto
    Private relatorio As New Dtproduto.DataTableDataTable
    Private relatorioestoque As New dtestoqueatual.DataTableDataTable
    Public ativo As String = "normal"
    Private banco As New Clsbanco
    Private util As New Clsutil
    Private grava As Boolean = False
    Private var2 As New DataTable
    Private varcustos As New DataTable
    Private datacompra As Boolean = False
    Private validade As Boolean = False
    Private alteracusto As Boolean = False

    Private rel As New datacodbarras.DataTableDataTable
    Private rel2 As New codbarrasqtd.DataTableDataTable
    Private rel3 As New codbarrasrel3.DataTable1DataTable
    Private rel4 As New entradaestoque.DataTableDataTable
    Private primeiroproduto As Boolean = True
    Private table As New DataTable

    ''' <summary>
    ''' InitializeComponent must run before any code touches the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições do formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, and only when the designer created a
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, including finalization.
        MyBase.Dispose(disposing)
    End Sub
End Class
