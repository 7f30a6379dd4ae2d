<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Consulta_Cheque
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.total = New System.Windows.Forms.Label()
        Me.cbbanco = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.banco = New System.Windows.Forms.RadioButton()
        Me.filtro = New System.Windows.Forms.RadioButton()
        Me.Btnrel = New System.Windows.Forms.Button()
        Me.btnlimpa = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Datafim = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.gradecheque = New System.Windows.Forms.DataGridView()
        Me.picliente = New System.Windows.Forms.PictureBox()
        Me.picbanco = New System.Windows.Forms.PictureBox()
        CType(Me.gradecheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.Location = New System.Drawing.Point(458, 525)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(65, 19)
        Me.total.TabIndex = 533
        Me.total.Text = "R$ 0,00"
        '
        'cbbanco
        '
        Me.cbbanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbbanco.FormattingEnabled = True
        Me.cbbanco.Items.AddRange(New Object() {"Bradesco", "Itau", "Banco do Brasil", "Nossa Caixa", "Banco Real", "Unibanco", "Santader", "Caixa Ecônomica"})
        Me.cbbanco.Location = New System.Drawing.Point(314, 39)
        Me.cbbanco.Name = "cbbanco"
        Me.cbbanco.Size = New System.Drawing.Size(221, 22)
        Me.cbbanco.TabIndex = 532
        Me.cbbanco.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(312, 39)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(221, 20)
        Me.TextBox1.TabIndex = 531
        Me.TextBox1.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Location = New System.Drawing.Point(192, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton1.TabIndex = 10
        Me.RadioButton1.Text = "Cliente"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'banco
        '
        Me.banco.AutoSize = True
        Me.banco.BackColor = System.Drawing.Color.Transparent
        Me.banco.Location = New System.Drawing.Point(113, 41)
        Me.banco.Name = "banco"
        Me.banco.Size = New System.Drawing.Size(56, 17)
        Me.banco.TabIndex = 5
        Me.banco.Text = "Banco"
        Me.banco.UseVisualStyleBackColor = False
        '
        'filtro
        '
        Me.filtro.AutoSize = True
        Me.filtro.BackColor = System.Drawing.Color.Transparent
        Me.filtro.Checked = True
        Me.filtro.Location = New System.Drawing.Point(25, 41)
        Me.filtro.Name = "filtro"
        Me.filtro.Size = New System.Drawing.Size(71, 17)
        Me.filtro.TabIndex = 1
        Me.filtro.TabStop = True
        Me.filtro.Text = "Sem Filtro"
        Me.filtro.UseVisualStyleBackColor = False
        '
        'Btnrel
        '
        Me.Btnrel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnrel.Image = My.Resources.Resources.chart1
        Me.Btnrel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btnrel.Location = New System.Drawing.Point(447, 91)
        Me.Btnrel.Name = "Btnrel"
        Me.Btnrel.Size = New System.Drawing.Size(95, 53)
        Me.Btnrel.TabIndex = 35
        Me.Btnrel.Text = "&Relatorio"
        Me.Btnrel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btnrel.UseVisualStyleBackColor = True
        '
        'btnlimpa
        '
        Me.btnlimpa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlimpa.Image = My.Resources.Resources.limpa4
        Me.btnlimpa.Location = New System.Drawing.Point(342, 92)
        Me.btnlimpa.Name = "btnlimpa"
        Me.btnlimpa.Size = New System.Drawing.Size(95, 53)
        Me.btnlimpa.TabIndex = 30
        Me.btnlimpa.Text = "&Limpar"
        Me.btnlimpa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnlimpa.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.lupa2
        Me.Button1.Location = New System.Drawing.Point(235, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 53)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "&Pesquisar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Datafim
        '
        Me.Datafim.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.CalendarForeColor = System.Drawing.Color.Indigo
        Me.Datafim.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.Datafim.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.Datafim.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datafim.Location = New System.Drawing.Point(62, 92)
        Me.Datafim.Name = "Datafim"
        Me.Datafim.Size = New System.Drawing.Size(96, 21)
        Me.Datafim.TabIndex = 16
        '
        'dataini
        '
        Me.dataini.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.CalendarForeColor = System.Drawing.Color.Indigo
        Me.dataini.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dataini.CalendarTitleForeColor = System.Drawing.Color.Purple
        Me.dataini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(62, 117)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(96, 21)
        Me.dataini.TabIndex = 20
        '
        'gradecheque
        '
        Me.gradecheque.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradecheque.BackgroundColor = System.Drawing.Color.Thistle
        Me.gradecheque.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradecheque.GridColor = System.Drawing.Color.Thistle
        Me.gradecheque.Location = New System.Drawing.Point(18, 153)
        Me.gradecheque.Name = "gradecheque"
        Me.gradecheque.Size = New System.Drawing.Size(524, 355)
        Me.gradecheque.TabIndex = 0
        '
        'picliente
        '
        Me.picliente.Image = My.Resources.Resources.nomecleinte
        Me.picliente.Location = New System.Drawing.Point(309, 5)
        Me.picliente.Name = "picliente"
        Me.picliente.Size = New System.Drawing.Size(230, 61)
        Me.picliente.TabIndex = 534
        Me.picliente.TabStop = False
        '
        'picbanco
        '
        Me.picbanco.Image = My.Resources.Resources.nomebanco
        Me.picbanco.Location = New System.Drawing.Point(309, 5)
        Me.picbanco.Name = "picbanco"
        Me.picbanco.Size = New System.Drawing.Size(230, 61)
        Me.picbanco.TabIndex = 535
        Me.picbanco.TabStop = False
        '
        'Consulta_Cheque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.consultacheque
        Me.ClientSize = New System.Drawing.Size(560, 560)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.banco)
        Me.Controls.Add(Me.filtro)
        Me.Controls.Add(Me.Btnrel)
        Me.Controls.Add(Me.gradecheque)
        Me.Controls.Add(Me.btnlimpa)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbbanco)
        Me.Controls.Add(Me.Datafim)
        Me.Controls.Add(Me.dataini)
        Me.Controls.Add(Me.picbanco)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.picliente)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(568, 594)
        Me.Name = "Consulta_Cheque"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta Cheque Pré-Datados"
        CType(Me.gradecheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gradecheque As System.Windows.Forms.DataGridView
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents banco As System.Windows.Forms.RadioButton
    Friend WithEvents filtro As System.Windows.Forms.RadioButton
    Friend WithEvents Btnrel As System.Windows.Forms.Button
    Friend WithEvents btnlimpa As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cbbanco As System.Windows.Forms.ComboBox
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents picliente As System.Windows.Forms.PictureBox
    Friend WithEvents picbanco As System.Windows.Forms.PictureBox
End Class
