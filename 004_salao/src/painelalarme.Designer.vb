<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class painelalarme
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(painelalarme))
        Me.calenda = New System.Windows.Forms.DateTimePicker()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cbminuto = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.detalarme = New System.Windows.Forms.Label()
        Me.horaalarme = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'calenda
        '
        Me.calenda.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calenda.CalendarMonthBackground = System.Drawing.Color.White
        Me.calenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calenda.Location = New System.Drawing.Point(431, 131)
        Me.calenda.Name = "calenda"
        Me.calenda.Size = New System.Drawing.Size(256, 22)
        Me.calenda.TabIndex = 704
        Me.calenda.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(439, 318)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(85, 22)
        Me.RadioButton1.TabIndex = 706
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Aguardar"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(682, 318)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(111, 22)
        Me.RadioButton2.TabIndex = 707
        Me.RadioButton2.Text = "Parar alarme"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'cbminuto
        '
        Me.cbminuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbminuto.FormattingEnabled = True
        Me.cbminuto.Items.AddRange(New Object() {"5", "10", "20", "30", "40", "50"})
        Me.cbminuto.Location = New System.Drawing.Point(529, 317)
        Me.cbminuto.Name = "cbminuto"
        Me.cbminuto.Size = New System.Drawing.Size(55, 26)
        Me.cbminuto.TabIndex = 708
        Me.cbminuto.Text = "5"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(590, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 20)
        Me.Label1.TabIndex = 709
        Me.Label1.Text = "minutos"
        '
        'detalarme
        '
        Me.detalarme.BackColor = System.Drawing.Color.Transparent
        Me.detalarme.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.detalarme.ForeColor = System.Drawing.Color.White
        Me.detalarme.Location = New System.Drawing.Point(423, 202)
        Me.detalarme.Name = "detalarme"
        Me.detalarme.Size = New System.Drawing.Size(402, 78)
        Me.detalarme.TabIndex = 711
        Me.detalarme.Text = "Label2"
        '
        'horaalarme
        '
        Me.horaalarme.AutoSize = True
        Me.horaalarme.BackColor = System.Drawing.Color.Transparent
        Me.horaalarme.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horaalarme.ForeColor = System.Drawing.Color.White
        Me.horaalarme.Location = New System.Drawing.Point(735, 133)
        Me.horaalarme.Name = "horaalarme"
        Me.horaalarme.Size = New System.Drawing.Size(56, 18)
        Me.horaalarme.TabIndex = 712
        Me.horaalarme.Text = "Label2"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.clock_animated_gif_7
        Me.PictureBox1.Location = New System.Drawing.Point(47, 78)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(301, 275)
        Me.PictureBox1.TabIndex = 713
        Me.PictureBox1.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Image = My.Resources.Resources.botaosalvafundoalarme_fw
        Me.Button4.Location = New System.Drawing.Point(648, 375)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(169, 44)
        Me.Button4.TabIndex = 714
        Me.Button4.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = My.Resources.Resources.botaoabrirosfundoalarme_fw
        Me.Button1.Location = New System.Drawing.Point(431, 377)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 44)
        Me.Button1.TabIndex = 715
        Me.Button1.TabStop = False
        '
        'painelalarme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BackgroundImage = My.Resources.Resources.fundolembrete1
        Me.ClientSize = New System.Drawing.Size(860, 457)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.horaalarme)
        Me.Controls.Add(Me.detalarme)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbminuto)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.calenda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "painelalarme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "painelalarme"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents calenda As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cbminuto As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents detalarme As System.Windows.Forms.Label
    Friend WithEvents horaalarme As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.PictureBox
End Class
