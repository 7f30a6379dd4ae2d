<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bALANCO_ABERTURA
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bALANCO_ABERTURA))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.total = New System.Windows.Forms.Label()
        Me.sangria = New System.Windows.Forms.Label()
        Me.giftcard = New System.Windows.Forms.Label()
        Me.fidelidade = New System.Windows.Forms.Label()
        Me.caixinha = New System.Windows.Forms.Label()
        Me.troco = New System.Windows.Forms.Label()
        Me.DATA = New System.Windows.Forms.Label()
        Me.dinheiro = New System.Windows.Forms.Label()
        Me.cartao = New System.Windows.Forms.Label()
        Me.despesas = New System.Windows.Forms.Label()
        Me.Cheque = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.outragrade = New System.Windows.Forms.DataGridView()
        CType(Me.outragrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 163)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 16)
        Me.Label1.TabIndex = 615
        Me.Label1.Text = "Dê um clique duplo na data desejada"
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.Location = New System.Drawing.Point(583, 571)
        Me.total.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(77, 22)
        Me.total.TabIndex = 614
        Me.total.Text = "R$ 0,00"
        '
        'sangria
        '
        Me.sangria.AutoSize = True
        Me.sangria.BackColor = System.Drawing.Color.Transparent
        Me.sangria.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sangria.ForeColor = System.Drawing.Color.DarkBlue
        Me.sangria.Location = New System.Drawing.Point(582, 523)
        Me.sangria.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.sangria.Name = "sangria"
        Me.sangria.Size = New System.Drawing.Size(77, 22)
        Me.sangria.TabIndex = 613
        Me.sangria.Text = "R$ 0,00"
        '
        'giftcard
        '
        Me.giftcard.AutoSize = True
        Me.giftcard.BackColor = System.Drawing.Color.Transparent
        Me.giftcard.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftcard.ForeColor = System.Drawing.Color.DarkOrange
        Me.giftcard.Location = New System.Drawing.Point(582, 471)
        Me.giftcard.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.giftcard.Name = "giftcard"
        Me.giftcard.Size = New System.Drawing.Size(77, 22)
        Me.giftcard.TabIndex = 612
        Me.giftcard.Text = "R$ 0,00"
        '
        'fidelidade
        '
        Me.fidelidade.AutoSize = True
        Me.fidelidade.BackColor = System.Drawing.Color.Transparent
        Me.fidelidade.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fidelidade.ForeColor = System.Drawing.Color.ForestGreen
        Me.fidelidade.Location = New System.Drawing.Point(583, 420)
        Me.fidelidade.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.fidelidade.Name = "fidelidade"
        Me.fidelidade.Size = New System.Drawing.Size(77, 22)
        Me.fidelidade.TabIndex = 611
        Me.fidelidade.Text = "R$ 0,00"
        '
        'caixinha
        '
        Me.caixinha.AutoSize = True
        Me.caixinha.BackColor = System.Drawing.Color.Transparent
        Me.caixinha.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.caixinha.ForeColor = System.Drawing.Color.Red
        Me.caixinha.Location = New System.Drawing.Point(583, 370)
        Me.caixinha.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.caixinha.Name = "caixinha"
        Me.caixinha.Size = New System.Drawing.Size(77, 22)
        Me.caixinha.TabIndex = 610
        Me.caixinha.Text = "R$ 0,00"
        '
        'troco
        '
        Me.troco.AutoSize = True
        Me.troco.BackColor = System.Drawing.Color.Transparent
        Me.troco.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.troco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.troco.Location = New System.Drawing.Point(582, 117)
        Me.troco.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.troco.Name = "troco"
        Me.troco.Size = New System.Drawing.Size(77, 22)
        Me.troco.TabIndex = 609
        Me.troco.Text = "R$ 0,00"
        '
        'DATA
        '
        Me.DATA.AutoSize = True
        Me.DATA.BackColor = System.Drawing.Color.Transparent
        Me.DATA.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DATA.Location = New System.Drawing.Point(572, 61)
        Me.DATA.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.DATA.Name = "DATA"
        Me.DATA.Size = New System.Drawing.Size(0, 22)
        Me.DATA.TabIndex = 608
        '
        'dinheiro
        '
        Me.dinheiro.AutoSize = True
        Me.dinheiro.BackColor = System.Drawing.Color.Transparent
        Me.dinheiro.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dinheiro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dinheiro.Location = New System.Drawing.Point(582, 166)
        Me.dinheiro.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.dinheiro.Name = "dinheiro"
        Me.dinheiro.Size = New System.Drawing.Size(77, 22)
        Me.dinheiro.TabIndex = 604
        Me.dinheiro.Text = "R$ 0,00"
        '
        'cartao
        '
        Me.cartao.AutoSize = True
        Me.cartao.BackColor = System.Drawing.Color.Transparent
        Me.cartao.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cartao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cartao.Location = New System.Drawing.Point(582, 215)
        Me.cartao.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.cartao.Name = "cartao"
        Me.cartao.Size = New System.Drawing.Size(77, 22)
        Me.cartao.TabIndex = 605
        Me.cartao.Text = "R$ 0,00"
        '
        'despesas
        '
        Me.despesas.AutoSize = True
        Me.despesas.BackColor = System.Drawing.Color.Transparent
        Me.despesas.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.despesas.ForeColor = System.Drawing.Color.Red
        Me.despesas.Location = New System.Drawing.Point(582, 320)
        Me.despesas.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.despesas.Name = "despesas"
        Me.despesas.Size = New System.Drawing.Size(77, 22)
        Me.despesas.TabIndex = 607
        Me.despesas.Text = "R$ 0,00"
        '
        'Cheque
        '
        Me.Cheque.AutoSize = True
        Me.Cheque.BackColor = System.Drawing.Color.Transparent
        Me.Cheque.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cheque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cheque.Location = New System.Drawing.Point(582, 268)
        Me.Cheque.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Cheque.Name = "Cheque"
        Me.Cheque.Size = New System.Drawing.Size(77, 22)
        Me.Cheque.TabIndex = 606
        Me.Cheque.Text = "R$ 0,00"
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.print2
        Me.Button3.Location = New System.Drawing.Point(737, 42)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 55)
        Me.Button3.TabIndex = 603
        Me.Button3.Text = "&Imprimir"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.chart1
        Me.Button2.Location = New System.Drawing.Point(1006, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 55)
        Me.Button2.TabIndex = 602
        Me.Button2.Text = "&Gráfico"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'datafinal
        '
        Me.datafinal.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafinal.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafinal.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafinal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(128, 105)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(100, 21)
        Me.datafinal.TabIndex = 599
        '
        'datainicial
        '
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(18, 105)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(100, 21)
        Me.datainicial.TabIndex = 598
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.lupa2
        Me.Button1.Location = New System.Drawing.Point(336, 84)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 55)
        Me.Button1.TabIndex = 600
        Me.Button1.Text = "Pesquisar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'outragrade
        '
        Me.outragrade.AllowUserToAddRows = False
        Me.outragrade.AllowUserToDeleteRows = False
        Me.outragrade.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.outragrade.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.outragrade.BackgroundColor = System.Drawing.Color.Thistle
        Me.outragrade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.outragrade.DefaultCellStyle = DataGridViewCellStyle1
        Me.outragrade.GridColor = System.Drawing.Color.Thistle
        Me.outragrade.Location = New System.Drawing.Point(15, 186)
        Me.outragrade.MaximumSize = New System.Drawing.Size(1005, 446)
        Me.outragrade.Name = "outragrade"
        Me.outragrade.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.outragrade.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.outragrade.Size = New System.Drawing.Size(380, 406)
        Me.outragrade.TabIndex = 601
        '
        'bALANCO_ABERTURA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundoconsultacaixa_fw
        Me.ClientSize = New System.Drawing.Size(803, 603)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.sangria)
        Me.Controls.Add(Me.giftcard)
        Me.Controls.Add(Me.fidelidade)
        Me.Controls.Add(Me.caixinha)
        Me.Controls.Add(Me.troco)
        Me.Controls.Add(Me.DATA)
        Me.Controls.Add(Me.dinheiro)
        Me.Controls.Add(Me.cartao)
        Me.Controls.Add(Me.despesas)
        Me.Controls.Add(Me.Cheque)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.datainicial)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.outragrade)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(819, 642)
        Me.MinimumSize = New System.Drawing.Size(819, 642)
        Me.Name = "bALANCO_ABERTURA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ABERTURA / FECHAMENTO CAIXA"
        CType(Me.outragrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents total As Label
    Friend WithEvents sangria As Label
    Friend WithEvents giftcard As Label
    Friend WithEvents fidelidade As Label
    Friend WithEvents caixinha As Label
    Friend WithEvents troco As Label
    Friend WithEvents DATA As Label
    Friend WithEvents dinheiro As Label
    Friend WithEvents cartao As Label
    Friend WithEvents despesas As Label
    Friend WithEvents Cheque As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents datafinal As DateTimePicker
    Friend WithEvents datainicial As DateTimePicker
    Friend WithEvents Button1 As Button
    Friend WithEvents outragrade As DataGridView
End Class
