<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cadcartoes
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
        Me.numcarencia = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.numero1 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtrec1 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbcentrodereceita = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboperadora = New System.Windows.Forms.ComboBox()
        Me.btnajugrava = New System.Windows.Forms.Button()
        Me.btnexclui = New System.Windows.Forms.Button()
        CType(Me.numcarencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numero1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtrec1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numcarencia
        '
        Me.numcarencia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numcarencia.Location = New System.Drawing.Point(282, -6)
        Me.numcarencia.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numcarencia.Name = "numcarencia"
        Me.numcarencia.Size = New System.Drawing.Size(68, 22)
        Me.numcarencia.TabIndex = 36
        Me.numcarencia.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numero1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dtrec1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(24, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 119)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dia Fechamento 1"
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
        'dtrec1
        '
        Me.dtrec1.Location = New System.Drawing.Point(147, 57)
        Me.dtrec1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.dtrec1.Name = "dtrec1"
        Me.dtrec1.Size = New System.Drawing.Size(68, 22)
        Me.dtrec1.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(144, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 16)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Dia recebimento 1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(289, 25)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "CADASTRO DE CARTÕES"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 16)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "BANDEIRA"
        '
        'cbcentrodereceita
        '
        Me.cbcentrodereceita.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcentrodereceita.FormattingEnabled = True
        Me.cbcentrodereceita.Location = New System.Drawing.Point(24, 118)
        Me.cbcentrodereceita.Name = "cbcentrodereceita"
        Me.cbcentrodereceita.Size = New System.Drawing.Size(315, 28)
        Me.cbcentrodereceita.TabIndex = 33
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 16)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "CENTRO DE RECEITA"
        '
        'cboperadora
        '
        Me.cboperadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboperadora.FormattingEnabled = True
        Me.cboperadora.Location = New System.Drawing.Point(24, 65)
        Me.cboperadora.Name = "cboperadora"
        Me.cboperadora.Size = New System.Drawing.Size(315, 28)
        Me.cboperadora.TabIndex = 31
        '
        'btnajugrava
        '
        Me.btnajugrava.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnajugrava.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnajugrava.Location = New System.Drawing.Point(27, 326)
        Me.btnajugrava.Name = "btnajugrava"
        Me.btnajugrava.Size = New System.Drawing.Size(141, 35)
        Me.btnajugrava.TabIndex = 30
        Me.btnajugrava.Text = "Grava"
        Me.btnajugrava.UseVisualStyleBackColor = False
        '
        'btnexclui
        '
        Me.btnexclui.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnexclui.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexclui.Location = New System.Drawing.Point(190, 326)
        Me.btnexclui.Name = "btnexclui"
        Me.btnexclui.Size = New System.Drawing.Size(141, 35)
        Me.btnexclui.TabIndex = 29
        Me.btnexclui.Text = "Exclui"
        Me.btnexclui.UseVisualStyleBackColor = False
        '
        'cadcartoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 401)
        Me.Controls.Add(Me.numcarencia)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbcentrodereceita)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboperadora)
        Me.Controls.Add(Me.btnajugrava)
        Me.Controls.Add(Me.btnexclui)
        Me.Name = "cadcartoes"
        Me.Text = "CADASTRO DE CARTÕES"
        CType(Me.numcarencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numero1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtrec1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents numcarencia As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents numero1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtrec1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbcentrodereceita As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboperadora As System.Windows.Forms.ComboBox
    Friend WithEvents btnajugrava As System.Windows.Forms.Button
    Friend WithEvents btnexclui As System.Windows.Forms.Button
End Class
