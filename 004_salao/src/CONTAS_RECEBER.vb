' Declares the fields of one part of a Windows Forms form class: its controls, a set of data
' tables and helper objects, flags and counters, a typed report table, a random generator and a
' two-second timer. The constructor builds the controls through InitializeComponent, and Dispose
' releases the designer's component container before handing off to the base form. Field
' initializers run inside the constructor before InitializeComponent. So every helper object and
' table declared with New already exists by the time any control event can fire.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class contas_receber
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared Friend WithEvents, so Handles clauses in any part of this partial
    ''' class can bind to it. Assigning a new control to one of these fields moves those handlers to
    ''' the new instance.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbopes As System.Windows.Forms.ComboBox
    Friend WithEvents Datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkpes As System.Windows.Forms.CheckBox
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents gridcontas As System.Windows.Forms.DataGridView
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents cbcentrodereceita As System.Windows.Forms.ComboBox
    Friend WithEvents cbfrequencia As System.Windows.Forms.ComboBox
    Friend WithEvents txtvalorparcela As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents rbrecorrente As System.Windows.Forms.RadioButton
    Friend WithEvents txtvezesparcelado As System.Windows.Forms.TextBox
    Friend WithEvents txtvezes As System.Windows.Forms.TextBox
    Friend WithEvents rbparcelado As System.Windows.Forms.RadioButton
    Friend WithEvents txtvalor As System.Windows.Forms.TextBox
    Friend WithEvents rbsera As System.Windows.Forms.RadioButton
    Friend WithEvents rbunico As System.Windows.Forms.RadioButton
    Friend WithEvents txtconta As System.Windows.Forms.TextBox
    Friend WithEvents data As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbocartao As System.Windows.Forms.ComboBox
    Friend WithEvents cbopag As System.Windows.Forms.ComboBox
    Friend WithEvents piccartao As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbrecebido As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lbmenor3 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lbperrecebido As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbvencido As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbmenor As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbacima As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbpervencido As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lb3diamais As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbvol2 As System.Windows.Forms.Label
    Friend WithEvents lbvol3 As System.Windows.Forms.Label
    Friend WithEvents lbvol5 As System.Windows.Forms.Label
    Friend WithEvents lbvol4 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbtot As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbcentro As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents calenda As System.Windows.Forms.MonthCalendar
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button8 As Button

    ''' <summary>
    ''' clsban and banco are two separate Clsbanco instances, each created when the form is
    ''' constructed. State held in one is not seen through the other.
    ''' </summary>
    Dim clsban As New Clsbanco
    ''' <summary>
    ''' var, varnova and unica start as Nothing until some code assigns them. Members used on them
    ''' before that throw NullReferenceException. var2 and var3 are empty tables from the start.
    ''' </summary>
    Dim var As DataTable

    ''' <summary>
    ''' A single checkbox column instance is created with the form. A DataGridView column can belong
    ''' to only one grid at a time, so adding it again while it is still attached to a grid fails.
    ''' </summary>
    Dim chk As New DataGridViewCheckBoxColumn
    Dim clscaixa As New Clscaixa
    Dim util As New Clsutil
    Dim novo As Boolean = False
    Dim var2 As New DataTable
    Dim var3 As New DataTable
    Dim varnova As DataTable
    Dim numero As Integer

    ''' <summary>
    ''' status, lote and corlote are Public, so code outside the form can set or read them directly
    ''' on an instance.
    ''' </summary>
    Public status As String

    ''' <summary>
    ''' Starts as an empty instance of the typed table nested in dtcontasrec. Its columns are fixed
    ''' by that typed dataset.
    ''' </summary>
    Dim rel As New dtcontasrec.DataTableDataTable


    Dim formarecorrente As Boolean = False

    ''' <summary>
    ''' Of these four mode flags, only munico starts True. Any code that switches modes has to clear
    ''' the others itself to keep that one-flag-set pattern.
    ''' </summary>
    Dim munico As Boolean = True
    Dim msera As Boolean = False
    Dim mparcelado As Boolean = False
    Dim mrecorrente As Boolean = False
    Dim idcontas As Integer
    Dim controle As Boolean = False
    Dim unica As DataTable
    ''' <summary>
    ''' Integer, so any amount stored here loses its fractional part. Assigning 12.5 rounds to 12,
    ''' because VB uses banker's rounding on conversion.
    ''' </summary>
    Dim valor As Integer
    Dim banco As New Clsbanco


    Dim origemcalenda As String


    Dim linha As Integer

    ''' <summary>
    ''' termo is the only string field given a starting value.
    ''' </summary>
    Dim termo As String = "dtfaturamento"
    Public lote As Integer
    ''' <summary>
    ''' Declared without an As clause, so this compiles only with Option Strict Off and is a
    ''' late-bound Object, as are idcontaeditada and teste.
    ''' </summary>
    Public corlote
    ''' <summary>
    ''' One Random per form instance, reused for every draw. Creating several Random objects in
    ''' quick succession on .NET Framework can seed them from the same clock tick and give identical
    ''' sequences.
    ''' </summary>
    Private m_Rnd As New Random()
    Dim idcontaeditada
    Dim teste
    ''' <summary>
    ''' The interval is 2000 ms, but the timer stays stopped until Start or Enabled is set. Its
    ''' Elapsed event runs on a thread-pool thread unless SynchronizingObject is set. Handlers that
    ''' touch controls therefore have to marshal back to the UI thread.
    ''' </summary>
    Dim tempo As New System.Timers.Timer(2000)

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, since those fields stay
    ''' Nothing until it creates and lays out the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' components container throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), and
            ' only if the designer ever created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
