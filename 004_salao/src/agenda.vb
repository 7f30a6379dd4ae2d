' Declares a Windows Forms window as a designer-generated partial class. It holds its controls as
' WithEvents fields and keeps working state in private and public fields. Several of these fields
' are initialized when the instance is built. The constructor builds the controls, and Dispose
' releases the designer's component container before the base form cleans up.
Imports MySql.Data.MySqlClient
Imports agsXMPP
Imports agsXMPP.Xml.Dom
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Object
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtoperador As System.Windows.Forms.TextBox
    Friend WithEvents txtprofissional As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents labelpro As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents labelosnavigate As System.Windows.Forms.Label
    Friend WithEvents panelnavigate As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ckagruparpro As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents rbalarme2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbalarme1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtalarme As System.Windows.Forms.TextBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer

    Public corretor As Integer

    Private retvoz As String
    Private status As Boolean
    Private objds As New DataSet
    Private objdt As New DataTable
    Private sqlstring, sqlstring2 As String
    Private vari As Integer
    Private var As New DataTable
    Private var2 As DataTable
    Private banco As New Clsbanco
    ''' <summary>
    ''' Date.Now is turned into a short date string and then converted back to Date, so this holds
    ''' the construction day with no time part.
    ''' </summary>
    Private datamomento As Date = Date.Now.ToShortDateString
    Public cancela As Integer
    Private util As Clsutil
    Private categoria As String
    Private rel As New DataTable
    Private nome As String
    Private verifica As String
    Private treta As String
    Private vox As String
    Private loc As String
    Private checagem, checastatus As String
    Public idlog As Integer
    Public removedor As String
    ''' <summary>
    ''' Public with a default path, so other code can point it at another file before it is used.
    ''' </summary>
    Public arquivo As String = "C:\OS Admin\agenda.html"
    Private horaz, profissionalz, clientez, servicoz, duracaoz As Object
    Private cabecalho, meio, final As String
    Private avisovoz As Boolean
    Private outravar As DataTable
    Private termo As String
    ''' <summary>
    ''' Starts as "hora" until something else reassigns it.
    ''' </summary>
    Private ordenacao As String = "hora"
    Private v As Object
    Private agendastatus As Boolean = True
    Private cor As Object
    Private nomeprofiproximidade As String
    Private rowToDelete, id, hr, prof, cli, serv, os, td, bairro, cid, opera, senha As Object
    Private B, FCM As Object
    Private pTocar As New SoundClass
    Private sql As String
    ''' <summary>
    ''' Because of As New, each of the six names gets its own DataGridViewImageCell instance.
    ''' </summary>
    Private cellImage, cellImage2, cellImage3, cellImage5, cellImage6, cellImage7 As New DataGridViewImageCell
    ''' <summary>
    ''' Late-bound COM creation of the SAPI voice runs as a field initializer before the constructor
    ''' body. If the COM object cannot be created, constructing the form throws.
    ''' </summary>
    Private voice2 As Object = CreateObject("SAPI.spvoice")
    Private addend1, addend2, timeLeft As Integer
    ''' <summary>
    ''' A new Stopwatch is not running until it is started.
    ''' </summary>
    Private cronometro As New Stopwatch
    ''' <summary>
    ''' Form1.atualizaagenda is read only once, when this form is constructed. Later changes on
    ''' Form1 are not seen here.
    ''' </summary>
    Private valrecebido As Object = Form1.atualizaagenda
    Private tempoPiscar As Object
    Private corOriginal As Color
    Private numerosenha, nomecli, sqlstringagenda As Object
    Private ultimostatus As Boolean = True
    Private c, rbescolhido, xe, ye, cornow, idagenda As Object
    Private pop As Integer = 1
    ''' <summary>
    ''' There are two separate flag-and-point pairs, and both flags start False.
    ''' </summary>
    Private allowCoolMove As Boolean = False
    Private myCoolPoint As New Point
    Private allowCoolMove2 As Boolean = False
    Private myCoolPoint2 As New Point

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents controls exist and their handlers are
    ''' connected before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) releases the component container. A
        ' Nothing container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, including finalization.
        MyBase.Dispose(disposing)
    End Sub
End Class
