Imports System
Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports agsXMPP
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fifty checkbox-column fields run from here through DataGridViewCheckBoxColumn52. Because
    ''' each is declared WithEvents, reassigning the field moves any Handles-clause handlers from
    ''' the old column object to the new one, so replacing a column at runtime keeps its handlers
    ''' wired.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn11 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn12 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn13 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn14 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn15 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn16 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn17 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn18 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn19 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn20 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn21 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn22 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn23 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn24 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn25 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn26 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn27 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn28 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn29 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn30 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn31 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn32 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn33 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn34 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn35 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn36 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn37 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn38 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn39 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn40 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn41 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn42 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn43 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn44 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn45 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn46 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn47 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn48 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn49 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn50 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn51 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn52 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' As Friend fields, these four text columns and the controls below can be reached from any
    ''' code in the same assembly. Renaming one breaks every outside reference to it as well as any
    ''' Handles clause that names it.
    ''' </summary>
    Friend WithEvents elaboracao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aprovacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents local As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents periodicidade As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A TextBox returns an empty string from Text rather than Nothing, so reading Text needs no
    ''' null check. The field itself is still Nothing until a TextBox is assigned to it.
    ''' </summary>
    Friend WithEvents txtclicadastro As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button14 reaches its Click code only through handlers bound to this WithEvents field. If the
    ''' field is set to a different Button, those handlers follow the new object and the old button
    ''' stops reaching them.
    ''' </summary>
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents txtidcadastro As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' With nothing picked, this ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing,
    ''' so code that reads the chosen entry must test for that before converting the value.
    ''' </summary>
    Friend WithEvents cbdepto As System.Windows.Forms.ComboBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' cbempresa and cbelaboracao behave like cbdepto when nothing is selected. In the default
    ''' DropDown style, the user can also type text that matches no item, so Text and SelectedItem
    ''' can disagree and must not be treated as the same value.
    ''' </summary>
    Friend WithEvents cbempresa As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbelaboracao As System.Windows.Forms.ComboBox
    Friend WithEvents idec As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each of these CheckBox fields starts unchecked, with Checked False and CheckState Unchecked.
    ''' If ThreeState is turned on, CheckState can be Indeterminate while Checked reads True, so a
    ''' test on Checked alone merges those two states.
    ''' </summary>
    Friend WithEvents c1c As System.Windows.Forms.CheckBox
    Friend WithEvents b3b As System.Windows.Forms.CheckBox
    Friend WithEvents b2b As System.Windows.Forms.CheckBox
    Friend WithEvents b1b As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These labels only display text; setting Text from code is how values reach the user. A label
    ''' with AutoSize on grows to fit its text, which can make it overlap neighbouring controls.
    ''' </summary>
    Friend WithEvents labelequipamento As System.Windows.Forms.Label
    Friend WithEvents labelcarga As System.Windows.Forms.Label
    Friend WithEvents labelareaclimatizada As System.Windows.Forms.Label
    Friend WithEvents labelocupantes As System.Windows.Forms.Label
    Friend WithEvents labelambiente As System.Windows.Forms.Label
    Friend WithEvents labelresponsavel As System.Windows.Forms.Label
    Friend WithEvents labelcliente As System.Windows.Forms.Label
    ''' <summary>
    ''' a1a through a3a are plain CheckBox fields like c1c and the b-series above. Nothing in these
    ''' declarations links them into a group, so unlike RadioButtons, checking one never unchecks
    ''' another.
    ''' </summary>
    Friend WithEvents a3a As System.Windows.Forms.CheckBox
    Friend WithEvents a2a As System.Windows.Forms.CheckBox
    Friend WithEvents a1a As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The four DataTable fields are Nothing until assigned, so any use before they are filled
    ''' throws NullReferenceException.
    ''' </summary>
    Dim var As DataTable
    Dim var2 As DataTable
    Dim varfinal As DataTable
    Dim varconsulta As DataTable

    ''' <summary>
    ''' nu starts at 0 on each new instance.
    ''' </summary>
    Dim nu As Integer
    ''' <summary>
    ''' A class-level Dim makes ativo and setor Private to this form. As Strings they start as
    ''' Nothing, and the Visual Basic = operator treats Nothing as equal to "", but calling a method
    ''' such as Trim on the field throws until a value is stored.
    ''' </summary>
    Dim ativo As String
    Dim setor As String
    ''' <summary>
    ''' This is the only Public field here, so other forms can read or set it. It starts at 0 for
    ''' each new instance of this form.
    ''' </summary>
    Public status As Integer
    ''' <summary>
    ''' Declared As Object, it accepts any value, so code that reads it must convert it to the type
    ''' it expects.
    ''' </summary>
    Dim idcliente As Object

End Class
