<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class admorcamento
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
        Me.Cliente = New System.Windows.Forms.RadioButton()
        Me.profissional = New System.Windows.Forms.RadioButton()
        Me.geral = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grademovimento = New System.Windows.Forms.DataGridView()
        Me.txtcli = New System.Windows.Forms.TextBox()
        Me.cboprod = New System.Windows.Forms.ComboBox()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.picservico = New System.Windows.Forms.PictureBox()
        Me.picprofissional = New System.Windows.Forms.PictureBox()
        Me.piccliente = New System.Windows.Forms.PictureBox()
        Me.ckfinalizadosim = New System.Windows.Forms.CheckBox()
        Me.ckfinalizadonao = New System.Windows.Forms.CheckBox()
        Me.ckaprovadosim = New System.Windows.Forms.CheckBox()
        Me.ckaprovadonao = New System.Windows.Forms.CheckBox()
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picservico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picprofissional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cliente
        '
        Me.Cliente.AutoSize = True
        Me.Cliente.BackColor = System.Drawing.Color.Transparent
        Me.Cliente.Location = New System.Drawing.Point(414, 170)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(57, 17)
        Me.Cliente.TabIndex = 249
        Me.Cliente.Text = "Cliente"
        Me.Cliente.UseVisualStyleBackColor = False
        '
        'profissional
        '
        Me.profissional.AutoSize = True
        Me.profissional.BackColor = System.Drawing.Color.Transparent
        Me.profissional.Location = New System.Drawing.Point(325, 171)
        Me.profissional.Name = "profissional"
        Me.profissional.Size = New System.Drawing.Size(78, 17)
        Me.profissional.TabIndex = 242
        Me.profissional.Text = "Profissional"
        Me.profissional.UseVisualStyleBackColor = False
        '
        'geral
        '
        Me.geral.AutoSize = True
        Me.geral.BackColor = System.Drawing.Color.Transparent
        Me.geral.Checked = True
        Me.geral.Location = New System.Drawing.Point(265, 171)
        Me.geral.Name = "geral"
        Me.geral.Size = New System.Drawing.Size(50, 17)
        Me.geral.TabIndex = 241
        Me.geral.TabStop = True
        Me.geral.Text = "Geral"
        Me.geral.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.print2
        Me.Button3.Location = New System.Drawing.Point(821, 143)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 55)
        Me.Button3.TabIndex = 250
        Me.Button3.Text = "&Imprimir"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.chart1
        Me.Button2.Location = New System.Drawing.Point(889, 143)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 55)
        Me.Button2.TabIndex = 248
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
        Me.datafinal.Location = New System.Drawing.Point(140, 170)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(100, 21)
        Me.datafinal.TabIndex = 244
        '
        'datainicial
        '
        Me.datainicial.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.CalendarForeColor = System.Drawing.Color.Indigo
        Me.datainicial.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.datainicial.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.datainicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(26, 170)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(100, 21)
        Me.datainicial.TabIndex = 243
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.lupa2
        Me.Button1.Location = New System.Drawing.Point(757, 143)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 55)
        Me.Button1.TabIndex = 245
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grademovimento.DefaultCellStyle = DataGridViewCellStyle1
        Me.grademovimento.GridColor = System.Drawing.Color.Thistle
        Me.grademovimento.Location = New System.Drawing.Point(6, 208)
        Me.grademovimento.Name = "grademovimento"
        Me.grademovimento.Size = New System.Drawing.Size(946, 340)
        Me.grademovimento.TabIndex = 246
        '
        'txtcli
        '
        Me.txtcli.Location = New System.Drawing.Point(562, 174)
        Me.txtcli.Name = "txtcli"
        Me.txtcli.Size = New System.Drawing.Size(182, 20)
        Me.txtcli.TabIndex = 557
        Me.txtcli.Visible = False
        '
        'cboprod
        '
        Me.cboprod.BackColor = System.Drawing.Color.Ivory
        Me.cboprod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprod.FormattingEnabled = True
        Me.cboprod.Location = New System.Drawing.Point(560, 173)
        Me.cboprod.Name = "cboprod"
        Me.cboprod.Size = New System.Drawing.Size(186, 23)
        Me.cboprod.TabIndex = 556
        Me.cboprod.Text = "SELECIONE"
        Me.cboprod.Visible = False
        '
        'cbopro
        '
        Me.cbopro.BackColor = System.Drawing.Color.Ivory
        Me.cbopro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(562, 173)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(184, 23)
        Me.cbopro.TabIndex = 555
        Me.cbopro.Text = "SELECIONE"
        Me.cbopro.Visible = False
        '
        'picservico
        '
        Me.picservico.Image = My.Resources.Resources.movimentoservico
        Me.picservico.Location = New System.Drawing.Point(555, 141)
        Me.picservico.Name = "picservico"
        Me.picservico.Size = New System.Drawing.Size(197, 58)
        Me.picservico.TabIndex = 560
        Me.picservico.TabStop = False
        '
        'picprofissional
        '
        Me.picprofissional.Image = My.Resources.Resources.profissionalperiodo
        Me.picprofissional.Location = New System.Drawing.Point(555, 142)
        Me.picprofissional.Name = "picprofissional"
        Me.picprofissional.Size = New System.Drawing.Size(197, 57)
        Me.picprofissional.TabIndex = 559
        Me.picprofissional.TabStop = False
        '
        'piccliente
        '
        Me.piccliente.Image = My.Resources.Resources.nomeclienteperiodo
        Me.piccliente.Location = New System.Drawing.Point(555, 141)
        Me.piccliente.Name = "piccliente"
        Me.piccliente.Size = New System.Drawing.Size(197, 57)
        Me.piccliente.TabIndex = 558
        Me.piccliente.TabStop = False
        '
        'ckfinalizadosim
        '
        Me.ckfinalizadosim.AutoSize = True
        Me.ckfinalizadosim.BackColor = System.Drawing.Color.Transparent
        Me.ckfinalizadosim.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckfinalizadosim.Location = New System.Drawing.Point(356, 99)
        Me.ckfinalizadosim.Name = "ckfinalizadosim"
        Me.ckfinalizadosim.Size = New System.Drawing.Size(50, 20)
        Me.ckfinalizadosim.TabIndex = 561
        Me.ckfinalizadosim.Text = "Sim"
        Me.ckfinalizadosim.UseVisualStyleBackColor = False
        '
        'ckfinalizadonao
        '
        Me.ckfinalizadonao.AutoSize = True
        Me.ckfinalizadonao.BackColor = System.Drawing.Color.Transparent
        Me.ckfinalizadonao.Checked = True
        Me.ckfinalizadonao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckfinalizadonao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckfinalizadonao.Location = New System.Drawing.Point(414, 99)
        Me.ckfinalizadonao.Name = "ckfinalizadonao"
        Me.ckfinalizadonao.Size = New System.Drawing.Size(54, 20)
        Me.ckfinalizadonao.TabIndex = 562
        Me.ckfinalizadonao.Text = "Não"
        Me.ckfinalizadonao.UseVisualStyleBackColor = False
        '
        'ckaprovadosim
        '
        Me.ckaprovadosim.AutoSize = True
        Me.ckaprovadosim.BackColor = System.Drawing.Color.Transparent
        Me.ckaprovadosim.Checked = True
        Me.ckaprovadosim.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckaprovadosim.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckaprovadosim.Location = New System.Drawing.Point(356, 134)
        Me.ckaprovadosim.Name = "ckaprovadosim"
        Me.ckaprovadosim.Size = New System.Drawing.Size(50, 20)
        Me.ckaprovadosim.TabIndex = 563
        Me.ckaprovadosim.Text = "Sim"
        Me.ckaprovadosim.UseVisualStyleBackColor = False
        '
        'ckaprovadonao
        '
        Me.ckaprovadonao.AutoSize = True
        Me.ckaprovadonao.BackColor = System.Drawing.Color.Transparent
        Me.ckaprovadonao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckaprovadonao.Location = New System.Drawing.Point(414, 134)
        Me.ckaprovadonao.Name = "ckaprovadonao"
        Me.ckaprovadonao.Size = New System.Drawing.Size(54, 20)
        Me.ckaprovadonao.TabIndex = 564
        Me.ckaprovadonao.Text = "Não"
        Me.ckaprovadonao.UseVisualStyleBackColor = False
        '
        'admorcamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.admorcamento
        Me.ClientSize = New System.Drawing.Size(955, 598)
        Me.Controls.Add(Me.ckaprovadonao)
        Me.Controls.Add(Me.ckaprovadosim)
        Me.Controls.Add(Me.ckfinalizadonao)
        Me.Controls.Add(Me.ckfinalizadosim)
        Me.Controls.Add(Me.txtcli)
        Me.Controls.Add(Me.cboprod)
        Me.Controls.Add(Me.cbopro)
        Me.Controls.Add(Me.picservico)
        Me.Controls.Add(Me.picprofissional)
        Me.Controls.Add(Me.piccliente)
        Me.Controls.Add(Me.Cliente)
        Me.Controls.Add(Me.profissional)
        Me.Controls.Add(Me.geral)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.datainicial)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grademovimento)
        Me.MaximumSize = New System.Drawing.Size(971, 637)
        Me.Name = "admorcamento"
        Me.Text = "admorcamento"
        CType(Me.grademovimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picservico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picprofissional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cliente As System.Windows.Forms.RadioButton
    Friend WithEvents profissional As System.Windows.Forms.RadioButton
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grademovimento As System.Windows.Forms.DataGridView
    Friend WithEvents txtcli As System.Windows.Forms.TextBox
    Friend WithEvents cboprod As System.Windows.Forms.ComboBox
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents picservico As System.Windows.Forms.PictureBox
    Friend WithEvents picprofissional As System.Windows.Forms.PictureBox
    Friend WithEvents piccliente As System.Windows.Forms.PictureBox
    Friend WithEvents ckfinalizadosim As System.Windows.Forms.CheckBox
    Friend WithEvents ckfinalizadonao As System.Windows.Forms.CheckBox
    Friend WithEvents ckaprovadosim As System.Windows.Forms.CheckBox
    Friend WithEvents ckaprovadonao As System.Windows.Forms.CheckBox
End Class
