<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class remarcahorario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(remarcahorario))
        Me.txtidagenda = New System.Windows.Forms.TextBox
        Me.btnfinaliza = New System.Windows.Forms.Button
        Me.dgdgrade2 = New System.Windows.Forms.DataGridView
        Me.minuto = New System.Windows.Forms.ComboBox
        Me.hora = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.dataescolha = New System.Windows.Forms.DateTimePicker
        Me.txtagendamento = New System.Windows.Forms.Label
        Me.txtid = New System.Windows.Forms.Label
        Me.txtidfuncionario = New System.Windows.Forms.Label
        Me.txttipo = New System.Windows.Forms.Label
        Me.txtnome = New System.Windows.Forms.Label
        Me.txtnomefuncionario = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.outropro = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.horaini = New System.Windows.Forms.ComboBox
        Me.minutoini = New System.Windows.Forms.ComboBox
        Me.txtidpro = New System.Windows.Forms.TextBox
        CType(Me.dgdgrade2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtidagenda
        '
        Me.txtidagenda.BackColor = System.Drawing.Color.Ivory
        Me.txtidagenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidagenda.Location = New System.Drawing.Point(23, 1)
        Me.txtidagenda.Name = "txtidagenda"
        Me.txtidagenda.Size = New System.Drawing.Size(52, 22)
        Me.txtidagenda.TabIndex = 368
        Me.txtidagenda.TabStop = False
        Me.txtidagenda.Visible = False
        '
        'btnfinaliza
        '
        Me.btnfinaliza.BackColor = System.Drawing.Color.Transparent
        Me.btnfinaliza.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfinaliza.ForeColor = System.Drawing.Color.Black
        Me.btnfinaliza.Image = My.Resources.Resources.okbuton
        Me.btnfinaliza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfinaliza.Location = New System.Drawing.Point(694, 348)
        Me.btnfinaliza.Name = "btnfinaliza"
        Me.btnfinaliza.Size = New System.Drawing.Size(212, 48)
        Me.btnfinaliza.TabIndex = 20
        Me.btnfinaliza.Text = "Grava novo horário"
        Me.btnfinaliza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfinaliza.UseVisualStyleBackColor = False
        '
        'dgdgrade2
        '
        Me.dgdgrade2.AllowUserToOrderColumns = True
        Me.dgdgrade2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdgrade2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgdgrade2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgdgrade2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdgrade2.GridColor = System.Drawing.Color.Thistle
        Me.dgdgrade2.Location = New System.Drawing.Point(11, 134)
        Me.dgdgrade2.Name = "dgdgrade2"
        Me.dgdgrade2.ReadOnly = True
        Me.dgdgrade2.Size = New System.Drawing.Size(909, 161)
        Me.dgdgrade2.TabIndex = 326
        Me.dgdgrade2.TabStop = False
        '
        'minuto
        '
        Me.minuto.BackColor = System.Drawing.Color.Ivory
        Me.minuto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minuto.FormattingEnabled = True
        Me.minuto.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minuto.Location = New System.Drawing.Point(135, 347)
        Me.minuto.MaxLength = 2
        Me.minuto.Name = "minuto"
        Me.minuto.Size = New System.Drawing.Size(91, 27)
        Me.minuto.TabIndex = 5
        '
        'hora
        '
        Me.hora.BackColor = System.Drawing.Color.Ivory
        Me.hora.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hora.Items.AddRange(New Object() {"06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.hora.Location = New System.Drawing.Point(15, 347)
        Me.hora.MaxLength = 2
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(91, 27)
        Me.hora.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Indigo
        Me.Label5.Location = New System.Drawing.Point(113, 351)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 19)
        Me.Label5.TabIndex = 372
        Me.Label5.Text = ":"
        '
        'dataescolha
        '
        Me.dataescolha.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dataescolha.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dataescolha.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataescolha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataescolha.Location = New System.Drawing.Point(340, 362)
        Me.dataescolha.Name = "dataescolha"
        Me.dataescolha.Size = New System.Drawing.Size(286, 22)
        Me.dataescolha.TabIndex = 10
        '
        'txtagendamento
        '
        Me.txtagendamento.AutoSize = True
        Me.txtagendamento.BackColor = System.Drawing.Color.Transparent
        Me.txtagendamento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtagendamento.ForeColor = System.Drawing.Color.Black
        Me.txtagendamento.Location = New System.Drawing.Point(136, 25)
        Me.txtagendamento.Name = "txtagendamento"
        Me.txtagendamento.Size = New System.Drawing.Size(0, 19)
        Me.txtagendamento.TabIndex = 382
        Me.txtagendamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtid
        '
        Me.txtid.AutoSize = True
        Me.txtid.BackColor = System.Drawing.Color.Transparent
        Me.txtid.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.ForeColor = System.Drawing.Color.Black
        Me.txtid.Location = New System.Drawing.Point(324, 24)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(0, 19)
        Me.txtid.TabIndex = 383
        Me.txtid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtidfuncionario
        '
        Me.txtidfuncionario.AutoSize = True
        Me.txtidfuncionario.BackColor = System.Drawing.Color.Transparent
        Me.txtidfuncionario.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidfuncionario.ForeColor = System.Drawing.Color.Black
        Me.txtidfuncionario.Location = New System.Drawing.Point(519, 24)
        Me.txtidfuncionario.Name = "txtidfuncionario"
        Me.txtidfuncionario.Size = New System.Drawing.Size(0, 19)
        Me.txtidfuncionario.TabIndex = 384
        Me.txtidfuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txttipo
        '
        Me.txttipo.AutoSize = True
        Me.txttipo.BackColor = System.Drawing.Color.Transparent
        Me.txttipo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttipo.ForeColor = System.Drawing.Color.Black
        Me.txttipo.Location = New System.Drawing.Point(705, 23)
        Me.txttipo.Name = "txttipo"
        Me.txttipo.Size = New System.Drawing.Size(0, 19)
        Me.txttipo.TabIndex = 385
        Me.txttipo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtnome
        '
        Me.txtnome.AutoSize = True
        Me.txtnome.BackColor = System.Drawing.Color.Transparent
        Me.txtnome.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.ForeColor = System.Drawing.Color.Black
        Me.txtnome.Location = New System.Drawing.Point(17, 93)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(0, 18)
        Me.txtnome.TabIndex = 387
        Me.txtnome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtnomefuncionario
        '
        Me.txtnomefuncionario.AutoSize = True
        Me.txtnomefuncionario.BackColor = System.Drawing.Color.Transparent
        Me.txtnomefuncionario.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomefuncionario.ForeColor = System.Drawing.Color.Black
        Me.txtnomefuncionario.Location = New System.Drawing.Point(507, 91)
        Me.txtnomefuncionario.Name = "txtnomefuncionario"
        Me.txtnomefuncionario.Size = New System.Drawing.Size(0, 19)
        Me.txtnomefuncionario.TabIndex = 388
        Me.txtnomefuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button3.Location = New System.Drawing.Point(465, 88)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(25, 27)
        Me.Button3.TabIndex = 390
        Me.Button3.UseVisualStyleBackColor = True
        '
        'outropro
        '
        Me.outropro.AutoSize = True
        Me.outropro.BackColor = System.Drawing.Color.Transparent
        Me.outropro.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outropro.ForeColor = System.Drawing.Color.Indigo
        Me.outropro.Location = New System.Drawing.Point(886, 9)
        Me.outropro.Name = "outropro"
        Me.outropro.Size = New System.Drawing.Size(0, 19)
        Me.outropro.TabIndex = 391
        Me.outropro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.outropro.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(112, 397)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 19)
        Me.Label1.TabIndex = 392
        Me.Label1.Text = ":"
        '
        'horaini
        '
        Me.horaini.BackColor = System.Drawing.Color.Ivory
        Me.horaini.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horaini.Items.AddRange(New Object() {"06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.horaini.Location = New System.Drawing.Point(15, 395)
        Me.horaini.MaxLength = 2
        Me.horaini.Name = "horaini"
        Me.horaini.Size = New System.Drawing.Size(91, 27)
        Me.horaini.TabIndex = 393
        '
        'minutoini
        '
        Me.minutoini.BackColor = System.Drawing.Color.Ivory
        Me.minutoini.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minutoini.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minutoini.Location = New System.Drawing.Point(135, 394)
        Me.minutoini.MaxLength = 2
        Me.minutoini.Name = "minutoini"
        Me.minutoini.Size = New System.Drawing.Size(91, 27)
        Me.minutoini.TabIndex = 394
        '
        'txtidpro
        '
        Me.txtidpro.BackColor = System.Drawing.Color.Ivory
        Me.txtidpro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidpro.Location = New System.Drawing.Point(623, 8)
        Me.txtidpro.Name = "txtidpro"
        Me.txtidpro.Size = New System.Drawing.Size(52, 22)
        Me.txtidpro.TabIndex = 395
        Me.txtidpro.TabStop = False
        Me.txtidpro.Visible = False
        '
        'remarcahorario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundoreagendamento
        Me.ClientSize = New System.Drawing.Size(922, 432)
        Me.Controls.Add(Me.txtidpro)
        Me.Controls.Add(Me.minutoini)
        Me.Controls.Add(Me.horaini)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.outropro)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txtnomefuncionario)
        Me.Controls.Add(Me.txtnome)
        Me.Controls.Add(Me.txttipo)
        Me.Controls.Add(Me.txtidfuncionario)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.txtagendamento)
        Me.Controls.Add(Me.dataescolha)
        Me.Controls.Add(Me.minuto)
        Me.Controls.Add(Me.hora)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtidagenda)
        Me.Controls.Add(Me.btnfinaliza)
        Me.Controls.Add(Me.dgdgrade2)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(938, 471)
        Me.MinimumSize = New System.Drawing.Size(938, 471)
        Me.Name = "remarcahorario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REMARCAÇÃO"
        CType(Me.dgdgrade2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtidagenda As System.Windows.Forms.TextBox
    Friend WithEvents btnfinaliza As System.Windows.Forms.Button
    Friend WithEvents dgdgrade2 As System.Windows.Forms.DataGridView
    Friend WithEvents minuto As System.Windows.Forms.ComboBox
    Friend WithEvents hora As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dataescolha As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtagendamento As System.Windows.Forms.Label
    Friend WithEvents txtid As System.Windows.Forms.Label
    Friend WithEvents txtidfuncionario As System.Windows.Forms.Label
    Friend WithEvents txttipo As System.Windows.Forms.Label
    Friend WithEvents txtnome As System.Windows.Forms.Label
    Friend WithEvents txtnomefuncionario As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents outropro As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents horaini As System.Windows.Forms.ComboBox
    Friend WithEvents minutoini As System.Windows.Forms.ComboBox
    Friend WithEvents txtidpro As System.Windows.Forms.TextBox
End Class
