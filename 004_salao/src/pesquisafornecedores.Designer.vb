<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pesquisafornecedores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pesquisafornecedores))
        Me.TxtCampo = New System.Windows.Forms.TextBox()
        Me.Dgdgrade = New System.Windows.Forms.DataGridView()
        CType(Me.Dgdgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtCampo
        '
        Me.TxtCampo.Location = New System.Drawing.Point(17, 56)
        Me.TxtCampo.Name = "TxtCampo"
        Me.TxtCampo.Size = New System.Drawing.Size(340, 20)
        Me.TxtCampo.TabIndex = 1
        '
        'Dgdgrade
        '
        Me.Dgdgrade.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Dgdgrade.BackgroundColor = System.Drawing.Color.Thistle
        Me.Dgdgrade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgdgrade.Location = New System.Drawing.Point(7, 94)
        Me.Dgdgrade.Name = "Dgdgrade"
        Me.Dgdgrade.Size = New System.Drawing.Size(777, 257)
        Me.Dgdgrade.TabIndex = 2
        '
        'pesquisafornecedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.pesquisafornecedor
        Me.ClientSize = New System.Drawing.Size(792, 354)
        Me.Controls.Add(Me.Dgdgrade)
        Me.Controls.Add(Me.TxtCampo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(808, 393)
        Me.MinimumSize = New System.Drawing.Size(808, 393)
        Me.Name = "pesquisafornecedores"
        Me.Text = "Pesquisa de Fornecedores"
        CType(Me.Dgdgrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtCampo As System.Windows.Forms.TextBox
    Friend WithEvents Dgdgrade As System.Windows.Forms.DataGridView
End Class
