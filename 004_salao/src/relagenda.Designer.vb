<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relagenda
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(relagenda))
        Me.dgdagenda = New System.Windows.Forms.DataGridView()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.Datafim = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnlimpa = New System.Windows.Forms.Button()
        Me.btnpes = New System.Windows.Forms.Button()
        Me.finalizados = New System.Windows.Forms.RadioButton()
        Me.profissional = New System.Windows.Forms.RadioButton()
        Me.cliente = New System.Windows.Forms.RadioButton()
        Me.geral = New System.Windows.Forms.RadioButton()
        Me.txtcli = New System.Windows.Forms.TextBox()
        Me.btngrafico = New System.Windows.Forms.Button()
        Me.picagendamento = New System.Windows.Forms.PictureBox()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.sim = New System.Windows.Forms.CheckBox()
        Me.nao = New System.Windows.Forms.CheckBox()
        Me.txttotal = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.total = New System.Windows.Forms.Label()
        Me.vis1 = New System.Windows.Forms.Label()
        Me.vis2 = New System.Windows.Forms.Label()
        Me.vis22 = New System.Windows.Forms.Label()
        Me.vis11 = New System.Windows.Forms.Label()
        Me.vis3 = New System.Windows.Forms.Label()
        Me.ambos = New System.Windows.Forms.CheckBox()
        CType(Me.dgdagenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picagendamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgdagenda
        '
        Me.dgdagenda.AllowUserToAddRows = False
        Me.dgdagenda.AllowUserToDeleteRows = False
        Me.dgdagenda.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdagenda.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dgdagenda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgdagenda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdagenda.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgdagenda.GridColor = System.Drawing.Color.Thistle
        Me.dgdagenda.Location = New System.Drawing.Point(9, 81)
        Me.dgdagenda.Name = "dgdagenda"
        Me.dgdagenda.ReadOnly = True
        Me.dgdagenda.Size = New System.Drawing.Size(810, 294)
        Me.dgdagenda.TabIndex = 36
        '
        'cbopro
        '
        Me.cbopro.BackColor = System.Drawing.Color.Ivory
        Me.cbopro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(562, 50)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(249, 23)
        Me.cbopro.TabIndex = 540
        Me.cbopro.Visible = False
        '
        'Datafim
        '
        Me.Datafim.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.CalendarTitleBackColor = System.Drawing.SystemColors.Highlight
        Me.Datafim.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datafim.Location = New System.Drawing.Point(125, 53)
        Me.Datafim.Name = "Datafim"
        Me.Datafim.Size = New System.Drawing.Size(96, 21)
        Me.Datafim.TabIndex = 5
        '
        'dataini
        '
        Me.dataini.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.CalendarTitleBackColor = System.Drawing.SystemColors.Highlight
        Me.dataini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(14, 53)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(96, 21)
        Me.dataini.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.btngrafic
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(522, 438)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 48)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "&Gráfico"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.print
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(367, 438)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 48)
        Me.Button1.TabIndex = 50
        Me.Button1.Text = "&Imprimir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnlimpa
        '
        Me.btnlimpa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlimpa.Image = My.Resources.Resources.aPAGAR2
        Me.btnlimpa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnlimpa.Location = New System.Drawing.Point(210, 438)
        Me.btnlimpa.Name = "btnlimpa"
        Me.btnlimpa.Size = New System.Drawing.Size(139, 48)
        Me.btnlimpa.TabIndex = 45
        Me.btnlimpa.TabStop = False
        Me.btnlimpa.Text = "&Limpar"
        Me.btnlimpa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnlimpa.UseVisualStyleBackColor = True
        '
        'btnpes
        '
        Me.btnpes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpes.Image = My.Resources.Resources.consulta
        Me.btnpes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnpes.Location = New System.Drawing.Point(59, 438)
        Me.btnpes.Name = "btnpes"
        Me.btnpes.Size = New System.Drawing.Size(134, 48)
        Me.btnpes.TabIndex = 40
        Me.btnpes.Text = "&Pesquisar"
        Me.btnpes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnpes.UseVisualStyleBackColor = True
        '
        'finalizados
        '
        Me.finalizados.AutoSize = True
        Me.finalizados.BackColor = System.Drawing.Color.Transparent
        Me.finalizados.Location = New System.Drawing.Point(453, 54)
        Me.finalizados.Name = "finalizados"
        Me.finalizados.Size = New System.Drawing.Size(77, 17)
        Me.finalizados.TabIndex = 30
        Me.finalizados.Text = "Finalizados"
        Me.finalizados.UseVisualStyleBackColor = False
        '
        'profissional
        '
        Me.profissional.AutoSize = True
        Me.profissional.BackColor = System.Drawing.Color.Transparent
        Me.profissional.Location = New System.Drawing.Point(370, 53)
        Me.profissional.Name = "profissional"
        Me.profissional.Size = New System.Drawing.Size(78, 17)
        Me.profissional.TabIndex = 25
        Me.profissional.Text = "Profissional"
        Me.profissional.UseVisualStyleBackColor = False
        '
        'cliente
        '
        Me.cliente.AutoSize = True
        Me.cliente.BackColor = System.Drawing.Color.Transparent
        Me.cliente.Location = New System.Drawing.Point(306, 54)
        Me.cliente.Name = "cliente"
        Me.cliente.Size = New System.Drawing.Size(57, 17)
        Me.cliente.TabIndex = 20
        Me.cliente.Text = "Cliente"
        Me.cliente.UseVisualStyleBackColor = False
        '
        'geral
        '
        Me.geral.AutoSize = True
        Me.geral.BackColor = System.Drawing.Color.Transparent
        Me.geral.Checked = True
        Me.geral.Location = New System.Drawing.Point(250, 54)
        Me.geral.Name = "geral"
        Me.geral.Size = New System.Drawing.Size(50, 17)
        Me.geral.TabIndex = 10
        Me.geral.TabStop = True
        Me.geral.Text = "Geral"
        Me.geral.UseVisualStyleBackColor = False
        '
        'txtcli
        '
        Me.txtcli.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcli.Location = New System.Drawing.Point(558, 50)
        Me.txtcli.Name = "txtcli"
        Me.txtcli.Size = New System.Drawing.Size(255, 22)
        Me.txtcli.TabIndex = 545
        Me.txtcli.Visible = False
        '
        'btngrafico
        '
        Me.btngrafico.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngrafico.Image = My.Resources.Resources.btngrafic2
        Me.btngrafico.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngrafico.Location = New System.Drawing.Point(660, 438)
        Me.btngrafico.Name = "btngrafico"
        Me.btngrafico.Size = New System.Drawing.Size(100, 48)
        Me.btngrafico.TabIndex = 547
        Me.btngrafico.Text = "Gráfico"
        Me.btngrafico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngrafico.UseVisualStyleBackColor = True
        Me.btngrafico.Visible = False
        '
        'picagendamento
        '
        Me.picagendamento.BackColor = System.Drawing.Color.Transparent
        Me.picagendamento.BackgroundImage = My.Resources.Resources.picconsultaagendamento
        Me.picagendamento.Location = New System.Drawing.Point(555, 26)
        Me.picagendamento.Name = "picagendamento"
        Me.picagendamento.Size = New System.Drawing.Size(262, 50)
        Me.picagendamento.TabIndex = 548
        Me.picagendamento.TabStop = False
        '
        'pic2
        '
        Me.pic2.BackColor = System.Drawing.Color.Transparent
        Me.pic2.BackgroundImage = My.Resources.Resources.picconsultaagendamento2
        Me.pic2.Location = New System.Drawing.Point(554, 26)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(262, 50)
        Me.pic2.TabIndex = 549
        Me.pic2.TabStop = False
        '
        'pic3
        '
        Me.pic3.BackColor = System.Drawing.Color.Transparent
        Me.pic3.BackgroundImage = My.Resources.Resources.picfinalizadoagenda
        Me.pic3.Location = New System.Drawing.Point(571, 26)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(246, 50)
        Me.pic3.TabIndex = 550
        Me.pic3.TabStop = False
        '
        'sim
        '
        Me.sim.AutoSize = True
        Me.sim.BackColor = System.Drawing.Color.Transparent
        Me.sim.Checked = True
        Me.sim.CheckState = System.Windows.Forms.CheckState.Checked
        Me.sim.Location = New System.Drawing.Point(579, 56)
        Me.sim.Name = "sim"
        Me.sim.Size = New System.Drawing.Size(15, 14)
        Me.sim.TabIndex = 551
        Me.sim.UseVisualStyleBackColor = False
        '
        'nao
        '
        Me.nao.AutoSize = True
        Me.nao.BackColor = System.Drawing.Color.Transparent
        Me.nao.Location = New System.Drawing.Point(644, 57)
        Me.nao.Name = "nao"
        Me.nao.Size = New System.Drawing.Size(15, 14)
        Me.nao.TabIndex = 552
        Me.nao.UseVisualStyleBackColor = False
        '
        'txttotal
        '
        Me.txttotal.AutoSize = True
        Me.txttotal.BackColor = System.Drawing.Color.Transparent
        Me.txttotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotal.Location = New System.Drawing.Point(92, 383)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(0, 16)
        Me.txttotal.TabIndex = 556
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 384)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 14)
        Me.Label1.TabIndex = 557
        Me.Label1.Text = "Encontrados:"
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.total.Location = New System.Drawing.Point(746, 379)
        Me.total.Name = "total"
        Me.total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total.Size = New System.Drawing.Size(49, 15)
        Me.total.TabIndex = 558
        Me.total.Text = "R$ 0,00"
        Me.total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.total.Visible = False
        '
        'vis1
        '
        Me.vis1.AutoSize = True
        Me.vis1.BackColor = System.Drawing.Color.Transparent
        Me.vis1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.vis1.Location = New System.Drawing.Point(442, 378)
        Me.vis1.Name = "vis1"
        Me.vis1.Size = New System.Drawing.Size(37, 15)
        Me.vis1.TabIndex = 563
        Me.vis1.Text = "Total:"
        Me.vis1.Visible = False
        '
        'vis2
        '
        Me.vis2.AutoSize = True
        Me.vis2.BackColor = System.Drawing.Color.Transparent
        Me.vis2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis2.ForeColor = System.Drawing.Color.Red
        Me.vis2.Location = New System.Drawing.Point(563, 377)
        Me.vis2.Name = "vis2"
        Me.vis2.Size = New System.Drawing.Size(71, 15)
        Me.vis2.TabIndex = 562
        Me.vis2.Text = "Descontos:"
        Me.vis2.Visible = False
        '
        'vis22
        '
        Me.vis22.AutoSize = True
        Me.vis22.BackColor = System.Drawing.Color.Transparent
        Me.vis22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis22.ForeColor = System.Drawing.Color.Red
        Me.vis22.Location = New System.Drawing.Point(634, 378)
        Me.vis22.Name = "vis22"
        Me.vis22.Size = New System.Drawing.Size(49, 15)
        Me.vis22.TabIndex = 561
        Me.vis22.Text = "R$ 0,00"
        Me.vis22.Visible = False
        '
        'vis11
        '
        Me.vis11.AutoSize = True
        Me.vis11.BackColor = System.Drawing.Color.Transparent
        Me.vis11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.vis11.Location = New System.Drawing.Point(481, 378)
        Me.vis11.Name = "vis11"
        Me.vis11.Size = New System.Drawing.Size(49, 15)
        Me.vis11.TabIndex = 560
        Me.vis11.Text = "R$ 0,00"
        Me.vis11.Visible = False
        '
        'vis3
        '
        Me.vis3.AutoSize = True
        Me.vis3.BackColor = System.Drawing.Color.Transparent
        Me.vis3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vis3.ForeColor = System.Drawing.Color.Black
        Me.vis3.Location = New System.Drawing.Point(704, 379)
        Me.vis3.Name = "vis3"
        Me.vis3.Size = New System.Drawing.Size(39, 15)
        Me.vis3.TabIndex = 564
        Me.vis3.Text = "Valor:"
        Me.vis3.Visible = False
        '
        'ambos
        '
        Me.ambos.AutoSize = True
        Me.ambos.BackColor = System.Drawing.Color.Transparent
        Me.ambos.Location = New System.Drawing.Point(708, 57)
        Me.ambos.Name = "ambos"
        Me.ambos.Size = New System.Drawing.Size(15, 14)
        Me.ambos.TabIndex = 565
        Me.ambos.UseVisualStyleBackColor = False
        '
        'relagenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundoconsultaagendamento
        Me.ClientSize = New System.Drawing.Size(831, 496)
        Me.Controls.Add(Me.txtcli)
        Me.Controls.Add(Me.ambos)
        Me.Controls.Add(Me.vis3)
        Me.Controls.Add(Me.vis1)
        Me.Controls.Add(Me.vis2)
        Me.Controls.Add(Me.vis22)
        Me.Controls.Add(Me.vis11)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.nao)
        Me.Controls.Add(Me.sim)
        Me.Controls.Add(Me.btngrafico)
        Me.Controls.Add(Me.finalizados)
        Me.Controls.Add(Me.profissional)
        Me.Controls.Add(Me.cliente)
        Me.Controls.Add(Me.geral)
        Me.Controls.Add(Me.Datafim)
        Me.Controls.Add(Me.dataini)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.dgdagenda)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnlimpa)
        Me.Controls.Add(Me.btnpes)
        Me.Controls.Add(Me.cbopro)
        Me.Controls.Add(Me.pic3)
        Me.Controls.Add(Me.picagendamento)
        Me.Controls.Add(Me.pic2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "relagenda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta Agendamentos"
        CType(Me.dgdagenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picagendamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgdagenda As System.Windows.Forms.DataGridView
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnlimpa As System.Windows.Forms.Button
    Friend WithEvents btnpes As System.Windows.Forms.Button
    Friend WithEvents Datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents finalizados As System.Windows.Forms.RadioButton
    Friend WithEvents profissional As System.Windows.Forms.RadioButton
    Friend WithEvents cliente As System.Windows.Forms.RadioButton
    Friend WithEvents geral As System.Windows.Forms.RadioButton
    Friend WithEvents txtcli As System.Windows.Forms.TextBox
    Friend WithEvents btngrafico As System.Windows.Forms.Button
    Friend WithEvents picagendamento As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents sim As System.Windows.Forms.CheckBox
    Friend WithEvents nao As System.Windows.Forms.CheckBox
    Friend WithEvents txttotal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents vis1 As System.Windows.Forms.Label
    Friend WithEvents vis2 As System.Windows.Forms.Label
    Friend WithEvents vis22 As System.Windows.Forms.Label
    Friend WithEvents vis11 As System.Windows.Forms.Label
    Friend WithEvents vis3 As System.Windows.Forms.Label
    Friend WithEvents ambos As System.Windows.Forms.CheckBox
End Class
