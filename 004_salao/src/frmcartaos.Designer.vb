<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcartaos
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcartaos))
        Me.vis1 = New System.Windows.Forms.Label()
        Me.cbocartao = New System.Windows.Forms.ComboBox()
        Me.analitico = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.geral = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnlimpa = New System.Windows.Forms.Button()
        Me.btnpes = New System.Windows.Forms.Button()
        Me.Datafim = New System.Windows.Forms.DateTimePicker()
        Me.total = New System.Windows.Forms.Label()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grdbalanco = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdbalanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'vis1
        '
        Me.vis1.AutoSize = True
        Me.vis1.BackColor = System.Drawing.Color.Transparent
        Me.vis1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis1.Location = New System.Drawing.Point(13, 10)
        Me.vis1.Name = "vis1"
        Me.vis1.Size = New System.Drawing.Size(62, 24)
        Me.vis1.TabIndex = 581
        Me.vis1.Text = "Total:"
        '
        'cbocartao
        '
        Me.cbocartao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocartao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocartao.FormattingEnabled = True
        Me.cbocartao.Items.AddRange(New Object() {"Todos", "Visa Debito", "Visa Credito", "Mastercard", "Mastercard Credito", "Mastercard Debito", "RedeShop", "Dinners", "American", "Hiper Card", "Maestro Debito", "Maestro Credito"})
        Me.cbocartao.Location = New System.Drawing.Point(8, 17)
        Me.cbocartao.Name = "cbocartao"
        Me.cbocartao.Size = New System.Drawing.Size(233, 24)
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.analitico)
        Me.Panel1.Controls.Add(Me.geral)
        Me.Panel1.Location = New System.Drawing.Point(306, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(151, 26)
        Me.Panel1.TabIndex = 577
        Me.Panel1.Visible = False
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
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.chart1
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(366, 55)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 59)
        Me.Button2.TabIndex = 573
        Me.Button2.Text = "&Gráfico"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.print2
        Me.Button1.Location = New System.Drawing.Point(249, 55)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 59)
        Me.Button1.TabIndex = 572
        Me.Button1.Text = "&Imprimir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnlimpa
        '
        Me.btnlimpa.Enabled = False
        Me.btnlimpa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlimpa.Image = My.Resources.Resources.limpa4
        Me.btnlimpa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnlimpa.Location = New System.Drawing.Point(132, 55)
        Me.btnlimpa.Name = "btnlimpa"
        Me.btnlimpa.Size = New System.Drawing.Size(113, 59)
        Me.btnlimpa.TabIndex = 571
        Me.btnlimpa.Text = "&Limpar"
        Me.btnlimpa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnlimpa.UseVisualStyleBackColor = True
        '
        'btnpes
        '
        Me.btnpes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpes.Image = My.Resources.Resources.lupa2
        Me.btnpes.Location = New System.Drawing.Point(13, 55)
        Me.btnpes.Name = "btnpes"
        Me.btnpes.Size = New System.Drawing.Size(113, 59)
        Me.btnpes.TabIndex = 570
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
        Me.Datafim.Location = New System.Drawing.Point(143, 36)
        Me.Datafim.Name = "Datafim"
        Me.Datafim.Size = New System.Drawing.Size(96, 20)
        Me.Datafim.TabIndex = 569
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.Location = New System.Drawing.Point(106, 10)
        Me.total.Name = "total"
        Me.total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total.Size = New System.Drawing.Size(49, 24)
        Me.total.TabIndex = 576
        Me.total.Text = "0,00"
        '
        'dataini
        '
        Me.dataini.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dataini.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dataini.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataini.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(9, 36)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(96, 20)
        Me.dataini.TabIndex = 568
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cbocartao)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(254, 48)
        Me.GroupBox2.TabIndex = 574
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ESCOLHA O CARTÃO"
        '
        'grdbalanco
        '
        Me.grdbalanco.AllowUserToAddRows = False
        Me.grdbalanco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdbalanco.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdbalanco.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdbalanco.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdbalanco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdbalanco.DefaultCellStyle = DataGridViewCellStyle4
        Me.grdbalanco.GridColor = System.Drawing.Color.Thistle
        Me.grdbalanco.Location = New System.Drawing.Point(11, 159)
        Me.grdbalanco.Name = "grdbalanco"
        Me.grdbalanco.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdbalanco.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdbalanco.Size = New System.Drawing.Size(985, 451)
        Me.grdbalanco.TabIndex = 564
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.total)
        Me.Panel2.Controls.Add(Me.vis1)
        Me.Panel2.Location = New System.Drawing.Point(769, 617)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(226, 46)
        Me.Panel2.TabIndex = 582
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.btnpes)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.btnlimpa)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Location = New System.Drawing.Point(504, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(490, 119)
        Me.Panel3.TabIndex = 583
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Location = New System.Drawing.Point(12, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(266, 135)
        Me.Panel4.TabIndex = 584
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dataini)
        Me.GroupBox1.Controls.Add(Me.Datafim)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(252, 61)
        Me.GroupBox1.TabIndex = 575
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "INTERVALO"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(144, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 571
        Me.Label2.Text = "Fim"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 570
        Me.Label1.Text = "Início"
        '
        'frmcartaos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundogeral
        Me.ClientSize = New System.Drawing.Size(1008, 670)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.grdbalanco)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 709)
        Me.Name = "frmcartaos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LANÇAMENTOS DE CARTÕES DE CRÉDITO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grdbalanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents vis1 As System.Windows.Forms.Label
    Friend WithEvents cbocartao As System.Windows.Forms.ComboBox
    Friend WithEvents analitico As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnlimpa As System.Windows.Forms.Button
    Friend WithEvents btnpes As System.Windows.Forms.Button
    Friend WithEvents Datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdbalanco As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
