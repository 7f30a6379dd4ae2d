Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Xml


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variaves"
    Dim var As New DataTable
    Dim tabela As New DataTable
    Dim banco As New Clsbanco
    Dim clscaixa As New Clscaixa
    Public gradecor As New ArrayList()
    Public arquivo As String = "C:\OS Admin\agenda.html"
    Dim sms As New Cls_sms
    ''' <summary>
    ''' Initializers run top to bottom, so banco must stay declared above; imprimir is read once,
    ''' when the form is built.
    ''' </summary>
    Public imp As Boolean = banco.imprimir

    Dim inicia As Boolean = True
    Dim umavez As Boolean = True
    Dim verificador As Boolean = True
    Dim ultimo As Boolean = True
    Dim status As Boolean = False

    ''' <summary>
    ''' CreateObject fails here, during construction, if the SAPI voice class is not registered.
    ''' </summary>
    Public voice As Object = CreateObject("SAPI.spvoice")

    ''' <summary>
    ''' Ends at "origins=", so the origin text is appended directly.
    ''' </summary>
    Dim valurl = "https://maps.googleapis.com/maps/api/distancematrix/xml?origins="
    Dim quinta As Boolean = False
    Dim sexta As Boolean = False
    Dim sabadofeira As Boolean = False
    Dim domingofeira As Boolean = False
    Dim primavez As Boolean = False
#End Region
#Region "Tabela"
    ' Filled by the carrega* loaders and read by the other forms as Form1.X. Shared, so that
    ' Clsbanco and Module1 can set chavegooglemaps while Form1 itself is still being built.
    Public Shared tablogo, empresa, operadoras, especialidades, categoriageral, formapagvar, tabelaajudante, tabelausuario, varniver As DataTable
    Public Shared profissionalgeral, profissionalsuper, profissi, clientesuper, clientegeral As DataTable
    Public Shared servicosuper, servicogeral, produtosuper, magicestoque, estoquenow, grupoestoque, centrodecustos, centrodereceitatab As DataTable
    Public Shared segundafeira, tercafeira, quartafeira, quintafeira, sextafeira, sabado, domingo As DataTable
    Public Shared cidades, estados As DataTable
    Public Shared nomemanipulador, permifinanceiro, chavegooglemaps, nomecliente, telcliente, gcm_liberacao As String

    Private Declare Function sendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Runs sql on its own connection to the program's database; any failure returns Nothing.
    ''' </summary>
    Function consulta(ByVal sql As String) As DataTable
        Dim objcon As New MySqlConnection(banco.conexao)
        Dim Da As MySqlDataAdapter = New MySqlDataAdapter(sql, objcon)
        Dim objds As New DataSet
        Try
            Da.Fill(objds)
            Return objds.Tables(0)
        Catch ex As Exception
        End Try
    End Function

    Sub EXECUTAR_COMANDO(ByVal sql As String)
        banco.EXECUTAR_COMANDO(sql)
    End Sub
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
