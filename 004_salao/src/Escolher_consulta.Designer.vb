<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Escolher_consulta
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Escolher_consulta))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Clientes = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.funcionario = New System.Windows.Forms.RadioButton()
        Me.Produto = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.fundo4
        Me.GroupBox1.Controls.Add(Me.Clientes)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.funcionario)
        Me.GroupBox1.Controls.Add(Me.Produto)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 222)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Escolha a Consulta"
        '
        'Clientes
        '
        Me.Clientes.AutoSize = True
        Me.Clientes.BackgroundImage = CType(resources.GetObject("Clientes.BackgroundImage"), System.Drawing.Image)
        Me.Clientes.Checked = True
        Me.Clientes.Location = New System.Drawing.Point(55, 30)
        Me.Clientes.Name = "Clientes"
        Me.Clientes.Size = New System.Drawing.Size(62, 17)
        Me.Clientes.TabIndex = 5
        Me.Clientes.TabStop = True
        Me.Clientes.Text = "Clientes"
        Me.Clientes.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(55, 186)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'funcionario
        '
        Me.funcionario.AutoSize = True
        Me.funcionario.BackgroundImage = CType(resources.GetObject("funcionario.BackgroundImage"), System.Drawing.Image)
        Me.funcionario.Location = New System.Drawing.Point(55, 131)
        Me.funcionario.Name = "funcionario"
        Me.funcionario.Size = New System.Drawing.Size(80, 17)
        Me.funcionario.TabIndex = 1
        Me.funcionario.Text = "Funcionário"
        Me.funcionario.UseVisualStyleBackColor = True
        '
        'Produto
        '
        Me.Produto.AutoSize = True
        Me.Produto.BackgroundImage = CType(resources.GetObject("Produto.BackgroundImage"), System.Drawing.Image)
        Me.Produto.Location = New System.Drawing.Point(55, 79)
        Me.Produto.Name = "Produto"
        Me.Produto.Size = New System.Drawing.Size(62, 17)
        Me.Produto.TabIndex = 0
        Me.Produto.Text = "Produto"
        Me.Produto.UseVisualStyleBackColor = True
        '
        'Escolher_consulta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundo4
        Me.ClientSize = New System.Drawing.Size(215, 241)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(231, 279)
        Me.Name = "Escolher_consulta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolher Consulta"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Clientes As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents funcionario As System.Windows.Forms.RadioButton
    Friend WithEvents Produto As System.Windows.Forms.RadioButton
End Class
