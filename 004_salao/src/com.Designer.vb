<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class com
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.cboprofissional = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gradecomissao = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbtotal = New System.Windows.Forms.Label()
        CType(Me.gradecomissao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "CONSULTA COMISSÕES"
        '
        'datainicial
        '
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.datainicial.Location = New System.Drawing.Point(12, 40)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(110, 20)
        Me.datainicial.TabIndex = 0
        '
        'datafinal
        '
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.datafinal.Location = New System.Drawing.Point(130, 40)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(110, 20)
        Me.datafinal.TabIndex = 1
        '
        'cboprofissional
        '
        Me.cboprofissional.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprofissional.Location = New System.Drawing.Point(248, 40)
        Me.cboprofissional.Name = "cboprofissional"
        Me.cboprofissional.Size = New System.Drawing.Size(220, 21)
        Me.cboprofissional.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(476, 38)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "&Pesquisar"
        '
        'gradecomissao
        '
        Me.gradecomissao.AllowUserToAddRows = False
        Me.gradecomissao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gradecomissao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradecomissao.Location = New System.Drawing.Point(12, 70)
        Me.gradecomissao.Name = "gradecomissao"
        Me.gradecomissao.ReadOnly = True
        Me.gradecomissao.Size = New System.Drawing.Size(760, 350)
        Me.gradecomissao.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(560, 430)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Total comissão:"
        '
        'lbtotal
        '
        Me.lbtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbtotal.AutoSize = True
        Me.lbtotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbtotal.Location = New System.Drawing.Point(660, 430)
        Me.lbtotal.Name = "lbtotal"
        Me.lbtotal.Text = "R$ 0.00"
        '
        'com
        '
        Me.ClientSize = New System.Drawing.Size(784, 455)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.datainicial)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.cboprofissional)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.gradecomissao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbtotal)
        Me.Name = "com"
        Me.Text = "Consulta Comissões"
        CType(Me.gradecomissao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboprofissional As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents gradecomissao As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbtotal As System.Windows.Forms.Label
End Class
