<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lancacheque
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lancacheque))
        Me.gradecheque = New System.Windows.Forms.DataGridView
        Me.btngrava = New System.Windows.Forms.Button
        Me.txtcaixa = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtnome = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.gradecheque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gradecheque
        '
        Me.gradecheque.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradecheque.BackgroundColor = System.Drawing.Color.Thistle
        Me.gradecheque.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradecheque.GridColor = System.Drawing.Color.Thistle
        Me.gradecheque.Location = New System.Drawing.Point(1, 2)
        Me.gradecheque.Name = "gradecheque"
        Me.gradecheque.Size = New System.Drawing.Size(724, 193)
        Me.gradecheque.TabIndex = 0
        '
        'btngrava
        '
        Me.btngrava.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngrava.Image = My.Resources.Resources.save
        Me.btngrava.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngrava.Location = New System.Drawing.Point(614, 201)
        Me.btngrava.Name = "btngrava"
        Me.btngrava.Size = New System.Drawing.Size(106, 48)
        Me.btngrava.TabIndex = 1
        Me.btngrava.Text = "Gravar"
        Me.btngrava.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngrava.UseVisualStyleBackColor = True
        '
        'txtcaixa
        '
        Me.txtcaixa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcaixa.Location = New System.Drawing.Point(3, 211)
        Me.txtcaixa.Multiline = True
        Me.txtcaixa.Name = "txtcaixa"
        Me.txtcaixa.Size = New System.Drawing.Size(55, 27)
        Me.txtcaixa.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(61, 217)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Nº agendamento"
        '
        'txtnome
        '
        Me.txtnome.Font = New System.Drawing.Font("Arial", 12.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtnome.Location = New System.Drawing.Point(263, 212)
        Me.txtnome.MaximumSize = New System.Drawing.Size(332, 27)
        Me.txtnome.Multiline = True
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(332, 27)
        Me.txtnome.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(194, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Cliente:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lancacheque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundogeral
        Me.ClientSize = New System.Drawing.Size(727, 251)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnome)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtcaixa)
        Me.Controls.Add(Me.btngrava)
        Me.Controls.Add(Me.gradecheque)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(743, 289)
        Me.Name = "lancacheque"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançamento de Cheques"
        CType(Me.gradecheque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gradecheque As System.Windows.Forms.DataGridView
    Friend WithEvents btngrava As System.Windows.Forms.Button
    Friend WithEvents txtcaixa As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
