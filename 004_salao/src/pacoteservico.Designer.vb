<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pacoteservico
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents dgdgrade As System.Windows.Forms.DataGridView
    Friend WithEvents txtidcliente As System.Windows.Forms.TextBox
    Friend WithEvents lblcliente As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txttot As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents profitext As System.Windows.Forms.TextBox
    Friend WithEvents cbprofissa As System.Windows.Forms.ComboBox
    Friend WithEvents picprofissa As System.Windows.Forms.PictureBox
    Friend WithEvents selservico As System.Windows.Forms.PictureBox
    Friend WithEvents idcli As System.Windows.Forms.TextBox
    Friend WithEvents btnroxo As System.Windows.Forms.Button
    Friend WithEvents cboprod As System.Windows.Forms.ComboBox
    Friend WithEvents nomecliente As System.Windows.Forms.Label
    Friend WithEvents gridmarcados As System.Windows.Forms.DataGridView
    Friend WithEvents gridservicos As System.Windows.Forms.DataGridView
    Friend WithEvents picminuto As System.Windows.Forms.PictureBox
    Friend WithEvents pichora As System.Windows.Forms.PictureBox
    Friend WithEvents numpro As System.Windows.Forms.TextBox
    Friend WithEvents numcli As System.Windows.Forms.TextBox
    Friend WithEvents gradejobs As System.Windows.Forms.DataGridView
    Friend WithEvents gridcontratados As System.Windows.Forms.DataGridView
    Friend WithEvents ckhoje As System.Windows.Forms.RadioButton
    Friend WithEvents ckoutradata As System.Windows.Forms.RadioButton
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents picpro As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbfinalizado As System.Windows.Forms.RadioButton
    Friend WithEvents cbativo As System.Windows.Forms.RadioButton
    Friend WithEvents picoperadora As System.Windows.Forms.PictureBox
    Friend WithEvents paemail As System.Windows.Forms.GroupBox
    Friend WithEvents btpdf As System.Windows.Forms.Button
    Friend WithEvents btenviaemail As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txendereco As System.Windows.Forms.TextBox
    Friend WithEvents txcli As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtuf As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txbairro As System.Windows.Forms.TextBox
    Friend WithEvents txtcidade As System.Windows.Forms.ComboBox
    Friend WithEvents btfechar As System.Windows.Forms.Button
    Friend WithEvents btsalvar As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txfixo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txcel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents dtfin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtini As System.Windows.Forms.DateTimePicker
    Friend WithEvents produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents preco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents subtotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qtd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tottotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker

    Dim linhas As Data.DataRow()
    Dim linhas2 As Data.DataRow()
    Dim Temp As String = ""
    Dim flutuante As DataRow()
    Dim pacote As New ClsPacoteServicos
    Dim var3 As DataTable
    Dim banco As New Clsbanco
    Dim sql As String
    Dim valor As Object
    Dim idfuncselect As Integer
    Public nomeprofissional As String
    Public andamento As Boolean
    Dim rel As New diadanoiva.DataTableDataTable
    Dim drc2 As DataRow()
    Dim compara As Decimal
    Dim ref As Date
    Dim ref2 As Object
    Dim fin As Date
    Dim fin2 As Object
    Private latitude As String
    Private longitude As String
    Dim desctemp As Object
    Dim qtdtemp As Integer
    Dim result2 As DataRow()
    Public idtrec2 As Integer

    Dim comparadesconto As Decimal
    Dim comparasubtotal As Decimal
    Dim comparaqtd As Integer
    Dim status As Boolean
    Dim precosegundo As Object
    Public idpacotedn
    Dim varpro As DataRow()
    Dim tabelageral As DataTable
    Dim num_pro As Integer
    Dim deviceid As String
    Dim nomepro As String

    Dim idprod As Integer
    Dim idservicopacoteDN

    Dim hora As String
    Dim minuto As String
    Dim empresa As String
    Dim operadora As String
    Dim celulaclicada As Integer
    Dim selecionadata As Boolean = False
    Dim dataescolhida As Date
    Dim enviaemail As Boolean = False
End Class
