<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gcm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(gcm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comboboxpro = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.gridicones = New System.Windows.Forms.DataGridView()
        Me.numid = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numcontagem = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.titulonotsim = New System.Windows.Forms.TextBox()
        Me.msgnotsimples = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gridicones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numcontagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(767, 478)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.fundogeral
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(759, 452)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "NOTIFICAÇÃO SIMPLES"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.comboboxpro)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.gridicones)
        Me.GroupBox1.Controls.Add(Me.numid)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.numcontagem)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.titulonotsim)
        Me.GroupBox1.Controls.Add(Me.msgnotsimples)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(745, 381)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalhes da Mensagem"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(542, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 114
        Me.Label9.Text = "Profissional"
        '
        'comboboxpro
        '
        Me.comboboxpro.FormattingEnabled = True
        Me.comboboxpro.Location = New System.Drawing.Point(545, 208)
        Me.comboboxpro.Name = "comboboxpro"
        Me.comboboxpro.Size = New System.Drawing.Size(181, 21)
        Me.comboboxpro.TabIndex = 113
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(323, 283)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 52)
        Me.Button5.TabIndex = 110
        Me.Button5.Text = "Cor Texto"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'gridicones
        '
        Me.gridicones.AllowUserToAddRows = False
        Me.gridicones.AllowUserToDeleteRows = False
        Me.gridicones.AllowUserToResizeColumns = False
        Me.gridicones.AllowUserToResizeRows = False
        Me.gridicones.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.gridicones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridicones.Location = New System.Drawing.Point(28, 208)
        Me.gridicones.MultiSelect = False
        Me.gridicones.Name = "gridicones"
        Me.gridicones.ReadOnly = True
        Me.gridicones.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.gridicones.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridicones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gridicones.Size = New System.Drawing.Size(237, 134)
        Me.gridicones.TabIndex = 109
        '
        'numid
        '
        Me.numid.Location = New System.Drawing.Point(606, 17)
        Me.numid.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numid.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.numid.Name = "numid"
        Me.numid.Size = New System.Drawing.Size(120, 20)
        Me.numid.TabIndex = 11
        Me.numid.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.numid.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(320, 185)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Tamanho fonte"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 185)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Icone"
        '
        'numcontagem
        '
        Me.numcontagem.Location = New System.Drawing.Point(323, 208)
        Me.numcontagem.Maximum = New Decimal(New Integer() {78, 0, 0, 0})
        Me.numcontagem.Minimum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numcontagem.Name = "numcontagem"
        Me.numcontagem.Size = New System.Drawing.Size(120, 20)
        Me.numcontagem.TabIndex = 12
        Me.numcontagem.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(545, 287)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 45)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Enviar Mesagem para Dispositivos"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'titulonotsim
        '
        Me.titulonotsim.Location = New System.Drawing.Point(30, 43)
        Me.titulonotsim.Name = "titulonotsim"
        Me.titulonotsim.Size = New System.Drawing.Size(696, 20)
        Me.titulonotsim.TabIndex = 1
        '
        'msgnotsimples
        '
        Me.msgnotsimples.Location = New System.Drawing.Point(28, 86)
        Me.msgnotsimples.Multiline = True
        Me.msgnotsimples.Name = "msgnotsimples"
        Me.msgnotsimples.Size = New System.Drawing.Size(698, 87)
        Me.msgnotsimples.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mensagem:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Título:"
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(759, 452)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "CONVERSAS "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gcm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 478)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(783, 517)
        Me.MinimumSize = New System.Drawing.Size(783, 517)
        Me.Name = "gcm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GOOGLE CLOUD MESSAGE"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gridicones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numcontagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents titulonotsim As System.Windows.Forms.TextBox
    Friend WithEvents msgnotsimples As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numcontagem As System.Windows.Forms.NumericUpDown
    Friend WithEvents numid As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents gridicones As System.Windows.Forms.DataGridView
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents comboboxpro As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
End Class
