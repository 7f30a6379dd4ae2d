' Declares the Windows Forms screen for loyalty movements: a result grid, start and end date
' pickers, and radio buttons, combo boxes, check boxes and picture boxes for choosing filters. It
' also holds the form's shared state: a data set, data tables, a database helper, an agenda report
' table and two integer settings. The filter controls themselves hold no logic here; they are
' fields that event handlers can bind to. The constructor must run before any control is touched.
Imports MySql.Data.MySqlClient


Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms.Keys



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class movimentofidelidade
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Releases the designer container only on an explicit Dispose call, when disposing is
        ' True, and only if the container was ever created; finalizer calls skip it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the form's own window resources are freed even when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to each control. Each one stays Nothing until the
    ''' constructor's InitializeComponent call assigns it.
    ''' </summary>
    Friend WithEvents grademovimento As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents profissional As System.Windows.Forms.RadioButton
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents Cliente As System.Windows.Forms.RadioButton
    Friend WithEvents servico As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents cboprod As System.Windows.Forms.ComboBox
    Friend WithEvents txtcli As System.Windows.Forms.TextBox
    Friend WithEvents relatorioagenda As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents piccliente As System.Windows.Forms.PictureBox
    Friend WithEvents picprofissional As System.Windows.Forms.PictureBox
    Friend WithEvents picservico As System.Windows.Forms.PictureBox
    Friend WithEvents txttotal As System.Windows.Forms.Label
    Friend WithEvents vis22 As System.Windows.Forms.Label
    Friend WithEvents vis2 As System.Windows.Forms.Label
    Friend WithEvents vis11 As System.Windows.Forms.Label
    Friend WithEvents vis1 As System.Windows.Forms.Label
    Friend WithEvents produtos As System.Windows.Forms.RadioButton
    Friend WithEvents comboprodutos As System.Windows.Forms.ComboBox
    Friend WithEvents picprodutos As System.Windows.Forms.PictureBox
    Friend WithEvents janela As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pictipo As System.Windows.Forms.PictureBox
    Friend WithEvents cbtipoentrada As System.Windows.Forms.ComboBox
    Friend WithEvents rbtipoentrada As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents picaditivo As System.Windows.Forms.PictureBox
    Friend WithEvents combocidade As System.Windows.Forms.ComboBox
    Friend WithEvents piccidade As System.Windows.Forms.PictureBox
    Friend WithEvents rbcidade As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents picempresa As System.Windows.Forms.PictureBox
    Friend WithEvents cboperadora As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents picoperadora As System.Windows.Forms.PictureBox
    Friend WithEvents cbempresa As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picfoto As System.Windows.Forms.PictureBox
    Friend WithEvents combopro As System.Windows.Forms.ComboBox
    Friend WithEvents comboopera As System.Windows.Forms.ComboBox
    Friend WithEvents comboempresa As System.Windows.Forms.ComboBox
    Friend WithEvents cempresa As System.Windows.Forms.CheckBox
    Friend WithEvents copera As System.Windows.Forms.CheckBox
    Friend WithEvents cpro As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboservico As System.Windows.Forms.ComboBox
    Friend WithEvents ccidade As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These start as empty instances, so code can read them before any query runs without a null
    ''' check.
    ''' </summary>
    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim vari As Integer
    Private banco As New Clsbanco
    ''' <summary>
    ''' Backing store for tabela. Setting the property swaps the reference and does not copy the
    ''' rows, so any holder of the old table keeps the old data.
    ''' </summary>
    Dim var As New DataTable
    ''' <summary>
    ''' segue fills the grid's table under this name, and array reads it as var: one table.
    ''' </summary>
    Private Property tabela As DataTable
        Get
            Return var
        End Get
        Set(value As DataTable)
            var = value
        End Set
    End Property
    Dim idpro As Integer
    ''' <summary>
    ''' A typed, empty agenda table built once per form instance, so its rows carry over between
    ''' uses on the same form unless cleared.
    ''' </summary>
    Dim rel As New dtagendafinalizado.AgendaDataTable
    ''' <summary>
    ''' Public, so code outside the form can set it before showing it. Left unset, it is 0.
    ''' </summary>
    Public tiporel As Integer
    ''' <summary>
    ''' Starts at 1, unlike the other Integer fields, which start at 0.
    ''' </summary>
    Dim val As Integer = 1

    ''' <summary>
    ''' InitializeComponent has to come first. Before it runs, every control field above is Nothing
    ''' and any access would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
