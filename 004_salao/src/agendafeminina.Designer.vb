<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class agendafeminina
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(agendafeminina))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.nomes = New System.Windows.Forms.ComboBox()
        Me.verificadata = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.gradefeminina = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnduvida = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.piclaranja = New System.Windows.Forms.PictureBox()
        Me.picnormal = New System.Windows.Forms.PictureBox()
        Me.picverde = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblcliente = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblnome = New System.Windows.Forms.Label()
        CType(Me.gradefeminina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.piclaranja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picnormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picverde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(537, 660)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(278, 28)
        Me.Button1.TabIndex = 179
        Me.Button1.Text = "Adicionar Agendamento"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 100000
        '
        'nomes
        '
        Me.nomes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomes.ForeColor = System.Drawing.SystemColors.InactiveCaption
        Me.nomes.FormattingEnabled = True
        Me.nomes.Location = New System.Drawing.Point(1104, 664)
        Me.nomes.Name = "nomes"
        Me.nomes.Size = New System.Drawing.Size(239, 24)
        Me.nomes.TabIndex = 182
        Me.nomes.Visible = False
        '
        'verificadata
        '
        Me.verificadata.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verificadata.Location = New System.Drawing.Point(8, 11)
        Me.verificadata.Name = "verificadata"
        Me.verificadata.Size = New System.Drawing.Size(250, 22)
        Me.verificadata.TabIndex = 181
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(269, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 23)
        Me.Button2.TabIndex = 185
        Me.Button2.Text = "Consulta nova data"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'gradefeminina
        '
        Me.gradefeminina.AllowDrop = True
        Me.gradefeminina.AllowUserToAddRows = False
        Me.gradefeminina.AllowUserToDeleteRows = False
        Me.gradefeminina.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gradefeminina.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradefeminina.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gradefeminina.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gradefeminina.DefaultCellStyle = DataGridViewCellStyle2
        Me.gradefeminina.Location = New System.Drawing.Point(3, 46)
        Me.gradefeminina.Name = "gradefeminina"
        Me.gradefeminina.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LavenderBlush
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradefeminina.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gradefeminina.Size = New System.Drawing.Size(1339, 608)
        Me.gradefeminina.TabIndex = 178
        '
        'Timer1
        '
        '
        'btnduvida
        '
        Me.btnduvida.BackgroundImage = My.Resources.Resources.botaoduvida_fw
        Me.btnduvida.Location = New System.Drawing.Point(391, 8)
        Me.btnduvida.Name = "btnduvida"
        Me.btnduvida.Size = New System.Drawing.Size(24, 25)
        Me.btnduvida.TabIndex = 395
        Me.btnduvida.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.instrucaoagendaprofissional_fw
        Me.Panel5.Controls.Add(Me.Button3)
        Me.Panel5.Location = New System.Drawing.Point(162, 99)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(991, 501)
        Me.Panel5.TabIndex = 205
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(655, 453)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(115, 23)
        Me.Button3.TabIndex = 397
        Me.Button3.Text = "Fechar ajuda"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.agendanovafuncionalidade11
        Me.Panel1.Controls.Add(Me.piclaranja)
        Me.Panel1.Controls.Add(Me.picnormal)
        Me.Panel1.Controls.Add(Me.picverde)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblcliente)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblnome)
        Me.Panel1.Location = New System.Drawing.Point(407, 167)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(523, 268)
        Me.Panel1.TabIndex = 188
        '
        'piclaranja
        '
        Me.piclaranja.BackgroundImage = My.Resources.Resources.statusco2_fw
        Me.piclaranja.Location = New System.Drawing.Point(156, 74)
        Me.piclaranja.Name = "piclaranja"
        Me.piclaranja.Size = New System.Drawing.Size(20, 20)
        Me.piclaranja.TabIndex = 204
        Me.piclaranja.TabStop = False
        '
        'picnormal
        '
        Me.picnormal.BackgroundImage = My.Resources.Resources.statusco3_fw
        Me.picnormal.Location = New System.Drawing.Point(156, 74)
        Me.picnormal.Name = "picnormal"
        Me.picnormal.Size = New System.Drawing.Size(20, 20)
        Me.picnormal.TabIndex = 203
        Me.picnormal.TabStop = False
        '
        'picverde
        '
        Me.picverde.BackgroundImage = My.Resources.Resources.statusco1_fw
        Me.picverde.Location = New System.Drawing.Point(157, 75)
        Me.picverde.Name = "picverde"
        Me.picverde.Size = New System.Drawing.Size(20, 20)
        Me.picverde.TabIndex = 202
        Me.picverde.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Image = My.Resources.Resources.agendanovabot4_fw
        Me.Label6.Location = New System.Drawing.Point(211, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 100)
        Me.Label6.TabIndex = 201
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Image = My.Resources.Resources.agendanovabot3_fw
        Me.Label5.Location = New System.Drawing.Point(355, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 100)
        Me.Label5.TabIndex = 200
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Image = My.Resources.Resources.agendanovabot2_fw
        Me.Label4.Location = New System.Drawing.Point(211, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 100)
        Me.Label4.TabIndex = 199
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcliente
        '
        Me.lblcliente.AutoSize = True
        Me.lblcliente.BackColor = System.Drawing.Color.Transparent
        Me.lblcliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcliente.Location = New System.Drawing.Point(132, 140)
        Me.lblcliente.Name = "lblcliente"
        Me.lblcliente.Size = New System.Drawing.Size(0, 19)
        Me.lblcliente.TabIndex = 198
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(492, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 28)
        Me.Label2.TabIndex = 197
        Me.Label2.Text = "X"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Image = My.Resources.Resources.agendanovabot1_fw
        Me.Label1.Location = New System.Drawing.Point(355, 163)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 100)
        Me.Label1.TabIndex = 196
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblnome
        '
        Me.lblnome.AutoSize = True
        Me.lblnome.BackColor = System.Drawing.Color.Transparent
        Me.lblnome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnome.Location = New System.Drawing.Point(132, 8)
        Me.lblnome.Name = "lblnome"
        Me.lblnome.Size = New System.Drawing.Size(0, 19)
        Me.lblnome.TabIndex = 184
        '
        'agendafeminina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(1346, 694)
        Me.Controls.Add(Me.btnduvida)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.nomes)
        Me.Controls.Add(Me.verificadata)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.gradefeminina)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "agendafeminina"
        Me.Text = "AGENDA PROFISSIONAL"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gradefeminina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.piclaranja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picnormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picverde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gradefeminina As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents nomes As System.Windows.Forms.ComboBox
    Friend WithEvents verificadata As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblnome As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnduvida As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblcliente As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picverde As System.Windows.Forms.PictureBox
    Friend WithEvents piclaranja As System.Windows.Forms.PictureBox
    Friend WithEvents picnormal As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
End Class
