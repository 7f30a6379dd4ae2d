' Declares the designer side of the Contas Windows Forms window: the labels, combo boxes,
' calendar, panels, group boxes and buttons it holds, plus the form's working state (DataTables,
' helper objects, mode flags and counters). Field initializers run before the constructor's
' InitializeComponent call, so every field declared with New already holds an instance when the
' controls are built. Dispose releases the components container before passing control to the base
' form.
Imports agsXMPP.protocol.x.data
Imports System.Data.Sql
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Contas
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no designer component was registered, so it is disposed
        ' only on the managed path (disposing True) and only when present.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base disposal runs whether disposing is True or False, so the form's window handle
        ' and controls are released either way.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cbcentro As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cbfornecedor As System.Windows.Forms.ComboBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents calenda As System.Windows.Forms.MonthCalendar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.Label

    Dim util As New Clsutil
    Dim novo As Boolean = False
    Dim var As New DataTable
    Dim var2 As New DataTable
    Dim var3 As New DataTable
    Dim varnova As DataTable
    Dim clscaixa As New Clscaixa
    ''' <summary>
    ''' Evaluated while var is still a new, empty DataTable, so i starts at 0 - 1 = -1 and does not
    ''' track rows added to var later.
    ''' </summary>
    Dim i As Integer = var.Rows.Count - 1
    Dim numero As Integer
    Public status As String
    Dim clsban As New Clsbanco
    Dim rel As New dtcontas.DataTableDataTable
    Dim formarecorrente As Boolean = False
    ''' <summary>
    ''' Of the four flags munico, msera, mparcelado and mrecorrente, only munico starts True.
    ''' </summary>
    Dim munico As Boolean = True
    Dim msera As Boolean = False
    Dim mparcelado As Boolean = False
    Dim mrecorrente As Boolean = False
    Dim idcontas As Integer
    Dim chk As New DataGridViewCheckBoxColumn
    Dim controle As Boolean = False
    Dim unica As DataTable
    Dim origemcalenda As String
    Dim linha As Integer
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Assigning Nothing to a Boolean yields False, so sessao starts False.
    ''' </summary>
    Dim sessao As Boolean = Nothing
    Dim valor As Integer

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
