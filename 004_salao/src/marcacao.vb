' The designer-side partial of a Windows Forms form: it declares the form's controls and a large
' set of working fields, and the constructor builds the controls through InitializeComponent.
' Controls are declared WithEvents, so Handles clauses anywhere in the class bind to whichever
' control instance each field currently holds. The Public fields, such as status, marcacaoaberta,
' origem, vemdopacote, statusDN, precifica and dataexterna, can be set or read by other code that
' holds the form instance. Dispose releases the designer container first and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class marcacao
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not for finalization, and
        ' components stays Nothing when the designer placed nothing in the container, so both
        ' checks are needed before touching it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on every path, so the form's window handle and child controls are released
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves the attached Handles
    ''' subscriptions to the new instance.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents referencia As Label
    Friend WithEvents senha As Label
    Friend WithEvents cbfcm As ComboBox
    Friend WithEvents lblclienteike As TextBox
    Friend WithEvents btnprocessa As Button
    Friend WithEvents txtimport As TextBox
    Friend WithEvents ostextocima As TextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents ckjuvo As CheckBox
    Friend WithEvents ckmondial As CheckBox
    Friend WithEvents brasil As CheckBox
    Friend WithEvents idagendaret As Label
    Friend WithEvents ckporto As CheckBox
    Friend WithEvents aviso As Label
    Friend WithEvents picaviso As PictureBox
    Friend WithEvents ckeuropeauto As CheckBox
    Friend WithEvents ckfacil As CheckBox
    Friend WithEvents ckike As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents rbnauto As RadioButton
    Friend WithEvents rbresidencial As RadioButton
    Friend WithEvents ckvelox As CheckBox
    Friend WithEvents cktaki As CheckBox
    Friend WithEvents tokio As CheckBox
    Friend WithEvents telecontrol As CheckBox
    Friend WithEvents hydra As CheckBox
    Friend WithEvents roca As CheckBox
    Friend WithEvents atlas As CheckBox
    Friend WithEvents itatiaia As CheckBox
    Friend WithEvents cbprod As ComboBox
    Friend WithEvents cbempresaimporta As ComboBox
    Friend WithEvents picempresa As PictureBox
    Friend WithEvents rb4 As RadioButton
    Friend WithEvents rb3 As RadioButton
    Friend WithEvents ckuzze As CheckBox
    Friend WithEvents ckkaf As CheckBox
    Friend WithEvents dh As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button12 As Button
    Friend WithEvents ckjuvonovo As CheckBox
    Friend WithEvents leroy As CheckBox
    Friend WithEvents notro As CheckBox
    Friend WithEvents movida As CheckBox
    Friend WithEvents ckmaxpar As CheckBox

    Dim vemdela As Boolean = False
    Public status As Boolean = False
    Public marcacaoaberta As Boolean = False
    ''' <summary>
    ''' There is no As clause, so this is typed Object, which compiles only with Option Strict off.
    ''' </summary>
    Dim datainvertida

    Dim estoque As Integer
    Dim estoqueatual As Integer
    ''' <summary>
    ''' A MySQL connection allows only one open reader, so this reader must be closed before another
    ''' command runs on the same connection.
    ''' </summary>
    Dim objdr As MySql.Data.MySqlClient.MySqlDataReader
    Dim numeroagendamento As Integer
    Dim numeroidordemservico As Integer

    ''' <summary>
    ''' Only var is created up front; var2, var3, vartudo and replica stay Nothing until assigned,
    ''' and reading their rows before that throws NullReferenceException.
    ''' </summary>
    Private var As New DataTable
    Private var2 As DataTable
    Private var3 As DataTable
    Private vartudo As DataTable
    Private prioridade As String = "normal"

    Private replica As DataTable
    Dim importacao As Boolean = False
    ''' <summary>
    ''' Each form instance gets its own helper objects, so no state in them is shared between two
    ''' open forms.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim util As New Clsutil
    Dim X As Integer
    Dim m As New Clsmarcacao
    Dim dt As New DataTable
    Dim horamaxima As New DataTable
    ''' <summary>
    ''' Unassigned value fields start at defaults: a zero TimeSpan, Date.MinValue for min, and 0 for
    ''' the integers.
    ''' </summary>
    Dim duracao As TimeSpan
    Dim variacao As String
    Dim horafinal As String
    Dim mini As Integer
    Dim min As Date
    Dim hrcerta As Integer
    Dim ho As String
    Dim horasa As String
    Dim variavel As String
    ''' <summary>
    ''' Parsing or formatting with this culture uses day-first order, so "05/03" reads as 5 March,
    ''' not May 3.
    ''' </summary>
    Dim pt As New Globalization.CultureInfo("pt-br")
    Dim hrtotal As String
    Dim horateste As String
    Dim minutoteste As String
    Public autoret As String

    Dim operadora As String

    ''' <summary>
    ''' Like datainvertida, this has no As clause, so it is typed Object.
    ''' </summary>
    Public vlorcamento

    Public idlog As Integer

    'contole de agendamento faciliteimport
    Public idagendamento As Integer

    'numero do log
    Dim numerolog As Integer

    Public removedor As String


    'grava sms marcacao
    Dim smsenviar As Boolean

    Public origem As String = "aqui"
    Dim linha As DataRow
    'controle de marcacao por pacote

    Public vemdopacote As Boolean = False

    Public statusDN As Boolean = False
    Public idpacoteDN As Integer
    Public tipoDN As String
    Public idpacoteservico As Integer

    'controle de gravação empresa aberto
    Dim gravaempresa As Boolean = False

    'necessario a versão manual ou pdv
    Dim table As DataTable

    Dim nomeprofiproximidade As String


    'determina se ode orcamento sera somente criar ordem de servico ou ordem de servico marcacao
    Public precifica As Boolean = False


    Public dataexterna As Date

    ''' <summary>
    ''' These arrays stay Nothing until assigned; DataTable.Select returns an empty array rather
    ''' than Nothing when no row matches.
    ''' </summary>
    Dim drc() As DataRow
    Dim drc2() As DataRow
    Dim drc3() As DataRow
    Dim drc4() As DataRow
    Dim result2() As DataRow
    ''' <summary>
    ''' Each element is itself an Array, so this is an array of arrays, not a row list.
    ''' </summary>
    Dim verificases() As Array
    Dim verdade As Boolean = False
    Dim testasempre As Integer = 0
    Dim numerosessoes As Integer = 0

    Dim diadasemana As Integer

    Dim eservico As Boolean = True
    Dim precisa As Boolean = True

    Dim horaescolhida As Date
    Public linhatexto As String
    Dim produtoimport As String

    Dim idcliente As Integer


    Dim drc10() As DataRow


    ''' <summary>
    ''' This is also typed Object, since there is no As clause.
    ''' </summary>
    Dim Tempcod

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
