' Defines a Windows Forms window built from a data grid, date pickers, radio buttons, check boxes,
' combo boxes, labels and picture boxes, together with the form's own state fields. The
' constructor runs InitializeComponent, and Dispose releases the component container before
' handing off to the base form.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports MySql.Data.MySqlClient


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class consultaos
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the base form always gets its cleanup call.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched; components is also checked because it may never have
            ' been assigned.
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
    ''' WithEvents lets Handles clauses attach to each control's events, and Friend makes the
    ''' controls reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents gradeos As System.Windows.Forms.DataGridView
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbnaorecebidas As System.Windows.Forms.RadioButton
    Friend WithEvents rbrecebidas As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cbempresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtvalor As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents comboboxpro As System.Windows.Forms.ComboBox
    Friend WithEvents cestado As System.Windows.Forms.ComboBox
    Friend WithEvents ccidade As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents rbtodas As System.Windows.Forms.RadioButton
    Friend WithEvents rbcanceladas As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtlote As System.Windows.Forms.TextBox
    Friend WithEvents txtnota As System.Windows.Forms.TextBox
    Friend WithEvents l4 As System.Windows.Forms.Label
    Friend WithEvents l3 As System.Windows.Forms.Label
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents l2 As System.Windows.Forms.Label
    Friend WithEvents datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents datain As System.Windows.Forms.DateTimePicker
    Friend WithEvents combocentro As System.Windows.Forms.ComboBox
    Friend WithEvents l5 As System.Windows.Forms.Label
    Friend WithEvents btfaturar As System.Windows.Forms.PictureBox
    Friend WithEvents btcancelar As System.Windows.Forms.PictureBox
    Friend WithEvents cboperadoras As System.Windows.Forms.ComboBox
    Friend WithEvents lbcontagem As System.Windows.Forms.Label
    Friend WithEvents vis22 As System.Windows.Forms.Label
    Friend WithEvents vis11 As System.Windows.Forms.Label
    Friend WithEvents vis1 As System.Windows.Forms.Label
    Friend WithEvents vis2 As System.Windows.Forms.Label
    Friend WithEvents datafin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckcliente As System.Windows.Forms.CheckBox
    Friend WithEvents ckos As System.Windows.Forms.CheckBox
    Friend WithEvents ckgeral As System.Windows.Forms.CheckBox
    Friend WithEvents dtfin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtini As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbclientes As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    Dim var As DataTable
    ''' <summary>
    ''' A new Clsbanco is created with each form instance, so two open copies of this form do not
    ''' share one.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim ref As Date
    ''' <summary>
    ''' ref2 and fin2 have no As clause, so they are Object-typed, unlike the Date fields ref and
    ''' fin beside them.
    ''' </summary>
    Dim ref2
    Dim fin As Date
    Dim fin2
    ''' <summary>
    ''' rel is a fresh, empty instance of the typed table from ordemservico_dataset, owned by this
    ''' form.
    ''' </summary>
    Dim rel As New ordemservico_dataset.DataTableDataTable
    ''' <summary>
    ''' seletageral starts False on every new form.
    ''' </summary>
    Dim seletageral As Boolean = False
    ''' <summary>
    ''' chk is a single checkbox column created with the form, and a DataGridView column can belong
    ''' to only one grid at a time.
    ''' </summary>
    Dim chk As New DataGridViewCheckBoxColumn

End Class
