<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rel_Clientes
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rel_Clientes))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.txttelefone = New System.Windows.Forms.MaskedTextBox
        Me.TxtCampo = New System.Windows.Forms.TextBox
        Me.DgdGrade = New System.Windows.Forms.DataGridView
        Me.aniversaio = New System.Windows.Forms.RadioButton
        Me.servico = New System.Windows.Forms.RadioButton
        Me.semfiltro = New System.Windows.Forms.RadioButton
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Cachedrelproduto1 = New salao.Cachedrelproduto
        Me.dataini = New System.Windows.Forms.NumericUpDown
        Me.datafim = New System.Windows.Forms.NumericUpDown
        Me.Cachedrelproduto2 = New salao.Cachedrelproduto
        Me.picrelclientes = New System.Windows.Forms.PictureBox
        CType(Me.DgdGrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datafim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picrelclientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.print
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(496, 414)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(163, 51)
        Me.Button2.TabIndex = 276
        Me.Button2.Text = "&Imprimir Relatório"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.consulta
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(288, 414)
        Me.Button1.MaximumSize = New System.Drawing.Size(163, 51)
        Me.Button1.MinimumSize = New System.Drawing.Size(163, 51)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(163, 51)
        Me.Button1.TabIndex = 275
        Me.Button1.Text = "Consulta Geral "
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txttelefone
        '
        Me.txttelefone.Location = New System.Drawing.Point(624, 3)
        Me.txttelefone.Mask = "(99) 0000-0000"
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Size = New System.Drawing.Size(113, 20)
        Me.txttelefone.TabIndex = 274
        Me.txttelefone.Text = "11"
        '
        'TxtCampo
        '
        Me.TxtCampo.Location = New System.Drawing.Point(14, 53)
        Me.TxtCampo.Name = "TxtCampo"
        Me.TxtCampo.Size = New System.Drawing.Size(310, 20)
        Me.TxtCampo.TabIndex = 271
        '
        'DgdGrade
        '
        Me.DgdGrade.AllowUserToResizeColumns = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LemonChiffon
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DgdGrade.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgdGrade.BackgroundColor = System.Drawing.Color.Thistle
        Me.DgdGrade.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgdGrade.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgdGrade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgdGrade.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.DgdGrade.GridColor = System.Drawing.Color.Thistle
        Me.DgdGrade.Location = New System.Drawing.Point(11, 86)
        Me.DgdGrade.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.DgdGrade.MultiSelect = False
        Me.DgdGrade.Name = "DgdGrade"
        Me.DgdGrade.ReadOnly = True
        Me.DgdGrade.Size = New System.Drawing.Size(921, 318)
        Me.DgdGrade.TabIndex = 273
        '
        'aniversaio
        '
        Me.aniversaio.AutoSize = True
        Me.aniversaio.BackColor = System.Drawing.Color.Transparent
        Me.aniversaio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aniversaio.Location = New System.Drawing.Point(538, 54)
        Me.aniversaio.Name = "aniversaio"
        Me.aniversaio.Size = New System.Drawing.Size(85, 19)
        Me.aniversaio.TabIndex = 279
        Me.aniversaio.TabStop = True
        Me.aniversaio.Text = "Aniversário"
        Me.aniversaio.UseVisualStyleBackColor = False
        '
        'servico
        '
        Me.servico.AutoSize = True
        Me.servico.BackColor = System.Drawing.Color.Transparent
        Me.servico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servico.Location = New System.Drawing.Point(401, 54)
        Me.servico.Name = "servico"
        Me.servico.Size = New System.Drawing.Size(136, 19)
        Me.servico.TabIndex = 1
        Me.servico.TabStop = True
        Me.servico.Text = "Serviços Realizados"
        Me.servico.UseVisualStyleBackColor = False
        '
        'semfiltro
        '
        Me.semfiltro.AutoSize = True
        Me.semfiltro.BackColor = System.Drawing.Color.Transparent
        Me.semfiltro.Checked = True
        Me.semfiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.semfiltro.Location = New System.Drawing.Point(343, 53)
        Me.semfiltro.Name = "semfiltro"
        Me.semfiltro.Size = New System.Drawing.Size(55, 19)
        Me.semfiltro.TabIndex = 0
        Me.semfiltro.TabStop = True
        Me.semfiltro.Text = "Geral"
        Me.semfiltro.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.lupamenor
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(847, 48)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 26)
        Me.Button3.TabIndex = 280
        Me.Button3.Text = "Pesquisar"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(784, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 280
        Me.Label3.Text = "a"
        '
        'dataini
        '
        Me.dataini.Location = New System.Drawing.Point(743, 52)
        Me.dataini.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.dataini.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(35, 20)
        Me.dataini.TabIndex = 281
        Me.dataini.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'datafim
        '
        Me.datafim.Location = New System.Drawing.Point(805, 53)
        Me.datafim.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.datafim.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.datafim.Name = "datafim"
        Me.datafim.Size = New System.Drawing.Size(35, 20)
        Me.datafim.TabIndex = 282
        Me.datafim.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'picrelclientes
        '
        Me.picrelclientes.BackColor = System.Drawing.Color.Transparent
        Me.picrelclientes.BackgroundImage = My.Resources.Resources.fundotira
        Me.picrelclientes.Location = New System.Drawing.Point(637, 46)
        Me.picrelclientes.Name = "picrelclientes"
        Me.picrelclientes.Size = New System.Drawing.Size(297, 31)
        Me.picrelclientes.TabIndex = 283
        Me.picrelclientes.TabStop = False
        '
        'Rel_Clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImage = My.Resources.Resources.relclientes1
        Me.ClientSize = New System.Drawing.Size(934, 468)
        Me.Controls.Add(Me.datafim)
        Me.Controls.Add(Me.dataini)
        Me.Controls.Add(Me.aniversaio)
        Me.Controls.Add(Me.servico)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.semfiltro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txttelefone)
        Me.Controls.Add(Me.TxtCampo)
        Me.Controls.Add(Me.DgdGrade)
        Me.Controls.Add(Me.picrelclientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(950, 507)
        Me.Name = "Rel_Clientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Clientes"
        CType(Me.DgdGrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datafim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picrelclientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txttelefone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtCampo As System.Windows.Forms.TextBox
    Friend WithEvents DgdGrade As System.Windows.Forms.DataGridView
    Friend WithEvents servico As System.Windows.Forms.RadioButton
    Friend WithEvents semfiltro As System.Windows.Forms.RadioButton
    Friend WithEvents aniversaio As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Cachedrelproduto1 As salao.Cachedrelproduto
    Friend WithEvents dataini As System.Windows.Forms.NumericUpDown
    Friend WithEvents datafim As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cachedrelproduto2 As salao.Cachedrelproduto
    Friend WithEvents picrelclientes As System.Windows.Forms.PictureBox
End Class
