<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cadoperadora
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadoperadora))
        Me.cboperadora = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.idoperadora = New System.Windows.Forms.Label()
        Me.btnexclui = New System.Windows.Forms.Button()
        Me.btnajugrava = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbcentrodereceita = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numcarencia = New System.Windows.Forms.NumericUpDown()
        Me.numero2 = New System.Windows.Forms.NumericUpDown()
        Me.numero1 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtrec1 = New System.Windows.Forms.NumericUpDown()
        Me.dtrec2 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        CType(Me.numcarencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numero2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numero1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtrec1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtrec2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboperadora
        '
        Me.cboperadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboperadora.FormattingEnabled = True
        Me.cboperadora.Location = New System.Drawing.Point(30, 69)
        Me.cboperadora.Name = "cboperadora"
        Me.cboperadora.Size = New System.Drawing.Size(315, 28)
        Me.cboperadora.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Vencto 2"
        '
        'idoperadora
        '
        Me.idoperadora.AutoSize = True
        Me.idoperadora.Location = New System.Drawing.Point(3, 22)
        Me.idoperadora.Name = "idoperadora"
        Me.idoperadora.Size = New System.Drawing.Size(0, 13)
        Me.idoperadora.TabIndex = 12
        Me.idoperadora.Visible = False
        '
        'btnexclui
        '
        Me.btnexclui.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnexclui.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexclui.Location = New System.Drawing.Point(196, 330)
        Me.btnexclui.Name = "btnexclui"
        Me.btnexclui.Size = New System.Drawing.Size(141, 35)
        Me.btnexclui.TabIndex = 5
        Me.btnexclui.Text = "Exclui"
        Me.btnexclui.UseVisualStyleBackColor = False
        '
        'btnajugrava
        '
        Me.btnajugrava.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnajugrava.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnajugrava.Location = New System.Drawing.Point(33, 330)
        Me.btnajugrava.Name = "btnajugrava"
        Me.btnajugrava.Size = New System.Drawing.Size(141, 35)
        Me.btnajugrava.TabIndex = 6
        Me.btnajugrava.Text = "Grava"
        Me.btnajugrava.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "CENTRO DE RECEITA"
        '
        'cbcentrodereceita
        '
        Me.cbcentrodereceita.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcentrodereceita.FormattingEnabled = True
        Me.cbcentrodereceita.Location = New System.Drawing.Point(30, 122)
        Me.cbcentrodereceita.Name = "cbcentrodereceita"
        Me.cbcentrodereceita.Size = New System.Drawing.Size(315, 28)
        Me.cbcentrodereceita.TabIndex = 16
        Me.cbcentrodereceita.Text = "SELECIONE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(30, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "NOME"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(338, 25)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "CADASTRO DE OPERADORAS"
        '
        'numcarencia
        '
        Me.numcarencia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numcarencia.Location = New System.Drawing.Point(288, -2)
        Me.numcarencia.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numcarencia.Name = "numcarencia"
        Me.numcarencia.Size = New System.Drawing.Size(68, 22)
        Me.numcarencia.TabIndex = 20
        Me.numcarencia.Visible = False
        '
        'numero2
        '
        Me.numero2.Location = New System.Drawing.Point(8, 57)
        Me.numero2.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numero2.Name = "numero2"
        Me.numero2.Size = New System.Drawing.Size(68, 22)
        Me.numero2.TabIndex = 9
        '
        'numero1
        '
        Me.numero1.Location = New System.Drawing.Point(10, 57)
        Me.numero1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numero1.Name = "numero1"
        Me.numero1.Size = New System.Drawing.Size(68, 22)
        Me.numero1.TabIndex = 8
        Me.numero1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Vencto 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 16)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Dia recebimento 1"
        '
        'dtrec1
        '
        Me.dtrec1.Location = New System.Drawing.Point(10, 116)
        Me.dtrec1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.dtrec1.Name = "dtrec1"
        Me.dtrec1.Size = New System.Drawing.Size(68, 22)
        Me.dtrec1.TabIndex = 24
        '
        'dtrec2
        '
        Me.dtrec2.Location = New System.Drawing.Point(8, 116)
        Me.dtrec2.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.dtrec2.Name = "dtrec2"
        Me.dtrec2.Size = New System.Drawing.Size(68, 22)
        Me.dtrec2.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 16)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Dia recebimento 2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.numero2)
        Me.GroupBox1.Controls.Add(Me.dtrec2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(197, 165)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(148, 149)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dia Fechamento 2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numero1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dtrec1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(30, 165)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 149)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dia Fechamento 1"
        '
        'cadoperadora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 395)
        Me.Controls.Add(Me.numcarencia)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbcentrodereceita)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.idoperadora)
        Me.Controls.Add(Me.cboperadora)
        Me.Controls.Add(Me.btnajugrava)
        Me.Controls.Add(Me.btnexclui)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(389, 434)
        Me.MinimumSize = New System.Drawing.Size(389, 434)
        Me.Name = "cadoperadora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CADASTRO OPERADORAS"
        CType(Me.numcarencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numero2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numero1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtrec1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtrec2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboperadora As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents idoperadora As System.Windows.Forms.Label
    Friend WithEvents btnexclui As System.Windows.Forms.Button
    Friend WithEvents btnajugrava As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbcentrodereceita As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numcarencia As System.Windows.Forms.NumericUpDown
    Friend WithEvents numero2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numero1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtrec1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtrec2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
