' Holds the designer half of a Windows Forms form: the control fields declared WithEvents, the
' form-level state shared with the rest of the partial class, and the constructor and Dispose
' override. The constructor must run InitializeComponent before any control field is used.
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports agsXMPP
Imports System

Imports System.Drawing.Printing
Imports System.Diagnostics
Imports System.IO.TextReader
Imports System.Threading


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ordemservicoe
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' Managed components are released only on an explicit dispose; components stays
            ' Nothing when no component was added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields are Nothing until assigned, and assigning one attaches any Handles clauses
    ''' for that control.
    ''' </summary>
    Friend WithEvents Button16 As Button
    Friend WithEvents quiz As PictureBox
    Friend WithEvents quizno As PictureBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btpesquisa As Button
    Friend WithEvents lp4 As Label
    Friend WithEvents lp3 As Label
    Friend WithEvents lp1 As Label
    Friend WithEvents lp2 As Label
    Friend WithEvents picprevia As PictureBox
    Friend WithEvents picprevianao As PictureBox
    Friend WithEvents txturl As TextBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents ckimg As CheckBox
    Friend WithEvents Button17 As Button
    Friend WithEvents gravaavatar As Button
    Friend WithEvents gridbonecos As DataGridView
    Friend WithEvents boneco As PictureBox
    Friend WithEvents txtlaudo As TextBox
    Friend WithEvents txtorcamento As TextBox


    Dim nomeimagem As String
    Public idcliente As Integer
    ''' <summary>
    ''' Field initializers like these run for each instance before the constructor body, so these
    ''' objects exist before InitializeComponent.
    ''' </summary>
    Private ordem As New ordem_de_servico

    Public origem As String

    Public estado As String = "ok"

    Public os As String
    Private table As DataTable
    Dim banco As New Clsbanco
    Dim rel As New osimprime.DataTableDataTable

    Dim var As DataTable

    Public tipoos As String = "False"

    ''' <summary>
    ''' Declared without As, so these are Object-typed and start as Nothing.
    ''' </summary>
    Private temfoto1
    Private temfoto2

    Public idagendaret As Integer
    Dim atulizaendereco As Boolean = False

    Private provi As String

    Private finaliza As Boolean = True
    Dim alarme As String

    Private anexo As String
    Public gridtabe As New DataTable

    Dim drc2() As DataRow
    Dim res As String


    Public Sub New()
        InitializeComponent()
    End Sub
End Class
