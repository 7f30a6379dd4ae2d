<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cadcondutores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadcondutores))
        Me.nome = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CANCELARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.habilitacao = New System.Windows.Forms.TextBox()
        Me.categoria = New System.Windows.Forms.ComboBox()
        Me.vencimento = New System.Windows.Forms.DateTimePicker()
        Me.idcondutor = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.idpro = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nome
        '
        Me.nome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome.Location = New System.Drawing.Point(86, 81)
        Me.nome.Name = "nome"
        Me.nome.Size = New System.Drawing.Size(298, 22)
        Me.nome.TabIndex = 3
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CANCELARToolStripMenuItem, Me.PesquisarToolStripMenuItem, Me.SalvarToolStripMenuItem, Me.RemoverToolStripMenuItem, Me.NovoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 276)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(467, 24)
        Me.MenuStrip1.TabIndex = 14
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
        'habilitacao
        '
        Me.habilitacao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.habilitacao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.habilitacao.Location = New System.Drawing.Point(86, 132)
        Me.habilitacao.Name = "habilitacao"
        Me.habilitacao.Size = New System.Drawing.Size(214, 22)
        Me.habilitacao.TabIndex = 16
        '
        'categoria
        '
        Me.categoria.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.categoria.FormattingEnabled = True
        Me.categoria.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "ACC", "Motor-Casa"})
        Me.categoria.Location = New System.Drawing.Point(86, 179)
        Me.categoria.Name = "categoria"
        Me.categoria.Size = New System.Drawing.Size(214, 24)
        Me.categoria.TabIndex = 17
        Me.categoria.Text = "Selecione"
        '
        'vencimento
        '
        Me.vencimento.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vencimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.vencimento.Location = New System.Drawing.Point(86, 232)
        Me.vencimento.Name = "vencimento"
        Me.vencimento.Size = New System.Drawing.Size(214, 22)
        Me.vencimento.TabIndex = 18
        Me.vencimento.Value = New Date(2016, 7, 5, 9, 33, 27, 0)
        '
        'idcondutor
        '
        Me.idcondutor.Location = New System.Drawing.Point(12, 50)
        Me.idcondutor.Name = "idcondutor"
        Me.idcondutor.Size = New System.Drawing.Size(53, 20)
        Me.idcondutor.TabIndex = 19
        Me.idcondutor.Visible = False
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button2.Location = New System.Drawing.Point(48, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 27)
        Me.Button2.TabIndex = 20
        Me.Button2.UseVisualStyleBackColor = True
        '
        'idpro
        '
        Me.idpro.Location = New System.Drawing.Point(138, 50)
        Me.idpro.Name = "idpro"
        Me.idpro.Size = New System.Drawing.Size(53, 20)
        Me.idpro.TabIndex = 21
        Me.idpro.Visible = False
        '
        'cadcondutores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.FUNDOCONDUTORES_fw
        Me.ClientSize = New System.Drawing.Size(467, 300)
        Me.Controls.Add(Me.idpro)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.idcondutor)
        Me.Controls.Add(Me.vencimento)
        Me.Controls.Add(Me.categoria)
        Me.Controls.Add(Me.habilitacao)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.nome)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(518, 339)
        Me.Name = "cadcondutores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Condutores"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nome As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CANCELARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents habilitacao As System.Windows.Forms.TextBox
    Friend WithEvents categoria As System.Windows.Forms.ComboBox
    Friend WithEvents vencimento As System.Windows.Forms.DateTimePicker
    Friend WithEvents idcondutor As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents idpro As System.Windows.Forms.TextBox
End Class
