' Declares the controls and form-level fields of a Windows Forms window in a designer-generated
' partial class, and overrides disposal so the designer's component container is released along
' with the form. The constructor runs InitializeComponent before anything else touches the
' controls, and every field below is per-instance state for that window.
Imports Zen.Barcode
Imports System.Security.Permissions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents btcancelar As Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
    Friend WithEvents btfaturar As Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As Windows.Forms.PictureBox
    Friend WithEvents datafim As Windows.Forms.DateTimePicker
    Friend WithEvents datain As Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox1 As Windows.Forms.ComboBox
    Friend WithEvents txtlote As Windows.Forms.TextBox
    Friend WithEvents txtnota As Windows.Forms.TextBox
    Friend WithEvents l4 As Windows.Forms.Label
    Friend WithEvents l5 As Windows.Forms.Label
    Friend WithEvents l3 As Windows.Forms.Label
    Friend WithEvents l1 As Windows.Forms.Label
    Friend WithEvents l2 As Windows.Forms.Label
    Friend WithEvents Label30 As Windows.Forms.Label
    Friend WithEvents PictureBox5 As Windows.Forms.PictureBox
    Friend WithEvents Button12 As Windows.Forms.Button
    Friend WithEvents r4 As Windows.Forms.RadioButton
    Friend WithEvents panelpersonalizado As Windows.Forms.Panel
    Friend WithEvents Button13 As Windows.Forms.Button
    Friend WithEvents Button14 As Windows.Forms.Button
    Friend WithEvents txtpersonalizado As Windows.Forms.TextBox
    Friend WithEvents btexixstente As Windows.Forms.PictureBox
    Friend WithEvents txtdescontolote As Windows.Forms.Label
    Friend WithEvents Label29 As Windows.Forms.Label
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents Label26 As Windows.Forms.Label
    Friend WithEvents labelcomi As Windows.Forms.Label
    Friend WithEvents Button10 As Windows.Forms.Button
    Friend WithEvents cboperadoras As Windows.Forms.ComboBox
    Friend WithEvents Label20 As Windows.Forms.Label
    Friend WithEvents Label19 As Windows.Forms.Label

    ''' <summary>
    ''' Created with the form, so each open window gets its own Clsbanco instance.
    ''' </summary>
    Dim banco As New Clsbanco()
    Dim ref As DateTime
    ''' <summary>
    ''' Declared without an As clause, so this field holds Object values, as do fin2, vl0, vl1, vl2
    ''' and vlt.
    ''' </summary>
    Dim ref2
    Dim fin As DateTime
    Dim fin2
    Dim num As Integer
    Dim rel As New faturamento.DataTableDataTable
    Dim var As DataTable
    Dim varfatu, varconsulta As DataTable
    ''' <summary>
    ''' These flags all start False on every new form instance.
    ''' </summary>
    Dim btgeral As Boolean = False
    Dim btinclusao As Boolean = False
    Dim btpagamento As Boolean = False
    Dim btcentro As Boolean = False
    Dim btnf As Boolean = False
    Dim btlote As Boolean = False
    Dim btcliente As Boolean = False
    Dim vlc As Decimal
    ''' <summary>
    ''' Built once per form instance and kept here, so the same column object is reused rather than
    ''' recreated.
    ''' </summary>
    Dim chk As New DataGridViewCheckBoxColumn()
    Dim umavez = True
    Dim analise = True
    Dim faturado = True
    Dim i = 0

    Dim idfatu, idfaturamento As Object
    Dim data As String
    Dim vl0, vl1, vl2, vlt

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so code added here must follow that
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' components is released only on an explicit Dispose call, not on a finalizer pass,
            ' and only when it was actually created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
