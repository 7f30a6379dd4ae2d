<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class marcacaoficha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(marcacaoficha))
        Me.lblenfeite = New System.Windows.Forms.Label()
        Me.lblnomeenfeite = New System.Windows.Forms.Label()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtiditensevolucao = New System.Windows.Forms.TextBox()
        Me.txttraproposto = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtidpaciente = New System.Windows.Forms.TextBox()
        Me.txtidevolucao = New System.Windows.Forms.TextBox()
        Me.lblpaciente = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtnomeevolucao = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.datapic = New System.Windows.Forms.DateTimePicker()
        Me.lbldata = New System.Windows.Forms.Label()
        Me.txtidcliente = New System.Windows.Forms.Label()
        Me.lblnomepro = New System.Windows.Forms.Label()
        Me.txtidmedico = New System.Windows.Forms.TextBox()
        Me.lblest = New System.Windows.Forms.Label()
        Me.lblpreco = New System.Windows.Forms.Label()
        Me.lbldesc = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnfinaliza = New System.Windows.Forms.Button()
        Me.txtobservacoes = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txtnumos = New System.Windows.Forms.TextBox()
        Me.txtnumero = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblenfeite
        '
        Me.lblenfeite.AutoSize = True
        Me.lblenfeite.BackColor = System.Drawing.Color.AliceBlue
        Me.lblenfeite.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblenfeite.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblenfeite.Location = New System.Drawing.Point(573, 324)
        Me.lblenfeite.Name = "lblenfeite"
        Me.lblenfeite.Size = New System.Drawing.Size(81, 16)
        Me.lblenfeite.TabIndex = 363
        Me.lblenfeite.Text = "Nome Cliente"
        '
        'lblnomeenfeite
        '
        Me.lblnomeenfeite.BackColor = System.Drawing.Color.AliceBlue
        Me.lblnomeenfeite.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomeenfeite.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblnomeenfeite.Location = New System.Drawing.Point(571, 232)
        Me.lblnomeenfeite.Name = "lblnomeenfeite"
        Me.lblnomeenfeite.Size = New System.Drawing.Size(184, 17)
        Me.lblnomeenfeite.TabIndex = 364
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.BackColor = System.Drawing.Color.Transparent
        Me.lblstatus.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lblstatus.Location = New System.Drawing.Point(16, 18)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(0, 23)
        Me.lblstatus.TabIndex = 362
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label6.Location = New System.Drawing.Point(413, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 16)
        Me.Label6.TabIndex = 361
        Me.Label6.Text = "Responsável:"
        '
        'txtiditensevolucao
        '
        Me.txtiditensevolucao.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtiditensevolucao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtiditensevolucao.Location = New System.Drawing.Point(568, 7)
        Me.txtiditensevolucao.Name = "txtiditensevolucao"
        Me.txtiditensevolucao.Size = New System.Drawing.Size(46, 22)
        Me.txtiditensevolucao.TabIndex = 359
        Me.txtiditensevolucao.Visible = False
        '
        'txttraproposto
        '
        Me.txttraproposto.BackColor = System.Drawing.Color.LavenderBlush
        Me.txttraproposto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttraproposto.Location = New System.Drawing.Point(12, 292)
        Me.txttraproposto.Multiline = True
        Me.txttraproposto.Name = "txttraproposto"
        Me.txttraproposto.Size = New System.Drawing.Size(772, 90)
        Me.txttraproposto.TabIndex = 358
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 273)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 16)
        Me.Label5.TabIndex = 357
        Me.Label5.Text = "Problemas Encontrados"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 16)
        Me.Label4.TabIndex = 355
        Me.Label4.Text = "Observações:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label3.Location = New System.Drawing.Point(638, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 16)
        Me.Label3.TabIndex = 354
        Me.Label3.Text = "Status"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label2.Location = New System.Drawing.Point(276, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 352
        Me.Label2.Text = "Data:"
        '
        'txtidpaciente
        '
        Me.txtidpaciente.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtidpaciente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidpaciente.Location = New System.Drawing.Point(657, 7)
        Me.txtidpaciente.Name = "txtidpaciente"
        Me.txtidpaciente.Size = New System.Drawing.Size(46, 22)
        Me.txtidpaciente.TabIndex = 351
        Me.txtidpaciente.Visible = False
        '
        'txtidevolucao
        '
        Me.txtidevolucao.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtidevolucao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidevolucao.Location = New System.Drawing.Point(738, 10)
        Me.txtidevolucao.Name = "txtidevolucao"
        Me.txtidevolucao.Size = New System.Drawing.Size(46, 22)
        Me.txtidevolucao.TabIndex = 350
        Me.txtidevolucao.Visible = False
        '
        'lblpaciente
        '
        Me.lblpaciente.AutoSize = True
        Me.lblpaciente.BackColor = System.Drawing.Color.Transparent
        Me.lblpaciente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpaciente.ForeColor = System.Drawing.Color.Indigo
        Me.lblpaciente.Location = New System.Drawing.Point(91, 65)
        Me.lblpaciente.Name = "lblpaciente"
        Me.lblpaciente.Size = New System.Drawing.Size(0, 19)
        Me.lblpaciente.TabIndex = 349
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label1.Location = New System.Drawing.Point(11, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 16)
        Me.Label1.TabIndex = 348
        Me.Label1.Text = "Nome da Ficha de Evolução"
        '
        'txtnomeevolucao
        '
        Me.txtnomeevolucao.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtnomeevolucao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomeevolucao.Location = New System.Drawing.Point(13, 117)
        Me.txtnomeevolucao.Name = "txtnomeevolucao"
        Me.txtnomeevolucao.Size = New System.Drawing.Size(258, 21)
        Me.txtnomeevolucao.TabIndex = 347
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label30.Location = New System.Drawing.Point(11, 64)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 16)
        Me.Label30.TabIndex = 346
        Me.Label30.Text = "Cliente:"
        '
        'datapic
        '
        Me.datapic.CalendarMonthBackground = System.Drawing.SystemColors.Menu
        Me.datapic.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.datapic.CalendarTitleForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.datapic.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datapic.Location = New System.Drawing.Point(277, 118)
        Me.datapic.Name = "datapic"
        Me.datapic.Size = New System.Drawing.Size(100, 20)
        Me.datapic.TabIndex = 345
        '
        'lbldata
        '
        Me.lbldata.BackColor = System.Drawing.Color.Transparent
        Me.lbldata.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldata.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lbldata.Location = New System.Drawing.Point(564, 17)
        Me.lbldata.Name = "lbldata"
        Me.lbldata.Size = New System.Drawing.Size(100, 22)
        Me.lbldata.TabIndex = 344
        Me.lbldata.Visible = False
        '
        'txtidcliente
        '
        Me.txtidcliente.AutoSize = True
        Me.txtidcliente.BackColor = System.Drawing.Color.Transparent
        Me.txtidcliente.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidcliente.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtidcliente.Location = New System.Drawing.Point(16, 23)
        Me.txtidcliente.Name = "txtidcliente"
        Me.txtidcliente.Size = New System.Drawing.Size(0, 23)
        Me.txtidcliente.TabIndex = 343
        Me.txtidcliente.Visible = False
        '
        'lblnomepro
        '
        Me.lblnomepro.AutoSize = True
        Me.lblnomepro.BackColor = System.Drawing.Color.Transparent
        Me.lblnomepro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomepro.ForeColor = System.Drawing.Color.Crimson
        Me.lblnomepro.Location = New System.Drawing.Point(420, 118)
        Me.lblnomepro.Name = "lblnomepro"
        Me.lblnomepro.Size = New System.Drawing.Size(0, 16)
        Me.lblnomepro.TabIndex = 342
        '
        'txtidmedico
        '
        Me.txtidmedico.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtidmedico.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidmedico.Location = New System.Drawing.Point(509, 7)
        Me.txtidmedico.Name = "txtidmedico"
        Me.txtidmedico.Size = New System.Drawing.Size(46, 22)
        Me.txtidmedico.TabIndex = 340
        Me.txtidmedico.Visible = False
        '
        'lblest
        '
        Me.lblest.BackColor = System.Drawing.Color.Transparent
        Me.lblest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblest.Location = New System.Drawing.Point(544, 30)
        Me.lblest.Name = "lblest"
        Me.lblest.Size = New System.Drawing.Size(31, 18)
        Me.lblest.TabIndex = 336
        Me.lblest.Visible = False
        '
        'lblpreco
        '
        Me.lblpreco.AutoSize = True
        Me.lblpreco.BackColor = System.Drawing.Color.Transparent
        Me.lblpreco.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpreco.ForeColor = System.Drawing.Color.Red
        Me.lblpreco.Location = New System.Drawing.Point(506, 101)
        Me.lblpreco.Name = "lblpreco"
        Me.lblpreco.Size = New System.Drawing.Size(0, 18)
        Me.lblpreco.TabIndex = 338
        '
        'lbldesc
        '
        Me.lbldesc.AutoSize = True
        Me.lbldesc.BackColor = System.Drawing.Color.Transparent
        Me.lbldesc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesc.ForeColor = System.Drawing.Color.Red
        Me.lbldesc.Location = New System.Drawing.Point(142, 103)
        Me.lbldesc.Name = "lbldesc"
        Me.lbldesc.Size = New System.Drawing.Size(0, 19)
        Me.lbldesc.TabIndex = 337
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.miolo
        Me.PictureBox1.Location = New System.Drawing.Point(11, 149)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(781, 231)
        Me.PictureBox1.TabIndex = 365
        Me.PictureBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.lupamenor
        Me.Button2.Location = New System.Drawing.Point(386, 113)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 26)
        Me.Button2.TabIndex = 341
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnfinaliza
        '
        Me.btnfinaliza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfinaliza.Image = My.Resources.Resources.iconficha
        Me.btnfinaliza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfinaliza.Location = New System.Drawing.Point(569, 392)
        Me.btnfinaliza.Name = "btnfinaliza"
        Me.btnfinaliza.Size = New System.Drawing.Size(192, 45)
        Me.btnfinaliza.TabIndex = 339
        Me.btnfinaliza.Text = "Grava Ficha O.S"
        Me.btnfinaliza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfinaliza.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnfinaliza.UseVisualStyleBackColor = True
        '
        'txtobservacoes
        '
        Me.txtobservacoes.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtobservacoes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtobservacoes.Location = New System.Drawing.Point(11, 174)
        Me.txtobservacoes.Multiline = True
        Me.txtobservacoes.Name = "txtobservacoes"
        Me.txtobservacoes.Size = New System.Drawing.Size(772, 96)
        Me.txtobservacoes.TabIndex = 366
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.iconfichaexcluior
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(24, 391)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(197, 45)
        Me.Button5.TabIndex = 360
        Me.Button5.Text = "&Remove Ficha O.S"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txtnumos
        '
        Me.txtnumos.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtnumos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumos.Location = New System.Drawing.Point(386, 7)
        Me.txtnumos.Name = "txtnumos"
        Me.txtnumos.Size = New System.Drawing.Size(102, 22)
        Me.txtnumos.TabIndex = 367
        Me.txtnumos.Visible = False
        '
        'txtnumero
        '
        Me.txtnumero.FormattingEnabled = True
        Me.txtnumero.Items.AddRange(New Object() {"Aprovado", "Negado", "Em Análise"})
        Me.txtnumero.Location = New System.Drawing.Point(641, 118)
        Me.txtnumero.Name = "txtnumero"
        Me.txtnumero.Size = New System.Drawing.Size(142, 21)
        Me.txtnumero.TabIndex = 368
        Me.txtnumero.Text = "Selecione"
        '
        'marcacaoficha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.anamnesecorporal
        Me.ClientSize = New System.Drawing.Size(788, 438)
        Me.Controls.Add(Me.txtnumero)
        Me.Controls.Add(Me.txtnumos)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblenfeite)
        Me.Controls.Add(Me.lblnomeenfeite)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.txtiditensevolucao)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtidpaciente)
        Me.Controls.Add(Me.txtidevolucao)
        Me.Controls.Add(Me.lblpaciente)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtnomeevolucao)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.datapic)
        Me.Controls.Add(Me.lbldata)
        Me.Controls.Add(Me.txtidcliente)
        Me.Controls.Add(Me.lblnomepro)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtidmedico)
        Me.Controls.Add(Me.btnfinaliza)
        Me.Controls.Add(Me.lblest)
        Me.Controls.Add(Me.lblpreco)
        Me.Controls.Add(Me.lbldesc)
        Me.Controls.Add(Me.txtobservacoes)
        Me.Controls.Add(Me.txttraproposto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "marcacaoficha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EVOLUÇÃO ORDEM SERVIÇO"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblenfeite As System.Windows.Forms.Label
    Friend WithEvents lblnomeenfeite As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtiditensevolucao As System.Windows.Forms.TextBox
    Friend WithEvents txttraproposto As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtidpaciente As System.Windows.Forms.TextBox
    Friend WithEvents txtidevolucao As System.Windows.Forms.TextBox
    Friend WithEvents lblpaciente As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtnomeevolucao As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents datapic As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbldata As System.Windows.Forms.Label
    Friend WithEvents txtidcliente As System.Windows.Forms.Label
    Friend WithEvents lblnomepro As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtidmedico As System.Windows.Forms.TextBox
    Friend WithEvents btnfinaliza As System.Windows.Forms.Button
    Friend WithEvents lblest As System.Windows.Forms.Label
    Friend WithEvents lblpreco As System.Windows.Forms.Label
    Friend WithEvents lbldesc As System.Windows.Forms.Label
    Friend WithEvents txtobservacoes As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txtnumos As System.Windows.Forms.TextBox
    Friend WithEvents txtnumero As System.Windows.Forms.ComboBox
End Class
