' Declares the per-instance state of a Windows Forms form and its construction and disposal. Each
' field below gets its own new object when the form is created: a database helper, a clspcm
' instance, four empty typed DataTables, a text flag, 52 boolean flags and an object array. The
' constructor then builds the designer controls, and Dispose frees the components container before
' the base form cleans up.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim banco As Clsbanco = New Clsbanco

    ''' <summary>
    ''' Field initializers run before the constructor body, so these objects already exist when
    ''' InitializeComponent executes.
    ''' </summary>
    Private pcm As clspcm = New clspcm

    Private pcmrel As pcm.DataTableDataTable = New pcm.DataTableDataTable

    Private pcmimprimi As pcm_data.DataTable1DataTable = New pcm_data.DataTable1DataTable

    Private qrcodimprimi As qrcodimprimi.DataTableDataTable = New qrcodimprimi.DataTableDataTable

    Private ativoimprimi As rel_ativos.DataTableDataTable = New rel_ativos.DataTableDataTable

    Dim pmocsel As String = "N"

    ''' <summary>
    ''' All 52 flags, s1 through s52, start False on every new form instance.
    ''' </summary>
    Dim s1 As Boolean = False
    Dim s2 As Boolean = False
    Dim s3 As Boolean = False
    Dim s4 As Boolean = False
    Dim s5 As Boolean = False
    Dim s6 As Boolean = False
    Dim s7 As Boolean = False
    Dim s8 As Boolean = False
    Dim s9 As Boolean = False
    Dim s10 As Boolean = False
    Dim s11 As Boolean = False
    Dim s12 As Boolean = False
    Dim s13 As Boolean = False
    Dim s14 As Boolean = False
    Dim s15 As Boolean = False
    Dim s16 As Boolean = False
    Dim s17 As Boolean = False
    Dim s18 As Boolean = False
    Dim s19 As Boolean = False
    Dim s20 As Boolean = False
    Dim s21 As Boolean = False
    Dim s22 As Boolean = False
    Dim s23 As Boolean = False
    Dim s24 As Boolean = False
    Dim s25 As Boolean = False
    Dim s26 As Boolean = False
    Dim s27 As Boolean = False
    Dim s28 As Boolean = False
    Dim s29 As Boolean = False
    Dim s30 As Boolean = False
    Dim s31 As Boolean = False
    Dim s32 As Boolean = False
    Dim s33 As Boolean = False
    Dim s34 As Boolean = False
    Dim s35 As Boolean = False
    Dim s36 As Boolean = False
    Dim s37 As Boolean = False
    Dim s38 As Boolean = False
    Dim s39 As Boolean = False
    Dim s40 As Boolean = False
    Dim s41 As Boolean = False
    Dim s42 As Boolean = False
    Dim s43 As Boolean = False
    Dim s44 As Boolean = False
    Dim s45 As Boolean = False
    Dim s46 As Boolean = False
    Dim s47 As Boolean = False
    Dim s48 As Boolean = False
    Dim s49 As Boolean = False
    Dim s50 As Boolean = False
    Dim s51 As Boolean = False
    Dim s52 As Boolean = False

    ''' <summary>
    ''' A VB upper bound of 92 gives 93 slots, indexed 0 through 92, each Nothing at the start.
    ''' </summary>
    Dim arrayimprimi(92) As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Dispose still runs even if releasing components throws.
        Try
            ' The components container can be Nothing, and it is only disposed on an explicit
            ' Dispose call, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
