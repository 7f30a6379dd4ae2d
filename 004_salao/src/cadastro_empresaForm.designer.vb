<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cadastro_empresaForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadastro_empresaForm))
        Me.btnajugrava = New System.Windows.Forms.Button()
        Me.btnexclui = New System.Windows.Forms.Button()
        Me.cbempresa = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnajugrava
        '
        Me.btnajugrava.BackColor = System.Drawing.Color.GhostWhite
        Me.btnajugrava.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnajugrava.Location = New System.Drawing.Point(30, 172)
        Me.btnajugrava.Name = "btnajugrava"
        Me.btnajugrava.Size = New System.Drawing.Size(141, 34)
        Me.btnajugrava.TabIndex = 3
        Me.btnajugrava.Text = "Grava"
        Me.btnajugrava.UseVisualStyleBackColor = False
        '
        'btnexclui
        '
        Me.btnexclui.BackColor = System.Drawing.Color.GhostWhite
        Me.btnexclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexclui.Location = New System.Drawing.Point(193, 172)
        Me.btnexclui.Name = "btnexclui"
        Me.btnexclui.Size = New System.Drawing.Size(141, 34)
        Me.btnexclui.TabIndex = 2
        Me.btnexclui.Text = "Exclui"
        Me.btnexclui.UseVisualStyleBackColor = False
        '
        'cbempresa
        '
        Me.cbempresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbempresa.FormattingEnabled = True
        Me.cbempresa.Location = New System.Drawing.Point(29, 92)
        Me.cbempresa.Name = "cbempresa"
        Me.cbempresa.Size = New System.Drawing.Size(305, 28)
        Me.cbempresa.TabIndex = 4
        '
        'cadastro_empresaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.salao.My.Resources.Resources.fundocadastroempresa_fw
        Me.ClientSize = New System.Drawing.Size(360, 261)
        Me.Controls.Add(Me.cbempresa)
        Me.Controls.Add(Me.btnajugrava)
        Me.Controls.Add(Me.btnexclui)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "cadastro_empresaForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CADASTRAR EMPRESAS ATENDIDAS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnajugrava As Button
    Friend WithEvents btnexclui As Button
    Friend WithEvents cbempresa As ComboBox
End Class
