' Declares the designer-side half of the partial form class `itensagendados`: its designer-bound
' controls, the form-wide state fields its logic shares, the constructor and the disposal
' override. Field initializers run in declaration order before the constructor body, and the
' constructor then builds the controls through `InitializeComponent`. `Dispose` releases the
' designer's component container before handing off to the base form.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports salao.suprimento
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Text
Imports salao.VB_Attribute
Imports MySql.Data.Types
Imports System.Linq
Imports Microsoft.VisualBasic.PowerPacks

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls `WithEvents` lets handlers declared with `Handles` attach to them, and
    ''' assigning a new control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents faturado As System.Windows.Forms.CheckBox
    Friend WithEvents btrecibo2 As System.Windows.Forms.Button
    Friend WithEvents txtlongitude As System.Windows.Forms.TextBox
    Friend WithEvents txtlatitude As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents txthora As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents boneco As System.Windows.Forms.PictureBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents gravaavatar As System.Windows.Forms.Button
    Friend WithEvents gridbonecos As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Untyped fields such as this are `Object`, so members used on them are resolved late, at run
    ''' time.
    ''' </summary>
    Public dataconsulta
    Public modoos As String
    Dim hj As Date
    Dim checa
    Dim banco As New Clsbanco
    Dim estoqueinicial As Integer
    Dim estoque As Integer
    Dim objds5 As New DataSet
    Dim objdt5 As New DataTable
    Dim var2 As New DataTable
    Dim var As New DataTable
    Dim estoqueatual As Integer
    Dim idcaixa As Integer
    Dim idagendamento As Integer
    Dim subtotal As Single
    Dim desconto As Single
    Dim precototal As Single
    Dim datacaixa As Date
    Dim tp As String
    Dim controle As String
    Dim valor As Single
    Dim cartao As String
    Public itensagendadosaberto As Boolean = False
    Dim lbldesc2
    ''' <summary>
    ''' These two fields share names with the `Beep` parameters below but are separate values.
    ''' </summary>
    Dim frequencia As Integer
    Dim Duraçao As Integer
    ''' <summary>
    ''' Calls the kernel32 `Beep` routine, with frequency in hertz and duration in milliseconds.
    ''' </summary>
    Private Declare Function Beep Lib "KERNEL32" (ByVal Frequencia As Integer, ByVal Duraçao As Integer) As Long
    Dim sql As String
    Dim var5 As New DataTable
    Public cancela As Integer
    Dim util As New Clsutil
    Dim sql2 As String
    Public nfinalizado As Integer
    Dim ajudante As String = ""
    Dim comi As String
    Dim idcliente
    Dim id_agenda As String
    Dim cadastro As New Clscadastro
    Public nomepro As String
    Public removedor As String
    Private id As Integer
    Private verificainicio As Boolean = True
    Dim nomeproduto As String
    ''' <summary>
    ''' The value is read from `banco` while fields are being initialized, which works only because
    ''' `banco` is declared and created earlier in this list; moving this line above it would read
    ''' from `Nothing`.
    ''' </summary>
    Dim imp As Boolean = banco.imprimir
    Dim codigo As String
    Dim codserv As Integer
    Public iditensped As Integer
    Dim tabelaforma As DataTable
    Public cancelaos As Boolean = False
    Public from As String = "aqui"
    Public dataexterna As Date
    Dim datatable As New DataTable
    Dim nomeimagem As String
    ''' <summary>
    ''' Both values are captured once, when the form is constructed. Converting the short date
    ''' string back keeps the date at midnight, while the long time string converts to that time
    ''' with no meaningful date part.
    ''' </summary>
    Dim datagravacao As Date = CDate(Date.Now.ToShortDateString())
    Dim horagravacao As Date = CDate(Date.Now.ToLongTimeString())
    Dim stringtratada As String
    Dim forma1 As String
    Dim forma2 As String
    Dim tamanho As Integer
    Dim vlfinal As Integer
    Dim site As String
    Dim nome As String
    Dim nomeprof As String
    Dim numb As Integer
    Dim cpf As String
    Public tipo As String
    Public tipolaudo As String = "RECIBO"
    Public tipolaudo2 As String = "DETALHES"
    Public vemdopacote As Boolean
    Public dn As String = "N"
    Public vemdatroca As Boolean
    Public barra
    Dim operadora As String
    Public fechaunitario As Boolean = False
    Dim idagendaunitario As Integer
    Dim rel As New recibo.DataTableDataTable
    Public fechamento As Boolean = False
    Dim datareferencia
    Dim osreferencia
    ''' <summary>
    ''' `codigo` is still `Nothing` when this runs, so `Len` returns 0, and `tam` stays 0 unless it
    ''' is assigned again.
    ''' </summary>
    Dim tam = Len(codigo)
    Public fabula As Boolean = False
    Public entrouumavez As Boolean = True
    Dim drc2() As DataRow
    Dim drc3() As DataRow
    Public eservico As Boolean
    Dim libera As Boolean
    Public cod
    Dim idproduto As Integer
    Dim marcacao As New Clsmarcacao
    Dim valorfinal As Decimal
    Dim idagendacartao As Integer
    Dim selecao As String
    Dim temp
    ''' <summary>
    ''' The background image is loaded from the resources each time the form is constructed.
    ''' </summary>
    Dim mImage1 As Image = My.Resources.pdvfundo_fw
    Dim checaorcamento As Boolean = False
    Dim tabdata As DataTable
    Dim barrija As Integer
    Dim res As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, not when `disposing` is
        ' False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
