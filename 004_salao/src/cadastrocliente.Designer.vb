<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cadastrocliente
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Add qualquer inicialização após a chamada InitializeComponent().
        clsban = New Clsbanco
        cadastro = New Clscadastro
        util = New Clsutil
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Observações As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents link2 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents mostrafoto As System.Windows.Forms.PictureBox
    Friend WithEvents vaso As System.Windows.Forms.PictureBox
    Friend WithEvents lista As System.Windows.Forms.ListView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents gridquimica As System.Windows.Forms.DataGridView
    Friend WithEvents comboprofissional As System.Windows.Forms.ComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents sfdImage As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Cachedrelproduto1 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto2 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto3 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto4 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto5 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto6 As salao.Cachedrelproduto

    ' A status of 0 opens the newest client; any other value is the id of the client to open.
    Public status As Integer
    Dim dt As New DataTable
    Dim var4 As New DataTable
    Dim varlista As New DataTable
    Dim varfidelis As New DataTable
    Dim objdtrw2 As DataRow
    Dim idpontos, acrescimo, pontos As Double
    Dim valor1, valor2, valor3, valor4, valor5, valor6 As Double
    Dim resgate As String
    ' The fidelity period is the current year, the one txtfinal shows.
    Dim ref2 As String = Format(New Date(Now.Year, 1, 1), "yyyyMMdd")
    Dim fin2 As String = Format(New Date(Now.Year, 12, 31), "yyyyMMdd")
    Dim linhaTexto, servidor, porta, user, Senha, database, dominio, senhaftp As String

    Private hHwnd As Integer
    Dim iDevice As Integer = 0
    Private Const WM_CAP As Integer = &H400
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Integer = 1

    Private Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean
    Private Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hwndParent As Integer, ByVal nID As Integer) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.AsAny)> ByVal lParam As Object) As Integer
    Private Declare Function SetWindowPos Lib "user32" Alias "SetWindowPos" (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
End Class
