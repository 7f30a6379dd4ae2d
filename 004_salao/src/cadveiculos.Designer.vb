<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cadveiculos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadveiculos))
        Me.ckdoc = New System.Windows.Forms.CheckBox()
        Me.veiculo = New System.Windows.Forms.TextBox()
        Me.modelo = New System.Windows.Forms.TextBox()
        Me.ano = New System.Windows.Forms.TextBox()
        Me.chassi = New System.Windows.Forms.TextBox()
        Me.renavam = New System.Windows.Forms.TextBox()
        Me.placa = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CANCELARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.idveiculo = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ckdoc
        '
        Me.ckdoc.AutoSize = True
        Me.ckdoc.BackColor = System.Drawing.Color.Transparent
        Me.ckdoc.Location = New System.Drawing.Point(89, 235)
        Me.ckdoc.Name = "ckdoc"
        Me.ckdoc.Size = New System.Drawing.Size(146, 17)
        Me.ckdoc.TabIndex = 6
        Me.ckdoc.Text = "Documento Regularizado"
        Me.ckdoc.UseVisualStyleBackColor = False
        '
        'veiculo
        '
        Me.veiculo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.veiculo.Location = New System.Drawing.Point(89, 30)
        Me.veiculo.Name = "veiculo"
        Me.veiculo.Size = New System.Drawing.Size(182, 25)
        Me.veiculo.TabIndex = 1
        '
        'modelo
        '
        Me.modelo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modelo.Location = New System.Drawing.Point(89, 72)
        Me.modelo.Name = "modelo"
        Me.modelo.Size = New System.Drawing.Size(182, 25)
        Me.modelo.TabIndex = 2
        '
        'ano
        '
        Me.ano.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ano.Location = New System.Drawing.Point(89, 113)
        Me.ano.Name = "ano"
        Me.ano.Size = New System.Drawing.Size(182, 25)
        Me.ano.TabIndex = 3
        '
        'chassi
        '
        Me.chassi.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chassi.Location = New System.Drawing.Point(89, 198)
        Me.chassi.Name = "chassi"
        Me.chassi.Size = New System.Drawing.Size(182, 25)
        Me.chassi.TabIndex = 5
        '
        'renavam
        '
        Me.renavam.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.renavam.Location = New System.Drawing.Point(89, 154)
        Me.renavam.Name = "renavam"
        Me.renavam.Size = New System.Drawing.Size(182, 25)
        Me.renavam.TabIndex = 4
        '
        'placa
        '
        Me.placa.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.placa.Location = New System.Drawing.Point(89, 269)
        Me.placa.Name = "placa"
        Me.placa.Size = New System.Drawing.Size(182, 25)
        Me.placa.TabIndex = 7
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CANCELARToolStripMenuItem, Me.PesquisarToolStripMenuItem, Me.SalvarToolStripMenuItem, Me.RemoverToolStripMenuItem, Me.NovoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 313)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(552, 24)
        Me.MenuStrip1.TabIndex = 13
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CANCELARToolStripMenuItem
        '
        Me.CANCELARToolStripMenuItem.Name = "CANCELARToolStripMenuItem"
        Me.CANCELARToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.CANCELARToolStripMenuItem.Text = "CANCELAR"
        '
        'PesquisarToolStripMenuItem
        '
        Me.PesquisarToolStripMenuItem.Name = "PesquisarToolStripMenuItem"
        Me.PesquisarToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.PesquisarToolStripMenuItem.Text = "PESQUISAR"
        '
        'SalvarToolStripMenuItem
        '
        Me.SalvarToolStripMenuItem.Name = "SalvarToolStripMenuItem"
        Me.SalvarToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.SalvarToolStripMenuItem.Text = "GRAVAR"
        '
        'RemoverToolStripMenuItem
        '
        Me.RemoverToolStripMenuItem.Name = "RemoverToolStripMenuItem"
        Me.RemoverToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.RemoverToolStripMenuItem.Text = "REMOVER"
        '
        'NovoToolStripMenuItem
        '
        Me.NovoToolStripMenuItem.Name = "NovoToolStripMenuItem"
        Me.NovoToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.NovoToolStripMenuItem.Text = "NOVO"
        '
        'idveiculo
        '
        Me.idveiculo.Location = New System.Drawing.Point(268, 4)
        Me.idveiculo.Name = "idveiculo"
        Me.idveiculo.Size = New System.Drawing.Size(74, 20)
        Me.idveiculo.TabIndex = 14
        Me.idveiculo.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.utilitario
        Me.PictureBox1.Location = New System.Drawing.Point(280, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(260, 259)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'cadveiculos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.fundocadveiculo
        Me.ClientSize = New System.Drawing.Size(552, 337)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.idveiculo)
        Me.Controls.Add(Me.placa)
        Me.Controls.Add(Me.renavam)
        Me.Controls.Add(Me.chassi)
        Me.Controls.Add(Me.ano)
        Me.Controls.Add(Me.modelo)
        Me.Controls.Add(Me.veiculo)
        Me.Controls.Add(Me.ckdoc)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "cadveiculos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CADASTRO DE VEÍCULOS"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ckdoc As System.Windows.Forms.CheckBox
    Friend WithEvents veiculo As System.Windows.Forms.TextBox
    Friend WithEvents modelo As System.Windows.Forms.TextBox
    Friend WithEvents ano As System.Windows.Forms.TextBox
    Friend WithEvents chassi As System.Windows.Forms.TextBox
    Friend WithEvents renavam As System.Windows.Forms.TextBox
    Friend WithEvents placa As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PesquisarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents idveiculo As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CANCELARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
