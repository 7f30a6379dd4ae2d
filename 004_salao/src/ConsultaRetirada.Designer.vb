<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConsultaRetirada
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConsultaRetirada))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnpes = New System.Windows.Forms.Button()
        Me.Datafim = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.valor = New System.Windows.Forms.Label()
        Me.total = New System.Windows.Forms.Label()
        Me.grdcomi = New System.Windows.Forms.DataGridView()
        CType(Me.grdcomi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.print
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(731, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 53)
        Me.Button1.TabIndex = 520
        Me.Button1.Text = "&Imprimir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnpes
        '
        Me.btnpes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpes.Image = My.Resources.Resources.consulta
        Me.btnpes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnpes.Location = New System.Drawing.Point(594, 22)
        Me.btnpes.Name = "btnpes"
        Me.btnpes.Size = New System.Drawing.Size(127, 53)
        Me.btnpes.TabIndex = 17
        Me.btnpes.Text = "&Pesquisar"
        Me.btnpes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnpes.UseVisualStyleBackColor = True
        '
        'Datafim
        '
        Me.Datafim.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.CalendarTitleBackColor = System.Drawing.SystemColors.Highlight
        Me.Datafim.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datafim.Location = New System.Drawing.Point(123, 47)
        Me.Datafim.Name = "Datafim"
        Me.Datafim.Size = New System.Drawing.Size(96, 21)
        Me.Datafim.TabIndex = 16
        '
        'dataini
        '
        Me.dataini.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.CalendarTitleBackColor = System.Drawing.SystemColors.Highlight
        Me.dataini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(16, 46)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(96, 21)
        Me.dataini.TabIndex = 15
        '
        'cbopro
        '
        Me.cbopro.BackColor = System.Drawing.Color.Ivory
        Me.cbopro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(238, 46)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(238, 21)
        Me.cbopro.TabIndex = 541
        Me.cbopro.Text = "SELECIONE"
        '
        'valor
        '
        Me.valor.BackColor = System.Drawing.Color.Transparent
        Me.valor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.valor.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.valor.Location = New System.Drawing.Point(733, 404)
        Me.valor.Name = "valor"
        Me.valor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.valor.Size = New System.Drawing.Size(122, 24)
        Me.valor.TabIndex = 550
        Me.valor.Text = "0"
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.Location = New System.Drawing.Point(598, 410)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(0, 25)
        Me.total.TabIndex = 549
        '
        'grdcomi
        '
        Me.grdcomi.AllowUserToAddRows = False
        Me.grdcomi.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdcomi.BackgroundColor = System.Drawing.Color.Thistle
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdcomi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdcomi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdcomi.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdcomi.Location = New System.Drawing.Point(16, 88)
        Me.grdcomi.Name = "grdcomi"
        Me.grdcomi.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdcomi.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdcomi.Size = New System.Drawing.Size(841, 310)
        Me.grdcomi.TabIndex = 551
        '
        'ConsultaRetirada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImage = My.Resources.Resources.fundoconsultaretirada1
        Me.ClientSize = New System.Drawing.Size(871, 438)
        Me.Controls.Add(Me.grdcomi)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnpes)
        Me.Controls.Add(Me.valor)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.Datafim)
        Me.Controls.Add(Me.dataini)
        Me.Controls.Add(Me.cbopro)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(887, 477)
        Me.MinimumSize = New System.Drawing.Size(887, 477)
        Me.Name = "ConsultaRetirada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta Retirada"
        CType(Me.grdcomi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnpes As System.Windows.Forms.Button
    Friend WithEvents Datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents valor As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents grdcomi As System.Windows.Forms.DataGridView
End Class
