<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class individual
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(individual))
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gradeindividual = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.totmovimento = New System.Windows.Forms.TextBox()
        Me.totdesconto = New System.Windows.Forms.TextBox()
        Me.totcorte = New System.Windows.Forms.TextBox()
        Me.cboSELECIONE = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.btnimp = New System.Windows.Forms.Button()
        Me.datainicial = New System.Windows.Forms.DateTimePicker()
        Me.datafinal = New System.Windows.Forms.DateTimePicker()
        CType(Me.gradeindividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(602, 178)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(125, 13)
        Me.lbl3.TabIndex = 248
        Me.lbl3.Text = "Total Movimento: R$"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(607, 148)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(122, 13)
        Me.lbl2.TabIndex = 247
        Me.lbl2.Text = "Total de Descontos:"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(574, 117)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(155, 13)
        Me.lbl1.TabIndex = 246
        Me.lbl1.Text = "Agendamentos Efetuados:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(402, 175)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 23)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Pesquisar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'gradeindividual
        '
        Me.gradeindividual.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradeindividual.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gradeindividual.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradeindividual.Location = New System.Drawing.Point(5, 220)
        Me.gradeindividual.Name = "gradeindividual"
        Me.gradeindividual.Size = New System.Drawing.Size(781, 334)
        Me.gradeindividual.TabIndex = 244
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 16)
        Me.Label3.TabIndex = 243
        Me.Label3.Text = "Selecine a data inicial e final"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.individual
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(801, 97)
        Me.PictureBox1.TabIndex = 242
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(142, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 241
        Me.Label2.Text = "Data Final:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 240
        Me.Label1.Text = "Data Inicial:"
        '
        'totmovimento
        '
        Me.totmovimento.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.totmovimento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.totmovimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totmovimento.Location = New System.Drawing.Point(733, 179)
        Me.totmovimento.Name = "totmovimento"
        Me.totmovimento.Size = New System.Drawing.Size(51, 13)
        Me.totmovimento.TabIndex = 251
        '
        'totdesconto
        '
        Me.totdesconto.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.totdesconto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.totdesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totdesconto.Location = New System.Drawing.Point(733, 149)
        Me.totdesconto.Name = "totdesconto"
        Me.totdesconto.Size = New System.Drawing.Size(51, 13)
        Me.totdesconto.TabIndex = 250
        '
        'totcorte
        '
        Me.totcorte.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.totcorte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.totcorte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totcorte.Location = New System.Drawing.Point(733, 118)
        Me.totcorte.Name = "totcorte"
        Me.totcorte.Size = New System.Drawing.Size(51, 13)
        Me.totcorte.TabIndex = 249
        '
        'cboSELECIONE
        '
        Me.cboSELECIONE.FormattingEnabled = True
        Me.cboSELECIONE.Location = New System.Drawing.Point(262, 176)
        Me.cboSELECIONE.Name = "cboSELECIONE"
        Me.cboSELECIONE.Size = New System.Drawing.Size(121, 21)
        Me.cboSELECIONE.TabIndex = 10
        Me.cboSELECIONE.Text = "SELECIONE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(260, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "Profissional:"
        '
        'btnimp
        '
        Me.btnimp.Location = New System.Drawing.Point(493, 175)
        Me.btnimp.Name = "btnimp"
        Me.btnimp.Size = New System.Drawing.Size(74, 23)
        Me.btnimp.TabIndex = 20
        Me.btnimp.Text = "Imprimir"
        Me.btnimp.UseVisualStyleBackColor = True
        '
        'datainicial
        '
        Me.datainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datainicial.Location = New System.Drawing.Point(23, 177)
        Me.datainicial.Name = "datainicial"
        Me.datainicial.Size = New System.Drawing.Size(96, 20)
        Me.datainicial.TabIndex = 1
        '
        'datafinal
        '
        Me.datafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafinal.Location = New System.Drawing.Point(144, 177)
        Me.datafinal.Name = "datafinal"
        Me.datafinal.Size = New System.Drawing.Size(96, 20)
        Me.datafinal.TabIndex = 5
        '
        'individual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundo4
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.datafinal)
        Me.Controls.Add(Me.datainicial)
        Me.Controls.Add(Me.btnimp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboSELECIONE)
        Me.Controls.Add(Me.totmovimento)
        Me.Controls.Add(Me.totdesconto)
        Me.Controls.Add(Me.totcorte)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.gradeindividual)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.Name = "individual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Individual"
        CType(Me.gradeindividual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents gradeindividual As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents totmovimento As System.Windows.Forms.TextBox
    Friend WithEvents totdesconto As System.Windows.Forms.TextBox
    Friend WithEvents totcorte As System.Windows.Forms.TextBox
    Friend WithEvents cboSELECIONE As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents btnimp As System.Windows.Forms.Button
    Friend WithEvents datainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents datafinal As System.Windows.Forms.DateTimePicker
End Class
