<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Balanco_caixa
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Balanco_caixa))
        Me.grdbalanco = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnlimpa = New System.Windows.Forms.Button()
        Me.btnpes = New System.Windows.Forms.Button()
        Me.Datafim = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.sfiltro = New System.Windows.Forms.RadioButton()
        Me.cheque = New System.Windows.Forms.RadioButton()
        Me.cartao = New System.Windows.Forms.RadioButton()
        Me.rdndin = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbocartao = New System.Windows.Forms.ComboBox()
        Me.analitico = New System.Windows.Forms.RadioButton()
        Me.geral = New System.Windows.Forms.RadioButton()
        Me.total = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.vis1 = New System.Windows.Forms.Label()
        Me.vis2 = New System.Windows.Forms.Label()
        Me.vis22 = New System.Windows.Forms.Label()
        Me.vis11 = New System.Windows.Forms.Label()
        CType(Me.grdbalanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdbalanco
        '
        Me.grdbalanco.AllowUserToAddRows = False
        Me.grdbalanco.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdbalanco.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.grdbalanco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdbalanco.GridColor = System.Drawing.Color.Thistle
        Me.grdbalanco.Location = New System.Drawing.Point(12, 155)
        Me.grdbalanco.Name = "grdbalanco"
        Me.grdbalanco.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdbalanco.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdbalanco.Size = New System.Drawing.Size(705, 420)
        Me.grdbalanco.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.chart1
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(604, 81)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 59)
        Me.Button2.TabIndex = 521
        Me.Button2.Text = "&Gráfico"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.print2
        Me.Button1.Location = New System.Drawing.Point(487, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 59)
        Me.Button1.TabIndex = 520
        Me.Button1.Text = "&Imprimir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnlimpa
        '
        Me.btnlimpa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlimpa.Image = My.Resources.Resources.limpa4
        Me.btnlimpa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnlimpa.Location = New System.Drawing.Point(370, 81)
        Me.btnlimpa.Name = "btnlimpa"
        Me.btnlimpa.Size = New System.Drawing.Size(113, 59)
        Me.btnlimpa.TabIndex = 18
        Me.btnlimpa.Text = "&Limpar"
        Me.btnlimpa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnlimpa.UseVisualStyleBackColor = True
        '
        'btnpes
        '
        Me.btnpes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpes.Image = My.Resources.Resources.lupa2
        Me.btnpes.Location = New System.Drawing.Point(251, 81)
        Me.btnpes.Name = "btnpes"
        Me.btnpes.Size = New System.Drawing.Size(113, 59)
        Me.btnpes.TabIndex = 17
        Me.btnpes.Text = "&Pesquisar"
        Me.btnpes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnpes.UseVisualStyleBackColor = True
        '
        'Datafim
        '
        Me.Datafim.CalendarForeColor = System.Drawing.Color.Indigo
        Me.Datafim.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.Datafim.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.Datafim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datafim.Location = New System.Drawing.Point(77, 119)
        Me.Datafim.Name = "Datafim"
        Me.Datafim.Size = New System.Drawing.Size(96, 20)
        Me.Datafim.TabIndex = 16
        '
        'dataini
        '
        Me.dataini.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dataini.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dataini.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataini.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(76, 81)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(96, 20)
        Me.dataini.TabIndex = 15
        '
        'sfiltro
        '
        Me.sfiltro.AutoSize = True
        Me.sfiltro.BackColor = System.Drawing.Color.Transparent
        Me.sfiltro.Checked = True
        Me.sfiltro.Location = New System.Drawing.Point(23, 39)
        Me.sfiltro.Name = "sfiltro"
        Me.sfiltro.Size = New System.Drawing.Size(71, 17)
        Me.sfiltro.TabIndex = 530
        Me.sfiltro.TabStop = True
        Me.sfiltro.Text = "Sem Filtro"
        Me.sfiltro.UseVisualStyleBackColor = False
        '
        'cheque
        '
        Me.cheque.AutoSize = True
        Me.cheque.BackColor = System.Drawing.Color.Transparent
        Me.cheque.Location = New System.Drawing.Point(269, 39)
        Me.cheque.Name = "cheque"
        Me.cheque.Size = New System.Drawing.Size(62, 17)
        Me.cheque.TabIndex = 2
        Me.cheque.Text = "Cheque"
        Me.cheque.UseVisualStyleBackColor = False
        '
        'cartao
        '
        Me.cartao.AutoSize = True
        Me.cartao.BackColor = System.Drawing.Color.Transparent
        Me.cartao.Location = New System.Drawing.Point(192, 39)
        Me.cartao.Name = "cartao"
        Me.cartao.Size = New System.Drawing.Size(56, 17)
        Me.cartao.TabIndex = 1
        Me.cartao.Text = "Cartão"
        Me.cartao.UseVisualStyleBackColor = False
        '
        'rdndin
        '
        Me.rdndin.AutoSize = True
        Me.rdndin.BackColor = System.Drawing.Color.Transparent
        Me.rdndin.Location = New System.Drawing.Point(109, 39)
        Me.rdndin.Name = "rdndin"
        Me.rdndin.Size = New System.Drawing.Size(64, 17)
        Me.rdndin.TabIndex = 0
        Me.rdndin.Text = "Dinheiro"
        Me.rdndin.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cbocartao)
        Me.GroupBox2.Location = New System.Drawing.Point(346, 21)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(165, 44)
        Me.GroupBox2.TabIndex = 530
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Escolha o Cartão"
        Me.GroupBox2.Visible = False
        '
        'cbocartao
        '
        Me.cbocartao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocartao.FormattingEnabled = True
        Me.cbocartao.Items.AddRange(New Object() {"Todos", "Visa Debito", "Visa Credito", "Mastercard", "Mastercard Credito", "Mastercard Debito", "RedeShop", "Dinners", "American", "Hiper Card", "Maestro Debito", "Maestro Credito"})
        Me.cbocartao.Location = New System.Drawing.Point(8, 17)
        Me.cbocartao.Name = "cbocartao"
        Me.cbocartao.Size = New System.Drawing.Size(151, 21)
        Me.cbocartao.TabIndex = 0
        '
        'analitico
        '
        Me.analitico.AutoSize = True
        Me.analitico.BackColor = System.Drawing.Color.Transparent
        Me.analitico.Location = New System.Drawing.Point(81, 3)
        Me.analitico.Name = "analitico"
        Me.analitico.Size = New System.Drawing.Size(67, 17)
        Me.analitico.TabIndex = 533
        Me.analitico.Text = "Analítico"
        Me.analitico.UseVisualStyleBackColor = False
        '
        'geral
        '
        Me.geral.AutoSize = True
        Me.geral.BackColor = System.Drawing.Color.Transparent
        Me.geral.Checked = True
        Me.geral.Location = New System.Drawing.Point(7, 3)
        Me.geral.Name = "geral"
        Me.geral.Size = New System.Drawing.Size(50, 17)
        Me.geral.TabIndex = 532
        Me.geral.TabStop = True
        Me.geral.Text = "Geral"
        Me.geral.UseVisualStyleBackColor = False
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.Location = New System.Drawing.Point(604, 590)
        Me.total.Name = "total"
        Me.total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total.Size = New System.Drawing.Size(49, 24)
        Me.total.TabIndex = 533
        Me.total.Text = "0,00"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.analitico)
        Me.Panel1.Controls.Add(Me.geral)
        Me.Panel1.Location = New System.Drawing.Point(544, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(151, 26)
        Me.Panel1.TabIndex = 534
        '
        'vis1
        '
        Me.vis1.AutoSize = True
        Me.vis1.BackColor = System.Drawing.Color.Transparent
        Me.vis1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis1.Location = New System.Drawing.Point(142, 591)
        Me.vis1.Name = "vis1"
        Me.vis1.Size = New System.Drawing.Size(62, 24)
        Me.vis1.TabIndex = 563
        Me.vis1.Text = "Total:"
        Me.vis1.Visible = False
        '
        'vis2
        '
        Me.vis2.AutoSize = True
        Me.vis2.BackColor = System.Drawing.Color.Transparent
        Me.vis2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis2.Location = New System.Drawing.Point(316, 590)
        Me.vis2.Name = "vis2"
        Me.vis2.Size = New System.Drawing.Size(114, 24)
        Me.vis2.TabIndex = 562
        Me.vis2.Text = "Descontos:"
        Me.vis2.Visible = False
        '
        'vis22
        '
        Me.vis22.AutoSize = True
        Me.vis22.BackColor = System.Drawing.Color.Transparent
        Me.vis22.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.vis22.Location = New System.Drawing.Point(429, 594)
        Me.vis22.Name = "vis22"
        Me.vis22.Size = New System.Drawing.Size(67, 19)
        Me.vis22.TabIndex = 561
        Me.vis22.Text = "R$ 0,00"
        Me.vis22.Visible = False
        '
        'vis11
        '
        Me.vis11.AutoSize = True
        Me.vis11.BackColor = System.Drawing.Color.Transparent
        Me.vis11.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.vis11.Location = New System.Drawing.Point(202, 595)
        Me.vis11.Name = "vis11"
        Me.vis11.Size = New System.Drawing.Size(67, 19)
        Me.vis11.TabIndex = 560
        Me.vis11.Text = "R$ 0,00"
        Me.vis11.Visible = False
        '
        'Balanco_caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundibalanco
        Me.ClientSize = New System.Drawing.Size(729, 631)
        Me.Controls.Add(Me.vis1)
        Me.Controls.Add(Me.vis2)
        Me.Controls.Add(Me.vis22)
        Me.Controls.Add(Me.vis11)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnlimpa)
        Me.Controls.Add(Me.btnpes)
        Me.Controls.Add(Me.sfiltro)
        Me.Controls.Add(Me.Datafim)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.cheque)
        Me.Controls.Add(Me.dataini)
        Me.Controls.Add(Me.cartao)
        Me.Controls.Add(Me.rdndin)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grdbalanco)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(745, 670)
        Me.MinimumSize = New System.Drawing.Size(745, 670)
        Me.Name = "Balanco_caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Balanço por periodo"
        CType(Me.grdbalanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdbalanco As System.Windows.Forms.DataGridView
    Friend WithEvents btnlimpa As System.Windows.Forms.Button
    Friend WithEvents btnpes As System.Windows.Forms.Button
    Friend WithEvents Datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents sfiltro As System.Windows.Forms.RadioButton
    Friend WithEvents cheque As System.Windows.Forms.RadioButton
    Friend WithEvents cartao As System.Windows.Forms.RadioButton
    Friend WithEvents rdndin As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbocartao As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents analitico As System.Windows.Forms.RadioButton
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents vis1 As System.Windows.Forms.Label
    Friend WithEvents vis2 As System.Windows.Forms.Label
    Friend WithEvents vis22 As System.Windows.Forms.Label
    Friend WithEvents vis11 As System.Windows.Forms.Label
End Class
