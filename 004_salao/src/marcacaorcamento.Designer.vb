<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class marcacaorcamento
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(marcacaorcamento))
        Me.lblnomepro = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtidmedico = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnfinaliza = New System.Windows.Forms.Button()
        Me.lblest = New System.Windows.Forms.Label()
        Me.lblpreco = New System.Windows.Forms.Label()
        Me.lbldesc = New System.Windows.Forms.Label()
        Me.btnok = New System.Windows.Forms.Button()
        Me.lblsub = New System.Windows.Forms.Label()
        Me.txtqtd = New System.Windows.Forms.TextBox()
        Me.dgdgrade = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtdesc = New System.Windows.Forms.TextBox()
        Me.lblgeral = New System.Windows.Forms.Label()
        Me.Total = New System.Windows.Forms.Label()
        Me.txtidcliente = New System.Windows.Forms.Label()
        Me.lbldata = New System.Windows.Forms.Label()
        Me.lblnomecliente = New System.Windows.Forms.Label()
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblnomepro
        '
        Me.lblnomepro.AutoSize = True
        Me.lblnomepro.BackColor = System.Drawing.Color.Transparent
        Me.lblnomepro.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomepro.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblnomepro.Location = New System.Drawing.Point(147, 135)
        Me.lblnomepro.Name = "lblnomepro"
        Me.lblnomepro.Size = New System.Drawing.Size(0, 19)
        Me.lblnomepro.TabIndex = 285
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button2.Location = New System.Drawing.Point(95, 133)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 27)
        Me.Button2.TabIndex = 284
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtidmedico
        '
        Me.txtidmedico.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtidmedico.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidmedico.Location = New System.Drawing.Point(17, 133)
        Me.txtidmedico.Name = "txtidmedico"
        Me.txtidmedico.Size = New System.Drawing.Size(46, 22)
        Me.txtidmedico.TabIndex = 283
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.excluicategoria
        Me.Button5.Location = New System.Drawing.Point(12, 390)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(234, 45)
        Me.Button5.TabIndex = 281
        Me.Button5.Text = "&Remove Orçamento"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btnfinaliza
        '
        Me.btnfinaliza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfinaliza.Image = My.Resources.Resources.save
        Me.btnfinaliza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfinaliza.Location = New System.Drawing.Point(256, 390)
        Me.btnfinaliza.Name = "btnfinaliza"
        Me.btnfinaliza.Size = New System.Drawing.Size(234, 45)
        Me.btnfinaliza.TabIndex = 280
        Me.btnfinaliza.Text = "Aprovação de Orçamento"
        Me.btnfinaliza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfinaliza.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnfinaliza.UseVisualStyleBackColor = True
        '
        'lblest
        '
        Me.lblest.BackColor = System.Drawing.Color.Transparent
        Me.lblest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblest.Location = New System.Drawing.Point(549, 113)
        Me.lblest.Name = "lblest"
        Me.lblest.Size = New System.Drawing.Size(31, 18)
        Me.lblest.TabIndex = 267
        Me.lblest.Visible = False
        '
        'lblpreco
        '
        Me.lblpreco.AutoSize = True
        Me.lblpreco.BackColor = System.Drawing.Color.Transparent
        Me.lblpreco.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpreco.ForeColor = System.Drawing.Color.Red
        Me.lblpreco.Location = New System.Drawing.Point(489, 177)
        Me.lblpreco.Name = "lblpreco"
        Me.lblpreco.Size = New System.Drawing.Size(0, 18)
        Me.lblpreco.TabIndex = 274
        '
        'lbldesc
        '
        Me.lbldesc.AutoSize = True
        Me.lbldesc.BackColor = System.Drawing.Color.Transparent
        Me.lbldesc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesc.ForeColor = System.Drawing.Color.Red
        Me.lbldesc.Location = New System.Drawing.Point(147, 179)
        Me.lbldesc.Name = "lbldesc"
        Me.lbldesc.Size = New System.Drawing.Size(0, 19)
        Me.lbldesc.TabIndex = 273
        '
        'btnok
        '
        Me.btnok.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnok.Location = New System.Drawing.Point(702, 176)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(77, 23)
        Me.btnok.TabIndex = 271
        Me.btnok.Text = "OK"
        Me.btnok.UseVisualStyleBackColor = True
        '
        'lblsub
        '
        Me.lblsub.BackColor = System.Drawing.Color.LavenderBlush
        Me.lblsub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsub.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblsub.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsub.Location = New System.Drawing.Point(639, 179)
        Me.lblsub.Name = "lblsub"
        Me.lblsub.Size = New System.Drawing.Size(44, 18)
        Me.lblsub.TabIndex = 272
        Me.lblsub.Text = "0"
        '
        'txtqtd
        '
        Me.txtqtd.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtqtd.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.Location = New System.Drawing.Point(572, 179)
        Me.txtqtd.Multiline = True
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Size = New System.Drawing.Size(42, 19)
        Me.txtqtd.TabIndex = 270
        Me.txtqtd.Text = "0"
        '
        'dgdgrade
        '
        Me.dgdgrade.AllowUserToAddRows = False
        Me.dgdgrade.AllowUserToDeleteRows = False
        Me.dgdgrade.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdgrade.BackgroundColor = System.Drawing.Color.Thistle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdgrade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdgrade.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdgrade.GridColor = System.Drawing.Color.Thistle
        Me.dgdgrade.Location = New System.Drawing.Point(13, 215)
        Me.dgdgrade.Name = "dgdgrade"
        Me.dgdgrade.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdgrade.Size = New System.Drawing.Size(772, 165)
        Me.dgdgrade.TabIndex = 266
        Me.dgdgrade.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button1.Location = New System.Drawing.Point(95, 173)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 27)
        Me.Button1.TabIndex = 269
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtdesc
        '
        Me.txtdesc.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtdesc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesc.Location = New System.Drawing.Point(17, 178)
        Me.txtdesc.Name = "txtdesc"
        Me.txtdesc.Size = New System.Drawing.Size(47, 22)
        Me.txtdesc.TabIndex = 268
        '
        'lblgeral
        '
        Me.lblgeral.BackColor = System.Drawing.Color.Transparent
        Me.lblgeral.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgeral.Location = New System.Drawing.Point(666, 402)
        Me.lblgeral.Name = "lblgeral"
        Me.lblgeral.Size = New System.Drawing.Size(112, 33)
        Me.lblgeral.TabIndex = 288
        Me.lblgeral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total
        '
        Me.Total.AutoSize = True
        Me.Total.BackColor = System.Drawing.Color.Transparent
        Me.Total.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Red
        Me.Total.Location = New System.Drawing.Point(576, 406)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(93, 22)
        Me.Total.TabIndex = 287
        Me.Total.Text = "Total R$:"
        '
        'txtidcliente
        '
        Me.txtidcliente.AutoSize = True
        Me.txtidcliente.BackColor = System.Drawing.Color.Transparent
        Me.txtidcliente.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidcliente.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.txtidcliente.Location = New System.Drawing.Point(19, 88)
        Me.txtidcliente.Name = "txtidcliente"
        Me.txtidcliente.Size = New System.Drawing.Size(0, 22)
        Me.txtidcliente.TabIndex = 289
        '
        'lbldata
        '
        Me.lbldata.BackColor = System.Drawing.Color.Transparent
        Me.lbldata.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldata.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lbldata.Location = New System.Drawing.Point(569, 93)
        Me.lbldata.Name = "lbldata"
        Me.lbldata.Size = New System.Drawing.Size(100, 22)
        Me.lbldata.TabIndex = 290
        '
        'lblnomecliente
        '
        Me.lblnomecliente.AutoSize = True
        Me.lblnomecliente.BackColor = System.Drawing.Color.Transparent
        Me.lblnomecliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomecliente.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblnomecliente.Location = New System.Drawing.Point(147, 90)
        Me.lblnomecliente.Name = "lblnomecliente"
        Me.lblnomecliente.Size = New System.Drawing.Size(0, 19)
        Me.lblnomecliente.TabIndex = 291
        '
        'marcacaorcamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.marcacaoorcamento
        Me.ClientSize = New System.Drawing.Size(796, 443)
        Me.Controls.Add(Me.lblnomecliente)
        Me.Controls.Add(Me.lbldata)
        Me.Controls.Add(Me.txtidcliente)
        Me.Controls.Add(Me.lblgeral)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.lblnomepro)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtidmedico)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btnfinaliza)
        Me.Controls.Add(Me.lblest)
        Me.Controls.Add(Me.lblpreco)
        Me.Controls.Add(Me.lbldesc)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.lblsub)
        Me.Controls.Add(Me.txtqtd)
        Me.Controls.Add(Me.dgdgrade)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtdesc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(804, 477)
        Me.Name = "marcacaorcamento"
        Me.Text = "ORÇAMENTO"
        CType(Me.dgdgrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblnomepro As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtidmedico As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents btnfinaliza As System.Windows.Forms.Button
    Friend WithEvents lblest As System.Windows.Forms.Label
    Friend WithEvents lblpreco As System.Windows.Forms.Label
    Friend WithEvents lbldesc As System.Windows.Forms.Label
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents lblsub As System.Windows.Forms.Label
    Friend WithEvents txtqtd As System.Windows.Forms.TextBox
    Friend WithEvents dgdgrade As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtdesc As System.Windows.Forms.TextBox
    Friend WithEvents lblgeral As System.Windows.Forms.Label
    Friend WithEvents Total As System.Windows.Forms.Label
    Friend WithEvents txtidcliente As System.Windows.Forms.Label
    Friend WithEvents lbldata As System.Windows.Forms.Label
    Friend WithEvents lblnomecliente As System.Windows.Forms.Label
End Class
