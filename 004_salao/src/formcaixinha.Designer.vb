<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formcaixinha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formcaixinha))
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtcaix = New System.Windows.Forms.TextBox()
        Me.cbopro2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txttotal = New System.Windows.Forms.Label()
        Me.registros = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.datafim = New System.Windows.Forms.DateTimePicker()
        Me.dataini = New System.Windows.Forms.DateTimePicker()
        Me.cbopro = New System.Windows.Forms.ComboBox()
        Me.gradecaixinha = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gradecaixinha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.tab2caxinha
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.txtcaix)
        Me.TabPage2.Controls.Add(Me.cbopro2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(534, 284)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Lançamentos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(292, 196)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 61)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "Gravar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'txtcaix
        '
        Me.txtcaix.BackColor = System.Drawing.Color.MistyRose
        Me.txtcaix.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcaix.ForeColor = System.Drawing.Color.Red
        Me.txtcaix.Location = New System.Drawing.Point(180, 215)
        Me.txtcaix.Multiline = True
        Me.txtcaix.Name = "txtcaix"
        Me.txtcaix.Size = New System.Drawing.Size(91, 29)
        Me.txtcaix.TabIndex = 15
        Me.txtcaix.Text = "0,00"
        '
        'cbopro2
        '
        Me.cbopro2.BackColor = System.Drawing.Color.MistyRose
        Me.cbopro2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopro2.FormattingEnabled = True
        Me.cbopro2.Location = New System.Drawing.Point(102, 39)
        Me.cbopro2.Name = "cbopro2"
        Me.cbopro2.Size = New System.Drawing.Size(313, 24)
        Me.cbopro2.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(276, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 29)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "0,00"
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.tab1caxinha
        Me.TabPage1.Controls.Add(Me.txttotal)
        Me.TabPage1.Controls.Add(Me.registros)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.datafim)
        Me.TabPage1.Controls.Add(Me.dataini)
        Me.TabPage1.Controls.Add(Me.cbopro)
        Me.TabPage1.Controls.Add(Me.gradecaixinha)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(534, 284)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Consulta"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txttotal
        '
        Me.txttotal.AutoSize = True
        Me.txttotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotal.ForeColor = System.Drawing.Color.Red
        Me.txttotal.Location = New System.Drawing.Point(443, 260)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(40, 19)
        Me.txttotal.TabIndex = 11
        Me.txttotal.Text = "0,00"
        '
        'registros
        '
        Me.registros.AutoSize = True
        Me.registros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.registros.ForeColor = System.Drawing.Color.Black
        Me.registros.Location = New System.Drawing.Point(87, 261)
        Me.registros.Name = "registros"
        Me.registros.Size = New System.Drawing.Size(85, 16)
        Me.registros.TabIndex = 10
        Me.registros.Text = "Encontrados:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 260)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Encontrados:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(365, 260)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 19)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Total R$:"
        '
        'datafim
        '
        Me.datafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datafim.Location = New System.Drawing.Point(257, 24)
        Me.datafim.Name = "datafim"
        Me.datafim.Size = New System.Drawing.Size(109, 20)
        Me.datafim.TabIndex = 7
        '
        'dataini
        '
        Me.dataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dataini.Location = New System.Drawing.Point(139, 24)
        Me.dataini.Name = "dataini"
        Me.dataini.Size = New System.Drawing.Size(109, 20)
        Me.dataini.TabIndex = 6
        '
        'cbopro
        '
        Me.cbopro.FormattingEnabled = True
        Me.cbopro.Location = New System.Drawing.Point(6, 24)
        Me.cbopro.Name = "cbopro"
        Me.cbopro.Size = New System.Drawing.Size(124, 21)
        Me.cbopro.TabIndex = 5
        '
        'gradecaixinha
        '
        Me.gradecaixinha.AllowUserToAddRows = False
        Me.gradecaixinha.AllowUserToDeleteRows = False
        Me.gradecaixinha.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradecaixinha.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.gradecaixinha.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradecaixinha.Location = New System.Drawing.Point(6, 50)
        Me.gradecaixinha.Name = "gradecaixinha"
        Me.gradecaixinha.Size = New System.Drawing.Size(522, 206)
        Me.gradecaixinha.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(375, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 41)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Entradas"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(454, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 41)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Saídas"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(3, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(542, 310)
        Me.TabControl1.TabIndex = 0
        '
        'formcaixinha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundocaixinhamaior
        Me.ClientSize = New System.Drawing.Size(542, 309)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(550, 343)
        Me.MinimumSize = New System.Drawing.Size(550, 343)
        Me.Name = "formcaixinha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CAIXINHA"
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.gradecaixinha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents datafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents dataini As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbopro As System.Windows.Forms.ComboBox
    Friend WithEvents gradecaixinha As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents registros As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.Label
    Friend WithEvents cbopro2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtcaix As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
