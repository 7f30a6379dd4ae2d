<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class logagendamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(logagendamento))
        Me.txttotal = New System.Windows.Forms.Label()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grademovimento = New System.Windows.Forms.DataGridView()
        Me.ckativo = New System.Windows.Forms.CheckBox()
        Me.ckcancelado = New System.Windows.Forms.CheckBox()
        Me.ckfinalizado = New System.Windows.Forms.CheckBox()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txttotal
        '
        Me.txttotal.AutoSize = True
        Me.txttotal.BackColor = System.Drawing.Color.Transparent
        Me.txttotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotal.Location = New System.Drawing.Point(16, 493)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(0, 16)
        Me.txttotal.TabIndex = 603
        '
        'datafinal
        '
        Me.datafinal.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datafinal.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datafinal.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datafinal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(143, 119)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(100, 21)
        Me.datafinal.TabIndex = 587
        '
        'datainicial
        '
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(28, 118)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(100, 21)
        Me.datainicial.TabIndex = 585
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.lupa2
        Me.Button1.Location = New System.Drawing.Point(1008, 86)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 55)
        Me.Button1.TabIndex = 588
        Me.Button1.Text = "Pesquisar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grademovimento
        '
        Me.grademovimento.AllowUserToAddRows = False
        Me.grademovimento.AllowUserToDeleteRows = False
        Me.grademovimento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grademovimento.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.grademovimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grademovimento.DefaultCellStyle = DataGridViewCellStyle1
        Me.grademovimento.GridColor = System.Drawing.Color.Thistle
        Me.grademovimento.Location = New System.Drawing.Point(22, 152)
        Me.grademovimento.Name = "grademovimento"
        Me.grademovimento.ReadOnly = True
        Me.grademovimento.Size = New System.Drawing.Size(1109, 364)
        Me.grademovimento.TabIndex = 589
        '
        'ckativo
        '
        Me.ckativo.AutoSize = True
        Me.ckativo.BackColor = System.Drawing.Color.Transparent
        Me.ckativo.Checked = True
        Me.ckativo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckativo.Location = New System.Drawing.Point(402, 120)
        Me.ckativo.Name = "ckativo"
        Me.ckativo.Size = New System.Drawing.Size(50, 17)
        Me.ckativo.TabIndex = 607
        Me.ckativo.Text = "Ativo"
        Me.ckativo.UseVisualStyleBackColor = False
        '
        'ckcancelado
        '
        Me.ckcancelado.AutoSize = True
        Me.ckcancelado.BackColor = System.Drawing.Color.Transparent
        Me.ckcancelado.Location = New System.Drawing.Point(480, 121)
        Me.ckcancelado.Name = "ckcancelado"
        Me.ckcancelado.Size = New System.Drawing.Size(77, 17)
        Me.ckcancelado.TabIndex = 608
        Me.ckcancelado.Text = "Cancelado"
        Me.ckcancelado.UseVisualStyleBackColor = False
        '
        'ckfinalizado
        '
        Me.ckfinalizado.AutoSize = True
        Me.ckfinalizado.BackColor = System.Drawing.Color.Transparent
        Me.ckfinalizado.Location = New System.Drawing.Point(585, 121)
        Me.ckfinalizado.Name = "ckfinalizado"
        Me.ckfinalizado.Size = New System.Drawing.Size(73, 17)
        Me.ckfinalizado.TabIndex = 609
        Me.ckfinalizado.Text = "Finalizado"
        Me.ckfinalizado.UseVisualStyleBackColor = False
        '
        'logagendamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.logagedamento_fw
        Me.ClientSize = New System.Drawing.Size(1151, 520)
        Me.Controls.Add(Me.ckfinalizado)
        Me.Controls.Add(Me.ckcancelado)
        Me.Controls.Add(Me.ckativo)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.datainicial)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grademovimento)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1167, 559)
        Me.MinimumSize = New System.Drawing.Size(1167, 559)
        Me.Name = "logagendamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOG DE AGENDAMENTOS"
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txttotal As System.Windows.Forms.Label
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grademovimento As System.Windows.Forms.DataGridView
    Friend WithEvents ckativo As System.Windows.Forms.CheckBox
    Friend WithEvents ckcancelado As System.Windows.Forms.CheckBox
    Friend WithEvents ckfinalizado As System.Windows.Forms.CheckBox
End Class
