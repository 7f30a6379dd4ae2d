<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lotesabertos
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lotesabertos))
        Me.gradelote = New System.Windows.Forms.DataGridView()
        Me.dtfin = New System.Windows.Forms.DateTimePicker()
        Me.dtini = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.valor = New System.Windows.Forms.Label()
        Me.labeltotal = New System.Windows.Forms.Label()
        Me.gradedetalhes = New System.Windows.Forms.DataGridView()
        Me.qtd = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btvoltar = New System.Windows.Forms.Button()
        Me.labellote = New System.Windows.Forms.Label()
        Me.qtdlote = New System.Windows.Forms.Label()
        Me.lbdataini = New System.Windows.Forms.Label()
        Me.lbdatafin = New System.Windows.Forms.Label()
        Me.btmudar = New System.Windows.Forms.Button()
        Me.btremover = New System.Windows.Forms.Button()
        Me.valordetalhes = New System.Windows.Forms.Label()
        Me.labeldetalhes = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtcor = New System.Windows.Forms.Label()
        CType(Me.gradelote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradedetalhes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gradelote
        '
        Me.gradelote.AllowUserToAddRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gradelote.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.gradelote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gradelote.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradelote.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.gradelote.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gradelote.DefaultCellStyle = DataGridViewCellStyle3
        Me.gradelote.Location = New System.Drawing.Point(21, 65)
        Me.gradelote.Name = "gradelote"
        Me.gradelote.ReadOnly = True
        Me.gradelote.Size = New System.Drawing.Size(915, 302)
        Me.gradelote.TabIndex = 0
        '
        'dtfin
        '
        Me.dtfin.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtfin.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dtfin.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dtfin.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dtfin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtfin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfin.Location = New System.Drawing.Point(137, 34)
        Me.dtfin.Name = "dtfin"
        Me.dtfin.Size = New System.Drawing.Size(85, 21)
        Me.dtfin.TabIndex = 570
        '
        'dtini
        '
        Me.dtini.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtini.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dtini.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dtini.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dtini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtini.Location = New System.Drawing.Point(21, 34)
        Me.dtini.Name = "dtini"
        Me.dtini.Size = New System.Drawing.Size(85, 21)
        Me.dtini.TabIndex = 569
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(760, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 26)
        Me.Button1.TabIndex = 568
        Me.Button1.Text = "CONSULTAR"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'valor
        '
        Me.valor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.valor.AutoSize = True
        Me.valor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor.Location = New System.Drawing.Point(830, 390)
        Me.valor.Name = "valor"
        Me.valor.Size = New System.Drawing.Size(80, 24)
        Me.valor.TabIndex = 572
        Me.valor.Text = "R$ 0,00"
        '
        'labeltotal
        '
        Me.labeltotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labeltotal.AutoSize = True
        Me.labeltotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeltotal.Location = New System.Drawing.Point(769, 393)
        Me.labeltotal.Name = "labeltotal"
        Me.labeltotal.Size = New System.Drawing.Size(59, 20)
        Me.labeltotal.TabIndex = 571
        Me.labeltotal.Text = "Total :"
        '
        'gradedetalhes
        '
        Me.gradedetalhes.AllowUserToAddRows = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gradedetalhes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.gradedetalhes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gradedetalhes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradedetalhes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradedetalhes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.gradedetalhes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gradedetalhes.DefaultCellStyle = DataGridViewCellStyle6
        Me.gradedetalhes.Location = New System.Drawing.Point(21, 65)
        Me.gradedetalhes.Name = "gradedetalhes"
        Me.gradedetalhes.Size = New System.Drawing.Size(915, 302)
        Me.gradedetalhes.TabIndex = 573
        '
        'qtd
        '
        Me.qtd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.qtd.AutoSize = True
        Me.qtd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtd.Location = New System.Drawing.Point(25, 398)
        Me.qtd.Name = "qtd"
        Me.qtd.Size = New System.Drawing.Size(14, 15)
        Me.qtd.TabIndex = 575
        Me.qtd.Text = "0"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(42, 399)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 15)
        Me.Label14.TabIndex = 574
        Me.Label14.Text = "encontrado(s)"
        '
        'btvoltar
        '
        Me.btvoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btvoltar.Location = New System.Drawing.Point(575, 26)
        Me.btvoltar.Name = "btvoltar"
        Me.btvoltar.Size = New System.Drawing.Size(176, 26)
        Me.btvoltar.TabIndex = 576
        Me.btvoltar.Text = "VOLTAR"
        Me.btvoltar.UseVisualStyleBackColor = True
        '
        'labellote
        '
        Me.labellote.AutoSize = True
        Me.labellote.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labellote.Location = New System.Drawing.Point(22, 35)
        Me.labellote.Name = "labellote"
        Me.labellote.Size = New System.Drawing.Size(49, 19)
        Me.labellote.TabIndex = 577
        Me.labellote.Text = "Lote:"
        '
        'qtdlote
        '
        Me.qtdlote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.qtdlote.AutoSize = True
        Me.qtdlote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtdlote.ForeColor = System.Drawing.Color.LightCoral
        Me.qtdlote.Location = New System.Drawing.Point(23, 399)
        Me.qtdlote.Name = "qtdlote"
        Me.qtdlote.Size = New System.Drawing.Size(14, 15)
        Me.qtdlote.TabIndex = 578
        Me.qtdlote.Text = "0"
        '
        'lbdataini
        '
        Me.lbdataini.AutoSize = True
        Me.lbdataini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdataini.Location = New System.Drawing.Point(19, 9)
        Me.lbdataini.Name = "lbdataini"
        Me.lbdataini.Size = New System.Drawing.Size(69, 15)
        Me.lbdataini.TabIndex = 579
        Me.lbdataini.Text = "Data inicial"
        '
        'lbdatafin
        '
        Me.lbdatafin.AutoSize = True
        Me.lbdatafin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdatafin.Location = New System.Drawing.Point(134, 9)
        Me.lbdatafin.Name = "lbdatafin"
        Me.lbdatafin.Size = New System.Drawing.Size(60, 15)
        Me.lbdatafin.TabIndex = 580
        Me.lbdatafin.Text = "Data final"
        '
        'btmudar
        '
        Me.btmudar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btmudar.Location = New System.Drawing.Point(564, 381)
        Me.btmudar.Name = "btmudar"
        Me.btmudar.Size = New System.Drawing.Size(176, 26)
        Me.btmudar.TabIndex = 582
        Me.btmudar.Text = "MUDAR LOTE"
        Me.btmudar.UseVisualStyleBackColor = True
        Me.btmudar.Visible = False
        '
        'btremover
        '
        Me.btremover.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btremover.Location = New System.Drawing.Point(382, 381)
        Me.btremover.Name = "btremover"
        Me.btremover.Size = New System.Drawing.Size(176, 26)
        Me.btremover.TabIndex = 581
        Me.btremover.Text = "REMOVER"
        Me.btremover.UseVisualStyleBackColor = True
        Me.btremover.Visible = False
        '
        'valordetalhes
        '
        Me.valordetalhes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.valordetalhes.AutoSize = True
        Me.valordetalhes.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valordetalhes.Location = New System.Drawing.Point(830, 386)
        Me.valordetalhes.Name = "valordetalhes"
        Me.valordetalhes.Size = New System.Drawing.Size(80, 24)
        Me.valordetalhes.TabIndex = 584
        Me.valordetalhes.Text = "R$ 0,00"
        '
        'labeldetalhes
        '
        Me.labeldetalhes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labeldetalhes.AutoSize = True
        Me.labeldetalhes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeldetalhes.Location = New System.Drawing.Point(769, 388)
        Me.labeldetalhes.Name = "labeldetalhes"
        Me.labeldetalhes.Size = New System.Drawing.Size(59, 20)
        Me.labeldetalhes.TabIndex = 583
        Me.labeldetalhes.Text = "Total :"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(19, 370)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(176, 26)
        Me.Button2.TabIndex = 585
        Me.Button2.Text = "IMPRIMIR"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'txtcor
        '
        Me.txtcor.AutoSize = True
        Me.txtcor.Location = New System.Drawing.Point(309, 27)
        Me.txtcor.Name = "txtcor"
        Me.txtcor.Size = New System.Drawing.Size(39, 13)
        Me.txtcor.TabIndex = 586
        Me.txtcor.Text = "Label1"
        Me.txtcor.Visible = False
        '
        'lotesabertos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 419)
        Me.Controls.Add(Me.txtcor)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.valordetalhes)
        Me.Controls.Add(Me.labeldetalhes)
        Me.Controls.Add(Me.btmudar)
        Me.Controls.Add(Me.btremover)
        Me.Controls.Add(Me.lbdatafin)
        Me.Controls.Add(Me.lbdataini)
        Me.Controls.Add(Me.qtdlote)
        Me.Controls.Add(Me.btvoltar)
        Me.Controls.Add(Me.qtd)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.valor)
        Me.Controls.Add(Me.labeltotal)
        Me.Controls.Add(Me.dtfin)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dtini)
        Me.Controls.Add(Me.labellote)
        Me.Controls.Add(Me.gradelote)
        Me.Controls.Add(Me.gradedetalhes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "lotesabertos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lotes Abertos"
        CType(Me.gradelote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradedetalhes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gradelote As System.Windows.Forms.DataGridView
    Friend WithEvents dtfin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtini As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents valor As System.Windows.Forms.Label
    Friend WithEvents labeltotal As System.Windows.Forms.Label
    Friend WithEvents gradedetalhes As System.Windows.Forms.DataGridView
    Friend WithEvents qtd As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btvoltar As System.Windows.Forms.Button
    Friend WithEvents labellote As System.Windows.Forms.Label
    Friend WithEvents qtdlote As System.Windows.Forms.Label
    Friend WithEvents lbdataini As System.Windows.Forms.Label
    Friend WithEvents lbdatafin As System.Windows.Forms.Label
    Friend WithEvents btmudar As System.Windows.Forms.Button
    Friend WithEvents btremover As System.Windows.Forms.Button
    Friend WithEvents valordetalhes As System.Windows.Forms.Label
    Friend WithEvents labeldetalhes As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtcor As System.Windows.Forms.Label
End Class
