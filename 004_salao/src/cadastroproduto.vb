' Declares the controls and class-level state of the cadastroproduto Windows Forms form, in the
' part of the partial class marked DesignerGenerated. Controls are held in Friend WithEvents
' fields, so methods of the class can handle their events with a Handles clause, and other code in
' the same assembly can reach them. The remaining fields are shared by the class's methods:
' counters, flags, SQL text and DataTable or DataRow holders. Each one starts at its type's
' default until code assigns it.
Imports System.Drawing.Printing
Imports MySql.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container that components can be added to, so they are disposed together with it when it is
    ''' disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents is needed for a Handles clause to attach to this control's events; reassigning
    ''' the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents txtinifin As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents txtitini As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents gridcontas As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These are DataGridViewTextBoxColumn objects, so their cells hold values displayed as text.
    ''' </summary>
    Friend WithEvents idproduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomeproduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents PRODUTOSEMFALTAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRODUTOSEMFALTAToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtservcomum As System.Windows.Forms.Label
    Friend WithEvents nomemostra As System.Windows.Forms.Label
    Friend WithEvents lbtxtpreco As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtmarginlucro As System.Windows.Forms.TextBox
    Friend WithEvents txtvlenda As System.Windows.Forms.TextBox
    Friend WithEvents clonevlcusto As System.Windows.Forms.TextBox
    Friend WithEvents cloneqtd As System.Windows.Forms.TextBox
    Friend WithEvents cloneporcentagem As System.Windows.Forms.TextBox
    Friend WithEvents ckativo As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents grademovimento As System.Windows.Forms.DataGridView
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents centrodecusto As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents aditivos As System.Windows.Forms.RadioButton
    Friend WithEvents txtaditivos As System.Windows.Forms.Label
    Friend WithEvents txtinfopro As System.Windows.Forms.TextBox
    Friend WithEvents detcompras As System.Windows.Forms.DataGridView
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents ESTOQUEATUALToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents titulodatagrid As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents gridgrupo As System.Windows.Forms.DataGridView
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cbopag As System.Windows.Forms.ComboBox

    ' inicio variaveis gerais do cadastro de produto
    Dim id As Integer
    ''' <summary>
    ''' Dim at class level makes these fields Private to the form, and they persist between event
    ''' calls; Integer starts at 0 and Boolean at False.
    ''' </summary>
    Dim numero As Integer
    Dim pacote As Boolean
    Dim sessao As Boolean
    Dim gift As Boolean
    Dim vinculo As Integer
    Dim nomevinculo As String
    ''' <summary>
    ''' DataTable fields start as Nothing, so using one before it is assigned raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim var5 As DataTable
    Dim varaditivo As Boolean
    ''' <summary>
    ''' DataRow arrays also start as Nothing rather than empty, so reading Length before an
    ''' assignment such as a Select result throws.
    ''' </summary>
    Dim linhas() As DataRow
    Dim estoque As Integer
    ''' <summary>
    ''' With no As clause this field is typed Object and starts as Nothing; being Public, other
    ''' forms can set it.
    ''' </summary>
    Public numeroconsulta
    ''' <summary>
    ''' Holds SQL command text as a plain String; it starts as Nothing.
    ''' </summary>
    Dim sql As String
    Dim tabref As DataTable
    Dim unicoprodutos As DataTable
    Dim linhasproduto() As DataRow
    Public passala As String
    Dim verresultado As Boolean
    Dim unica As DataTable
    Dim datalinha() As DataRow
    Dim chamapro() As DataRow
    ''' <summary>
    ''' Also declared without a type, so it is Object and late-bound when used.
    ''' </summary>
    Dim identradaproduto
    Dim varcentrodecusto As DataTable
    Dim repeticao As Integer
    Dim repeticao2 As Integer
    Dim var3 As DataTable
    Dim drc() As DataRow
    Dim column As DataColumn
    Dim view As DataView

    ' final variaveis gerais de cadastro de produto

#Region "Variaveis"

    ''' <summary>
    ''' Public flags readable and settable from outside the form; novo starts False and status
    ''' starts 0 until assigned.
    ''' </summary>
    Public novo As Boolean

    Public status As Integer


    ''' <summary>
    ''' These strings start as Nothing, not as empty strings, until code assigns them.
    ''' </summary>
    Dim horaescolhida As String
    Dim horaescolhida2 As String
    Dim siteenvia As Boolean
    Dim escolhapacote As Integer
    Dim analise As String
    Dim verifica As Boolean
    Dim verificapacote As Boolean

#End Region

End Class
