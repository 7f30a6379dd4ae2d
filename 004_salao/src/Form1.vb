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
