<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Despesa
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Despesa))
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.total = New System.Windows.Forms.Label()
        Me.btnexc = New System.Windows.Forms.Button()
        Me.btngra = New System.Windows.Forms.Button()
        Me.btnlimpa = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Datafim = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.grddespesa = New System.Windows.Forms.DataGridView()
        Me.txtvalor = New System.Windows.Forms.TextBox()
        Me.txtdespesa = New System.Windows.Forms.TextBox()
        Me.dtdespesa = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cbcentrodecusto = New System.Windows.Forms.ComboBox()
        CType(Me.grddespesa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(10, 501)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(33, 20)
        Me.txtid.TabIndex = 532
        Me.txtid.TabStop = False
        Me.txtid.Visible = False
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.total.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.total.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.Location = New System.Drawing.Point(384, 511)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(61, 20)
        Me.total.TabIndex = 531
        Me.total.Text = "R$ 0,00"
        '
        'btnexc
        '
        Me.btnexc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexc.Image = My.Resources.Resources.iconclose
        Me.btnexc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexc.Location = New System.Drawing.Point(345, 117)
        Me.btnexc.Name = "btnexc"
        Me.btnexc.Size = New System.Drawing.Size(120, 41)
        Me.btnexc.TabIndex = 40
        Me.btnexc.Text = "       &Excluir"
        Me.btnexc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnexc.UseVisualStyleBackColor = True
        '
        'btngra
        '
        Me.btngra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngra.Image = My.Resources.Resources.iconsave
        Me.btngra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngra.Location = New System.Drawing.Point(345, 55)
        Me.btngra.Name = "btngra"
        Me.btngra.Size = New System.Drawing.Size(120, 41)
        Me.btngra.TabIndex = 35
        Me.btngra.Text = "   &Gravar/Alterar"
        Me.btngra.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btngra.UseVisualStyleBackColor = True
        '
        'btnlimpa
        '
        Me.btnlimpa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlimpa.Image = My.Resources.Resources.iconlmpadespesadiaria
        Me.btnlimpa.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnlimpa.Location = New System.Drawing.Point(294, 214)
        Me.btnlimpa.Name = "btnlimpa"
        Me.btnlimpa.Size = New System.Drawing.Size(86, 32)
        Me.btnlimpa.TabIndex = 60
        Me.btnlimpa.Text = "&Limpar"
        Me.btnlimpa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnlimpa.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.lupamenor
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(199, 214)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 32)
        Me.Button1.TabIndex = 50
        Me.Button1.Text = "&Pesquisar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Datafim
        '
        Me.Datafim.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.CalendarTitleBackColor = System.Drawing.SystemColors.Highlight
        Me.Datafim.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datafim.Location = New System.Drawing.Point(105, 225)
        Me.Datafim.Name = "Datafim"
        Me.Datafim.Size = New System.Drawing.Size(85, 21)
        Me.Datafim.TabIndex = 30
        '
        'dataini
        '
        Me.dataini.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.CalendarTitleBackColor = System.Drawing.SystemColors.Highlight
        Me.dataini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(13, 225)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(86, 21)
        Me.dataini.TabIndex = 20
        '
        'grddespesa
        '
        Me.grddespesa.AllowUserToAddRows = False
        Me.grddespesa.AllowUserToDeleteRows = False
        Me.grddespesa.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grddespesa.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.grddespesa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grddespesa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grddespesa.GridColor = System.Drawing.Color.Thistle
        Me.grddespesa.Location = New System.Drawing.Point(10, 254)
        Me.grddespesa.Name = "grddespesa"
        Me.grddespesa.Size = New System.Drawing.Size(464, 248)
        Me.grddespesa.TabIndex = 524
        Me.grddespesa.TabStop = False
        '
        'txtvalor
        '
        Me.txtvalor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.Location = New System.Drawing.Point(47, 146)
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(116, 22)
        Me.txtvalor.TabIndex = 15
        Me.txtvalor.Text = "0,00"
        '
        'txtdespesa
        '
        Me.txtdespesa.Location = New System.Drawing.Point(15, 58)
        Me.txtdespesa.Name = "txtdespesa"
        Me.txtdespesa.Size = New System.Drawing.Size(267, 20)
        Me.txtdespesa.TabIndex = 13
        '
        'dtdespesa
        '
        Me.dtdespesa.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtdespesa.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.dtdespesa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtdespesa.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtdespesa.Location = New System.Drawing.Point(358, 8)
        Me.dtdespesa.Name = "dtdespesa"
        Me.dtdespesa.Size = New System.Drawing.Size(113, 21)
        Me.dtdespesa.TabIndex = 12
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.iconreports
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(383, 214)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 32)
        Me.Button2.TabIndex = 70
        Me.Button2.Text = "&Relatório"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cbcentrodecusto
        '
        Me.cbcentrodecusto.BackColor = System.Drawing.Color.White
        Me.cbcentrodecusto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcentrodecusto.FormattingEnabled = True
        Me.cbcentrodecusto.Location = New System.Drawing.Point(15, 100)
        Me.cbcentrodecusto.Name = "cbcentrodecusto"
        Me.cbcentrodecusto.Size = New System.Drawing.Size(267, 24)
        Me.cbcentrodecusto.TabIndex = 14
        Me.cbcentrodecusto.Text = "SELECIONE"
        '
        'Despesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundodespesadiaria
        Me.ClientSize = New System.Drawing.Size(477, 537)
        Me.Controls.Add(Me.cbcentrodecusto)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnlimpa)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.dtdespesa)
        Me.Controls.Add(Me.Datafim)
        Me.Controls.Add(Me.dataini)
        Me.Controls.Add(Me.btnexc)
        Me.Controls.Add(Me.btngra)
        Me.Controls.Add(Me.txtdespesa)
        Me.Controls.Add(Me.grddespesa)
        Me.Controls.Add(Me.txtvalor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(493, 576)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(493, 576)
        Me.Name = "Despesa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Despesa Diária"
        CType(Me.grddespesa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtvalor As TextBox
    Friend WithEvents txtdespesa As TextBox
    Friend WithEvents dtdespesa As DateTimePicker
    Friend WithEvents grddespesa As DataGridView
    Friend WithEvents btnexc As Button
    Friend WithEvents btngra As Button
    Friend WithEvents btnlimpa As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Datafim As DateTimePicker
    Friend WithEvents dataini As DateTimePicker
    Friend WithEvents total As Label
    Friend WithEvents txtid As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents cbcentrodecusto As ComboBox
End Class
