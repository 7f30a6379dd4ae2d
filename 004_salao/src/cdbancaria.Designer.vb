<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cdbancaria
    Inherits System.Windows.Forms.Form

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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cdbancaria))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbbanco = New System.Windows.Forms.ComboBox()
        Me.txtagencia = New System.Windows.Forms.TextBox()
        Me.txtconta = New System.Windows.Forms.TextBox()
        Me.txtdigito = New System.Windows.Forms.TextBox()
        Me.txtchave = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnajugrava = New System.Windows.Forms.Button()
        Me.btnexclui = New System.Windows.Forms.Button()
        Me.idbanco = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(274, 25)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "CADASTRO DE CONTAS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "BANCO /  NOME"
        '
        'cbbanco
        '
        Me.cbbanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbbanco.FormattingEnabled = True
        Me.cbbanco.Location = New System.Drawing.Point(26, 95)
        Me.cbbanco.Name = "cbbanco"
        Me.cbbanco.Size = New System.Drawing.Size(315, 28)
        Me.cbbanco.TabIndex = 5
        '
        'txtagencia
        '
        Me.txtagencia.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtagencia.Location = New System.Drawing.Point(26, 177)
        Me.txtagencia.Multiline = True
        Me.txtagencia.Name = "txtagencia"
        Me.txtagencia.Size = New System.Drawing.Size(104, 26)
        Me.txtagencia.TabIndex = 22
        '
        'txtconta
        '
        Me.txtconta.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtconta.Location = New System.Drawing.Point(141, 177)
        Me.txtconta.Multiline = True
        Me.txtconta.Name = "txtconta"
        Me.txtconta.Size = New System.Drawing.Size(137, 26)
        Me.txtconta.TabIndex = 25
        '
        'txtdigito
        '
        Me.txtdigito.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdigito.Location = New System.Drawing.Point(292, 177)
        Me.txtdigito.Multiline = True
        Me.txtdigito.Name = "txtdigito"
        Me.txtdigito.Size = New System.Drawing.Size(48, 26)
        Me.txtdigito.TabIndex = 30
        '
        'txtchave
        '
        Me.txtchave.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchave.Location = New System.Drawing.Point(26, 259)
        Me.txtchave.Multiline = True
        Me.txtchave.Name = "txtchave"
        Me.txtchave.Size = New System.Drawing.Size(137, 26)
        Me.txtchave.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "AGENCIA"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(141, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "CONTA:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(286, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "DIG."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(26, 238)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 16)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "CHAVE PIX"
        '
        'btnajugrava
        '
        Me.btnajugrava.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnajugrava.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnajugrava.Location = New System.Drawing.Point(258, 337)
        Me.btnajugrava.Name = "btnajugrava"
        Me.btnajugrava.Size = New System.Drawing.Size(86, 35)
        Me.btnajugrava.TabIndex = 50
        Me.btnajugrava.Text = "Grava"
        Me.btnajugrava.UseVisualStyleBackColor = False
        '
        'btnexclui
        '
        Me.btnexclui.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnexclui.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexclui.Location = New System.Drawing.Point(26, 337)
        Me.btnexclui.Name = "btnexclui"
        Me.btnexclui.Size = New System.Drawing.Size(86, 35)
        Me.btnexclui.TabIndex = 40
        Me.btnexclui.Text = "Exclui"
        Me.btnexclui.UseVisualStyleBackColor = False
        '
        'idbanco
        '
        Me.idbanco.AutoSize = True
        Me.idbanco.Location = New System.Drawing.Point(12, 19)
        Me.idbanco.Name = "idbanco"
        Me.idbanco.Size = New System.Drawing.Size(0, 13)
        Me.idbanco.TabIndex = 51
        Me.idbanco.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(143, 337)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 35)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Novo"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cdbancaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 395)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.idbanco)
        Me.Controls.Add(Me.btnajugrava)
        Me.Controls.Add(Me.btnexclui)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtchave)
        Me.Controls.Add(Me.txtdigito)
        Me.Controls.Add(Me.txtconta)
        Me.Controls.Add(Me.txtagencia)
        Me.Controls.Add(Me.cbbanco)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(389, 434)
        Me.MinimumSize = New System.Drawing.Size(389, 434)
        Me.Name = "cdbancaria"
        Me.Text = "CADASTRO DE CONTAS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbbanco As System.Windows.Forms.ComboBox
    Friend WithEvents txtagencia As System.Windows.Forms.TextBox
    Friend WithEvents txtconta As System.Windows.Forms.TextBox
    Friend WithEvents txtdigito As System.Windows.Forms.TextBox
    Friend WithEvents txtchave As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnajugrava As System.Windows.Forms.Button
    Friend WithEvents btnexclui As System.Windows.Forms.Button
    Friend WithEvents idbanco As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
