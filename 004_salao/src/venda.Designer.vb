<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class venda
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
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.cartao2 = New System.Windows.Forms.ComboBox()
        Me.num2 = New System.Windows.Forms.NumericUpDown()
        Me.np2 = New System.Windows.Forms.Label()
        Me.cartao1 = New System.Windows.Forms.ComboBox()
        Me.num1 = New System.Windows.Forms.NumericUpDown()
        Me.np1 = New System.Windows.Forms.Label()
        Me.valor4 = New System.Windows.Forms.TextBox()
        Me.valor2 = New System.Windows.Forms.TextBox()
        Me.valor3 = New System.Windows.Forms.TextBox()
        Me.nome3 = New System.Windows.Forms.Label()
        Me.valor1 = New System.Windows.Forms.TextBox()
        Me.nome1 = New System.Windows.Forms.Label()
        Me.lblexpress = New System.Windows.Forms.Label()
        Me.txttroco = New System.Windows.Forms.TextBox()
        Me.lbltroco = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblgeral = New System.Windows.Forms.TextBox()
        Me.lbldesc = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Total = New System.Windows.Forms.Label()
        Me.lblreceber = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgdgrade2 = New System.Windows.Forms.DataGridView()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        CType(Me.num2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdgrade2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PrintPreviewControl1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(12, 668)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(501, 465)
        Me.PrintPreviewControl1.TabIndex = 10
        Me.PrintPreviewControl1.Zoom = 1.5R
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(27, 149)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(221, 59)
        Me.TextBox3.TabIndex = 14
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(27, 267)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(221, 59)
        Me.TextBox4.TabIndex = 15
        '
        'cartao2
        '
        Me.cartao2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cartao2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cartao2.FormattingEnabled = True
        Me.cartao2.Location = New System.Drawing.Point(960, 532)
        Me.cartao2.Name = "cartao2"
        Me.cartao2.Size = New System.Drawing.Size(145, 24)
        Me.cartao2.TabIndex = 352
        '
        'num2
        '
        Me.num2.Location = New System.Drawing.Point(919, 534)
        Me.num2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num2.Name = "num2"
        Me.num2.Size = New System.Drawing.Size(36, 20)
        Me.num2.TabIndex = 353
        Me.num2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'np2
        '
        Me.np2.AutoSize = True
        Me.np2.BackColor = System.Drawing.Color.Transparent
        Me.np2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.np2.ForeColor = System.Drawing.Color.Black
        Me.np2.Location = New System.Drawing.Point(881, 536)
        Me.np2.Name = "np2"
        Me.np2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.np2.Size = New System.Drawing.Size(35, 16)
        Me.np2.TabIndex = 354
        Me.np2.Text = "Nº P"
        Me.np2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cartao1
        '
        Me.cartao1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cartao1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cartao1.FormattingEnabled = True
        Me.cartao1.Location = New System.Drawing.Point(699, 533)
        Me.cartao1.Name = "cartao1"
        Me.cartao1.Size = New System.Drawing.Size(146, 24)
        Me.cartao1.TabIndex = 355
        '
        'num1
        '
        Me.num1.Location = New System.Drawing.Point(657, 534)
        Me.num1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num1.Name = "num1"
        Me.num1.Size = New System.Drawing.Size(36, 20)
        Me.num1.TabIndex = 356
        Me.num1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'np1
        '
        Me.np1.AutoSize = True
        Me.np1.BackColor = System.Drawing.Color.Transparent
        Me.np1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.np1.ForeColor = System.Drawing.Color.Black
        Me.np1.Location = New System.Drawing.Point(617, 536)
        Me.np1.Name = "np1"
        Me.np1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.np1.Size = New System.Drawing.Size(35, 16)
        Me.np1.TabIndex = 357
        Me.np1.Text = "Nº P"
        Me.np1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'valor4
        '
        Me.valor4.BackColor = System.Drawing.Color.GhostWhite
        Me.valor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor4.ForeColor = System.Drawing.Color.Red
        Me.valor4.Location = New System.Drawing.Point(960, 601)
        Me.valor4.Multiline = True
        Me.valor4.Name = "valor4"
        Me.valor4.Size = New System.Drawing.Size(145, 35)
        Me.valor4.TabIndex = 363
        Me.valor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valor2
        '
        Me.valor2.BackColor = System.Drawing.Color.GhostWhite
        Me.valor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor2.ForeColor = System.Drawing.Color.Red
        Me.valor2.Location = New System.Drawing.Point(960, 564)
        Me.valor2.Multiline = True
        Me.valor2.Name = "valor2"
        Me.valor2.Size = New System.Drawing.Size(145, 35)
        Me.valor2.TabIndex = 362
        Me.valor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valor3
        '
        Me.valor3.BackColor = System.Drawing.Color.GhostWhite
        Me.valor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor3.ForeColor = System.Drawing.Color.Red
        Me.valor3.Location = New System.Drawing.Point(700, 600)
        Me.valor3.Multiline = True
        Me.valor3.Name = "valor3"
        Me.valor3.Size = New System.Drawing.Size(145, 35)
        Me.valor3.TabIndex = 361
        Me.valor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nome3
        '
        Me.nome3.AutoSize = True
        Me.nome3.BackColor = System.Drawing.Color.Transparent
        Me.nome3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome3.ForeColor = System.Drawing.Color.Black
        Me.nome3.Location = New System.Drawing.Point(638, 605)
        Me.nome3.Name = "nome3"
        Me.nome3.Size = New System.Drawing.Size(70, 16)
        Me.nome3.TabIndex = 359
        Me.nome3.Text = "Controle:"
        '
        'valor1
        '
        Me.valor1.BackColor = System.Drawing.Color.GhostWhite
        Me.valor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor1.ForeColor = System.Drawing.Color.Red
        Me.valor1.Location = New System.Drawing.Point(700, 563)
        Me.valor1.Multiline = True
        Me.valor1.Name = "valor1"
        Me.valor1.Size = New System.Drawing.Size(145, 35)
        Me.valor1.TabIndex = 360
        Me.valor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nome1
        '
        Me.nome1.AutoSize = True
        Me.nome1.BackColor = System.Drawing.Color.Transparent
        Me.nome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome1.ForeColor = System.Drawing.Color.Black
        Me.nome1.Location = New System.Drawing.Point(604, 574)
        Me.nome1.Name = "nome1"
        Me.nome1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nome1.Size = New System.Drawing.Size(101, 16)
        Me.nome1.TabIndex = 358
        Me.nome1.Text = "  Dinheiro R$:"
        Me.nome1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblexpress
        '
        Me.lblexpress.AutoSize = True
        Me.lblexpress.BackColor = System.Drawing.Color.Transparent
        Me.lblexpress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblexpress.ForeColor = System.Drawing.Color.Black
        Me.lblexpress.Location = New System.Drawing.Point(861, 575)
        Me.lblexpress.Name = "lblexpress"
        Me.lblexpress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblexpress.Size = New System.Drawing.Size(101, 16)
        Me.lblexpress.TabIndex = 364
        Me.lblexpress.Text = "  Dinheiro R$:"
        Me.lblexpress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttroco
        '
        Me.txttroco.BackColor = System.Drawing.Color.GhostWhite
        Me.txttroco.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttroco.ForeColor = System.Drawing.Color.Red
        Me.txttroco.Location = New System.Drawing.Point(960, 643)
        Me.txttroco.Multiline = True
        Me.txttroco.Name = "txttroco"
        Me.txttroco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttroco.Size = New System.Drawing.Size(145, 35)
        Me.txttroco.TabIndex = 366
        Me.txttroco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltroco
        '
        Me.lbltroco.AutoSize = True
        Me.lbltroco.BackColor = System.Drawing.Color.Transparent
        Me.lbltroco.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltroco.ForeColor = System.Drawing.Color.Black
        Me.lbltroco.Location = New System.Drawing.Point(897, 667)
        Me.lbltroco.Name = "lbltroco"
        Me.lbltroco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbltroco.Size = New System.Drawing.Size(58, 18)
        Me.lbltroco.TabIndex = 365
        Me.lbltroco.Text = "Troco:"
        Me.lbltroco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 24)
        Me.Label1.TabIndex = 367
        Me.Label1.Text = "Código"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 24)
        Me.Label2.TabIndex = 368
        Me.Label2.Text = "Quantidade"
        '
        'lblgeral
        '
        Me.lblgeral.BackColor = System.Drawing.Color.GhostWhite
        Me.lblgeral.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblgeral.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgeral.ForeColor = System.Drawing.Color.Red
        Me.lblgeral.Location = New System.Drawing.Point(960, 481)
        Me.lblgeral.Multiline = True
        Me.lblgeral.Name = "lblgeral"
        Me.lblgeral.ReadOnly = True
        Me.lblgeral.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblgeral.Size = New System.Drawing.Size(144, 34)
        Me.lblgeral.TabIndex = 371
        Me.lblgeral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbldesc
        '
        Me.lbldesc.BackColor = System.Drawing.Color.GhostWhite
        Me.lbldesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbldesc.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbldesc.Location = New System.Drawing.Point(700, 482)
        Me.lbldesc.Multiline = True
        Me.lbldesc.Name = "lbldesc"
        Me.lbldesc.Size = New System.Drawing.Size(144, 34)
        Me.lbldesc.TabIndex = 370
        Me.lbldesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(590, 482)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 25)
        Me.Label8.TabIndex = 373
        Me.Label8.Text = "Desc R$:"
        '
        'Total
        '
        Me.Total.AutoSize = True
        Me.Total.BackColor = System.Drawing.Color.Transparent
        Me.Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Black
        Me.Total.Location = New System.Drawing.Point(862, 482)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(89, 25)
        Me.Total.TabIndex = 372
        Me.Total.Text = "Tot. R$:"
        '
        'lblreceber
        '
        Me.lblreceber.AutoSize = True
        Me.lblreceber.BackColor = System.Drawing.Color.Transparent
        Me.lblreceber.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreceber.ForeColor = System.Drawing.Color.Black
        Me.lblreceber.Location = New System.Drawing.Point(793, 668)
        Me.lblreceber.Name = "lblreceber"
        Me.lblreceber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblreceber.Size = New System.Drawing.Size(102, 18)
        Me.lblreceber.TabIndex = 374
        Me.lblreceber.Text = "Dinheiro R$:"
        Me.lblreceber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(146, 529)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 51)
        Me.Label4.TabIndex = 375
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(35, 517)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 73)
        Me.Label5.TabIndex = 376
        Me.Label5.Text = "R$"
        '
        'dgdgrade2
        '
        Me.dgdgrade2.AllowUserToAddRows = False
        Me.dgdgrade2.AllowUserToDeleteRows = False
        Me.dgdgrade2.AllowUserToOrderColumns = True
        Me.dgdgrade2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdgrade2.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dgdgrade2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdgrade2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdgrade2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Indigo
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdgrade2.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdgrade2.GridColor = System.Drawing.Color.Thistle
        Me.dgdgrade2.Location = New System.Drawing.Point(329, 107)
        Me.dgdgrade2.Name = "dgdgrade2"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdgrade2.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdgrade2.Size = New System.Drawing.Size(776, 350)
        Me.dgdgrade2.TabIndex = 377
        Me.dgdgrade2.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(27, 379)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(146, 24)
        Me.ComboBox1.TabIndex = 378
        '
        'venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1112, 690)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.dgdgrade2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblreceber)
        Me.Controls.Add(Me.lblgeral)
        Me.Controls.Add(Me.lbldesc)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txttroco)
        Me.Controls.Add(Me.lbltroco)
        Me.Controls.Add(Me.valor4)
        Me.Controls.Add(Me.valor2)
        Me.Controls.Add(Me.valor3)
        Me.Controls.Add(Me.nome3)
        Me.Controls.Add(Me.valor1)
        Me.Controls.Add(Me.nome1)
        Me.Controls.Add(Me.lblexpress)
        Me.Controls.Add(Me.cartao1)
        Me.Controls.Add(Me.num1)
        Me.Controls.Add(Me.np1)
        Me.Controls.Add(Me.cartao2)
        Me.Controls.Add(Me.num2)
        Me.Controls.Add(Me.np2)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Name = "venda"
        Me.Text = "Venda"
        CType(Me.num2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdgrade2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents cartao2 As System.Windows.Forms.ComboBox
    Friend WithEvents num2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents np2 As System.Windows.Forms.Label
    Friend WithEvents cartao1 As System.Windows.Forms.ComboBox
    Friend WithEvents num1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents np1 As System.Windows.Forms.Label
    Friend WithEvents valor4 As System.Windows.Forms.TextBox
    Friend WithEvents valor2 As System.Windows.Forms.TextBox
    Friend WithEvents valor3 As System.Windows.Forms.TextBox
    Friend WithEvents nome3 As System.Windows.Forms.Label
    Friend WithEvents valor1 As System.Windows.Forms.TextBox
    Friend WithEvents nome1 As System.Windows.Forms.Label
    Friend WithEvents lblexpress As System.Windows.Forms.Label
    Friend WithEvents txttroco As System.Windows.Forms.TextBox
    Friend WithEvents lbltroco As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblgeral As System.Windows.Forms.TextBox
    Friend WithEvents lbldesc As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Total As System.Windows.Forms.Label
    Friend WithEvents lblreceber As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dgdgrade2 As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
