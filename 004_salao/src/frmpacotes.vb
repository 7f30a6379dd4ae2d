' Holds a Windows Forms form whose shown code only releases its component container on disposal
' and declares per-instance fields (query text, data tables, list rows, counters) for the rest of
' the class to share. Each new form builds its controls by calling InitializeComponent in the
' constructor.
Imports System.Drawing.Printing
Imports System.Web.Mail
Imports System.Windows.Forms.Control
Imports CrystalDecisions.Crystalreports.Engine
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmpacotes
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's cleanup run even when disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and the check skips a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim sql As String
    Dim banco As New Clsbanco
    Dim var As New DataTable
    Dim var2 As New DataTable
    Dim var3 As DataTable
    Dim sessao As Boolean = False
    Dim inicio As Boolean = True
    Dim tpconsulta As String = "normal"
    Dim hoje As DateTime
    Dim numero As Integer = 0
    ''' <summary>
    ''' VB array bounds give the highest index, so this holds one element; arr2, arr3 and arr hold
    ''' three, four and two.
    ''' </summary>
    Dim dinamica(0) As Integer
    Dim horateste As String
    Dim mini As Integer
    Dim datainvertida
    Dim hrtotal As String
    Dim hrcerta As Integer
    Dim marcacao As New Clsmarcacao
    Dim numeroagendamento As Integer
    Dim numerolog As Integer
    Dim variacao As String
    Public idlog As Integer
    Public removedor As String
    Dim arr2(2) As [String]
    Private itm2 As ListViewItem
    Dim arr3(3) As [String]
    Private itm3 As ListViewItem
    Dim dia1
    Dim dia2
    Dim dia3
    Dim dia4
    Dim dia5
    Dim dia6
    Dim dia7
    Dim resto
    Dim i As Integer
    Dim j As Integer
    Dim h As Integer
    Dim sessoes As Integer
    Dim vzxporsemana As Integer
    Dim numsemanas
    Dim diasemana As Integer
    Dim diaescrito As String
    Dim quehorasao As DateTime
    Dim datacon As DateTime
    Dim sql2 As String
    Dim horafinal As String
    Dim valorteste As String
    Dim arr(1) As [String]
    Private itm As ListViewItem
    Dim idtrec2 As Integer
    Dim totremo
    Dim dt2 As New DataTable
    Dim precograva
    Dim timeleft = 3
    Dim timeleft2 = 3

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so no field setup that touches them
    ''' may come before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
