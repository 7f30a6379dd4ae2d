<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class priconsulta
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtidcliente = New System.Windows.Forms.TextBox()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.btncliente = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txttelefone = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtnomepaciente = New System.Windows.Forms.TextBox()
        Me.btnconsulta = New System.Windows.Forms.Button()
        Me.lbconsulta = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.gradeorcamento = New System.Windows.Forms.DataGridView()
        Me.btnorcamento = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.gradeficha = New System.Windows.Forms.DataGridView()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.gradeorcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradeficha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Paciente"
        '
        'txtidcliente
        '
        Me.txtidcliente.Location = New System.Drawing.Point(80, 12)
        Me.txtidcliente.Name = "txtidcliente"
        Me.txtidcliente.ReadOnly = True
        Me.txtidcliente.Size = New System.Drawing.Size(60, 20)
        '
        'txtnome
        '
        Me.txtnome.Location = New System.Drawing.Point(146, 12)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.ReadOnly = True
        Me.txtnome.Size = New System.Drawing.Size(400, 20)
        '
        'btncliente
        '
        Me.btncliente.Location = New System.Drawing.Point(552, 10)
        Me.btncliente.Name = "btncliente"
        Me.btncliente.Size = New System.Drawing.Size(100, 24)
        Me.btncliente.Text = "Pesquisar"
        Me.btncliente.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Telefone"
        '
        'txttelefone
        '
        Me.txttelefone.Location = New System.Drawing.Point(80, 42)
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.ReadOnly = True
        Me.txttelefone.Size = New System.Drawing.Size(200, 20)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 75)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 380)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbconsulta)
        Me.TabPage1.Controls.Add(Me.btnconsulta)
        Me.TabPage1.Controls.Add(Me.txtnomepaciente)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "CONSULTA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Nome do paciente"
        '
        'txtnomepaciente
        '
        Me.txtnomepaciente.Location = New System.Drawing.Point(120, 17)
        Me.txtnomepaciente.Name = "txtnomepaciente"
        Me.txtnomepaciente.Size = New System.Drawing.Size(400, 20)
        '
        'btnconsulta
        '
        Me.btnconsulta.Location = New System.Drawing.Point(530, 15)
        Me.btnconsulta.Name = "btnconsulta"
        Me.btnconsulta.Size = New System.Drawing.Size(180, 24)
        Me.btnconsulta.Text = "Registrar primeira consulta"
        Me.btnconsulta.UseVisualStyleBackColor = True
        '
        'lbconsulta
        '
        Me.lbconsulta.AutoSize = True
        Me.lbconsulta.Location = New System.Drawing.Point(10, 55)
        Me.lbconsulta.Name = "lbconsulta"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnorcamento)
        Me.TabPage2.Controls.Add(Me.gradeorcamento)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "ORÇAMENTOS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 12)
        Me.Label32.Name = "Label32"
        '
        'gradeorcamento
        '
        Me.gradeorcamento.AllowUserToAddRows = False
        Me.gradeorcamento.AllowUserToDeleteRows = False
        Me.gradeorcamento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradeorcamento.Location = New System.Drawing.Point(10, 35)
        Me.gradeorcamento.Name = "gradeorcamento"
        Me.gradeorcamento.ReadOnly = True
        Me.gradeorcamento.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gradeorcamento.Size = New System.Drawing.Size(730, 270)
        '
        'btnorcamento
        '
        Me.btnorcamento.Location = New System.Drawing.Point(10, 315)
        Me.btnorcamento.Name = "btnorcamento"
        Me.btnorcamento.Size = New System.Drawing.Size(180, 26)
        Me.btnorcamento.Text = "Novo Orçamento"
        Me.btnorcamento.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gradeficha)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "FICHAS DE EVOLUÇÃO"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 12)
        Me.Label35.Name = "Label35"
        '
        'gradeficha
        '
        Me.gradeficha.AllowUserToAddRows = False
        Me.gradeficha.AllowUserToDeleteRows = False
        Me.gradeficha.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradeficha.Location = New System.Drawing.Point(10, 35)
        Me.gradeficha.Name = "gradeficha"
        Me.gradeficha.ReadOnly = True
        Me.gradeficha.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gradeficha.Size = New System.Drawing.Size(730, 305)
        '
        'priconsulta
        '
        Me.ClientSize = New System.Drawing.Size(784, 467)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txttelefone)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btncliente)
        Me.Controls.Add(Me.txtnome)
        Me.Controls.Add(Me.txtidcliente)
        Me.Controls.Add(Me.Label1)
        Me.Name = "priconsulta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PRONTUÁRIO - CONSULTA"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.gradeorcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradeficha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtidcliente As System.Windows.Forms.TextBox
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents btncliente As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttelefone As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtnomepaciente As System.Windows.Forms.TextBox
    Friend WithEvents btnconsulta As System.Windows.Forms.Button
    Friend WithEvents lbconsulta As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents gradeorcamento As System.Windows.Forms.DataGridView
    Friend WithEvents btnorcamento As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents gradeficha As System.Windows.Forms.DataGridView
End Class
