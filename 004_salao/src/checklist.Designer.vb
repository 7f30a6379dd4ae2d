<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class checklist
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ck32 As System.Windows.Forms.CheckBox
    Friend WithEvents ck28 As System.Windows.Forms.CheckBox
    Friend WithEvents ck27 As System.Windows.Forms.CheckBox
    Friend WithEvents ck26 As System.Windows.Forms.CheckBox
    Friend WithEvents ck25 As System.Windows.Forms.CheckBox
    Friend WithEvents ck31 As System.Windows.Forms.CheckBox
    Friend WithEvents ck30 As System.Windows.Forms.CheckBox
    Friend WithEvents ck29 As System.Windows.Forms.CheckBox
    Friend WithEvents ck24 As System.Windows.Forms.CheckBox
    Friend WithEvents ck23 As System.Windows.Forms.CheckBox
    Friend WithEvents ck22 As System.Windows.Forms.CheckBox
    Friend WithEvents ck18 As System.Windows.Forms.CheckBox
    Friend WithEvents ck17 As System.Windows.Forms.CheckBox
    Friend WithEvents ck16 As System.Windows.Forms.CheckBox
    Friend WithEvents ck21 As System.Windows.Forms.CheckBox
    Friend WithEvents ck9 As System.Windows.Forms.CheckBox
    Friend WithEvents ck8 As System.Windows.Forms.CheckBox
    Friend WithEvents ck20 As System.Windows.Forms.CheckBox
    Friend WithEvents ck15 As System.Windows.Forms.CheckBox
    Friend WithEvents ck19 As System.Windows.Forms.CheckBox
    Friend WithEvents ck13 As System.Windows.Forms.CheckBox
    Friend WithEvents ck14 As System.Windows.Forms.CheckBox
    Friend WithEvents ck12 As System.Windows.Forms.CheckBox
    Friend WithEvents ck10 As System.Windows.Forms.CheckBox
    Friend WithEvents ck11 As System.Windows.Forms.CheckBox
    Friend WithEvents ck7 As System.Windows.Forms.CheckBox
    Friend WithEvents ck6 As System.Windows.Forms.CheckBox
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
    Friend WithEvents ck4 As System.Windows.Forms.CheckBox
    Friend WithEvents ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtobs As System.Windows.Forms.TextBox
    Friend WithEvents cbrodasdia As System.Windows.Forms.ComboBox
    Friend WithEvents cbbancosdia As System.Windows.Forms.ComboBox
    Friend WithEvents cbextintor As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cbmacaco As System.Windows.Forms.ComboBox
    Friend WithEvents cbchave As System.Windows.Forms.ComboBox
    Friend WithEvents cbpiscadia As System.Windows.Forms.ComboBox
    Friend WithEvents cbtriangulo As System.Windows.Forms.ComboBox
    Friend WithEvents cbpiscatras As System.Windows.Forms.ComboBox
    Friend WithEvents cblanternas As System.Windows.Forms.ComboBox
    Friend WithEvents cbfaroisnebli As System.Windows.Forms.ComboBox
    Friend WithEvents cbfaroisdia As System.Windows.Forms.ComboBox
    Friend WithEvents cbparabrisa As System.Windows.Forms.ComboBox
    Friend WithEvents cbrodastras As System.Windows.Forms.ComboBox
    Friend WithEvents cbcinto As System.Windows.Forms.ComboBox
    Friend WithEvents cbretroex As System.Windows.Forms.ComboBox
    Friend WithEvents cbretroin As System.Windows.Forms.ComboBox
    Friend WithEvents cbtetoex As System.Windows.Forms.ComboBox
    Friend WithEvents cbtetoin As System.Windows.Forms.ComboBox
    Friend WithEvents cbdoc As System.Windows.Forms.ComboBox
    Friend WithEvents cbradio As System.Windows.Forms.ComboBox
    Friend WithEvents cbtapetes As System.Windows.Forms.ComboBox
    Friend WithEvents cbbancostras As System.Windows.Forms.ComboBox
    Friend WithEvents txtidcondutor As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtidchecklist As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtkm As System.Windows.Forms.TextBox
    Friend WithEvents txtcondutor As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtkm2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtcondutor2 As System.Windows.Forms.Label
    Friend WithEvents txtidchecklist2 As System.Windows.Forms.Label
    Friend WithEvents txtobs2 As System.Windows.Forms.TextBox
    Friend WithEvents cbmacaco2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbchave2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbpiscadia2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbtriangulo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbpiscatras2 As System.Windows.Forms.ComboBox
    Friend WithEvents cblanternas2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbfaroisnebli2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbfaroisdia2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbparabrisa2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbrodastras2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbcinto2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbretroex2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbretroin2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbtetoex2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbtetoin2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbdoc2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbradio2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbtapetes2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbbancostras2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbrodasdia2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbbancosdia2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbextintor2 As System.Windows.Forms.ComboBox
    Friend WithEvents c32 As System.Windows.Forms.CheckBox
    Friend WithEvents c31 As System.Windows.Forms.CheckBox
    Friend WithEvents c30 As System.Windows.Forms.CheckBox
    Friend WithEvents c29 As System.Windows.Forms.CheckBox
    Friend WithEvents c28 As System.Windows.Forms.CheckBox
    Friend WithEvents c27 As System.Windows.Forms.CheckBox
    Friend WithEvents c26 As System.Windows.Forms.CheckBox
    Friend WithEvents c25 As System.Windows.Forms.CheckBox
    Friend WithEvents c24 As System.Windows.Forms.CheckBox
    Friend WithEvents c23 As System.Windows.Forms.CheckBox
    Friend WithEvents c22 As System.Windows.Forms.CheckBox
    Friend WithEvents c21 As System.Windows.Forms.CheckBox
    Friend WithEvents c20 As System.Windows.Forms.CheckBox
    Friend WithEvents c19 As System.Windows.Forms.CheckBox
    Friend WithEvents c18 As System.Windows.Forms.CheckBox
    Friend WithEvents c17 As System.Windows.Forms.CheckBox
    Friend WithEvents c16 As System.Windows.Forms.CheckBox
    Friend WithEvents c15 As System.Windows.Forms.CheckBox
    Friend WithEvents c14 As System.Windows.Forms.CheckBox
    Friend WithEvents c12 As System.Windows.Forms.CheckBox
    Friend WithEvents c13 As System.Windows.Forms.CheckBox
    Friend WithEvents c10 As System.Windows.Forms.CheckBox
    Friend WithEvents c11 As System.Windows.Forms.CheckBox
    Friend WithEvents c9 As System.Windows.Forms.CheckBox
    Friend WithEvents c8 As System.Windows.Forms.CheckBox
    Friend WithEvents c7 As System.Windows.Forms.CheckBox
    Friend WithEvents c6 As System.Windows.Forms.CheckBox
    Friend WithEvents c5 As System.Windows.Forms.CheckBox
    Friend WithEvents c4 As System.Windows.Forms.CheckBox
    Friend WithEvents c3 As System.Windows.Forms.CheckBox
    Friend WithEvents c2 As System.Windows.Forms.CheckBox
    Friend WithEvents c1 As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnimprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
End Class
