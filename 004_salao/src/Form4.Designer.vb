<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gradegeral = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.cksegunda = New System.Windows.Forms.CheckBox()
        Me.ckterca = New System.Windows.Forms.CheckBox()
        Me.ckquarta = New System.Windows.Forms.CheckBox()
        Me.ckquinta = New System.Windows.Forms.CheckBox()
        Me.cksexta = New System.Windows.Forms.CheckBox()
        Me.cksabado = New System.Windows.Forms.CheckBox()
        Me.ckdomingo = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.gradegeral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.gravar
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(851, 495)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 29)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Atualizar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'gradegeral
        '
        Me.gradegeral.AllowUserToAddRows = False
        Me.gradegeral.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradegeral.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gradegeral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gradegeral.DefaultCellStyle = DataGridViewCellStyle4
        Me.gradegeral.GridColor = System.Drawing.Color.Thistle
        Me.gradegeral.Location = New System.Drawing.Point(12, 85)
        Me.gradegeral.Name = "gradegeral"
        Me.gradegeral.RowTemplate.Height = 35
        Me.gradegeral.Size = New System.Drawing.Size(959, 399)
        Me.gradegeral.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 501)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(468, 24)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Marque os horários que o profissional ""não"" realiza Atendimentos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(14, 501)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "*"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Segunda", "Terca", "Quarta", "Quinta", "Sexta", "Sabado", "Domingo"})
        Me.ComboBox1.Location = New System.Drawing.Point(15, 46)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(198, 30)
        Me.ComboBox1.TabIndex = 8
        '
        'cksegunda
        '
        Me.cksegunda.AutoSize = True
        Me.cksegunda.BackColor = System.Drawing.Color.Transparent
        Me.cksegunda.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cksegunda.Location = New System.Drawing.Point(572, 56)
        Me.cksegunda.Name = "cksegunda"
        Me.cksegunda.Size = New System.Drawing.Size(48, 19)
        Me.cksegunda.TabIndex = 10
        Me.cksegunda.Text = "Seg"
        Me.cksegunda.UseVisualStyleBackColor = False
        '
        'ckterca
        '
        Me.ckterca.AutoSize = True
        Me.ckterca.BackColor = System.Drawing.Color.Transparent
        Me.ckterca.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckterca.Location = New System.Drawing.Point(631, 55)
        Me.ckterca.Name = "ckterca"
        Me.ckterca.Size = New System.Drawing.Size(44, 19)
        Me.ckterca.TabIndex = 11
        Me.ckterca.Text = "Ter"
        Me.ckterca.UseVisualStyleBackColor = False
        '
        'ckquarta
        '
        Me.ckquarta.AutoSize = True
        Me.ckquarta.BackColor = System.Drawing.Color.Transparent
        Me.ckquarta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckquarta.Location = New System.Drawing.Point(686, 55)
        Me.ckquarta.Name = "ckquarta"
        Me.ckquarta.Size = New System.Drawing.Size(49, 19)
        Me.ckquarta.TabIndex = 12
        Me.ckquarta.Text = "Qua"
        Me.ckquarta.UseVisualStyleBackColor = False
        '
        'ckquinta
        '
        Me.ckquinta.AutoSize = True
        Me.ckquinta.BackColor = System.Drawing.Color.Transparent
        Me.ckquinta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckquinta.Location = New System.Drawing.Point(743, 55)
        Me.ckquinta.Name = "ckquinta"
        Me.ckquinta.Size = New System.Drawing.Size(45, 19)
        Me.ckquinta.TabIndex = 13
        Me.ckquinta.Text = "Qui"
        Me.ckquinta.UseVisualStyleBackColor = False
        '
        'cksexta
        '
        Me.cksexta.AutoSize = True
        Me.cksexta.BackColor = System.Drawing.Color.Transparent
        Me.cksexta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cksexta.Location = New System.Drawing.Point(796, 55)
        Me.cksexta.Name = "cksexta"
        Me.cksexta.Size = New System.Drawing.Size(48, 19)
        Me.cksexta.TabIndex = 14
        Me.cksexta.Text = "Sex"
        Me.cksexta.UseVisualStyleBackColor = False
        '
        'cksabado
        '
        Me.cksabado.AutoSize = True
        Me.cksabado.BackColor = System.Drawing.Color.Transparent
        Me.cksabado.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cksabado.Location = New System.Drawing.Point(851, 56)
        Me.cksabado.Name = "cksabado"
        Me.cksabado.Size = New System.Drawing.Size(48, 19)
        Me.cksabado.TabIndex = 15
        Me.cksabado.Text = "Sab"
        Me.cksabado.UseVisualStyleBackColor = False
        '
        'ckdomingo
        '
        Me.ckdomingo.AutoSize = True
        Me.ckdomingo.BackColor = System.Drawing.Color.Transparent
        Me.ckdomingo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckdomingo.Location = New System.Drawing.Point(903, 56)
        Me.ckdomingo.Name = "ckdomingo"
        Me.ckdomingo.Size = New System.Drawing.Size(52, 19)
        Me.ckdomingo.TabIndex = 16
        Me.ckdomingo.Text = "Dom"
        Me.ckdomingo.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(562, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(402, 32)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Selecione os dias que deseja repetir a configuração"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(373, 21)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Selecione o dia que deseja  editar"
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.fundogeral
        Me.ClientSize = New System.Drawing.Size(979, 527)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ckdomingo)
        Me.Controls.Add(Me.cksabado)
        Me.Controls.Add(Me.cksexta)
        Me.Controls.Add(Me.ckquinta)
        Me.Controls.Add(Me.ckquarta)
        Me.Controls.Add(Me.ckterca)
        Me.Controls.Add(Me.cksegunda)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.gradegeral)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HORÁRIOS DO PROFISSIONAL"
        CType(Me.gradegeral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents gradegeral As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents cksegunda As System.Windows.Forms.CheckBox
    Friend WithEvents ckterca As System.Windows.Forms.CheckBox
    Friend WithEvents ckquarta As System.Windows.Forms.CheckBox
    Friend WithEvents ckquinta As System.Windows.Forms.CheckBox
    Friend WithEvents cksexta As System.Windows.Forms.CheckBox
    Friend WithEvents cksabado As System.Windows.Forms.CheckBox
    Friend WithEvents ckdomingo As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
