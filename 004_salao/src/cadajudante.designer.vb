<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cadajudante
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadajudante))
        Me.btnexclui = New System.Windows.Forms.Button()
        Me.btnajugrava = New System.Windows.Forms.Button()
        Me.cbajudante = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnexclui
        '
        Me.btnexclui.Location = New System.Drawing.Point(177, 205)
        Me.btnexclui.Name = "btnexclui"
        Me.btnexclui.Size = New System.Drawing.Size(141, 23)
        Me.btnexclui.TabIndex = 0
        Me.btnexclui.Text = "Exclui"
        Me.btnexclui.UseVisualStyleBackColor = True
        '
        'btnajugrava
        '
        Me.btnajugrava.Location = New System.Drawing.Point(13, 205)
        Me.btnajugrava.Name = "btnajugrava"
        Me.btnajugrava.Size = New System.Drawing.Size(141, 23)
        Me.btnajugrava.TabIndex = 1
        Me.btnajugrava.Text = "Grava"
        Me.btnajugrava.UseVisualStyleBackColor = True
        '
        'cbajudante
        '
        Me.cbajudante.FormattingEnabled = True
        Me.cbajudante.Location = New System.Drawing.Point(13, 144)
        Me.cbajudante.Name = "cbajudante"
        Me.cbajudante.Size = New System.Drawing.Size(305, 21)
        Me.cbajudante.TabIndex = 6
        '
        'cadajudante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.salao.My.Resources.Resources.AJUDANTE
        Me.ClientSize = New System.Drawing.Size(331, 266)
        Me.Controls.Add(Me.cbajudante)
        Me.Controls.Add(Me.btnajugrava)
        Me.Controls.Add(Me.btnexclui)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(339, 300)
        Me.MinimumSize = New System.Drawing.Size(339, 300)
        Me.Name = "cadajudante"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "cadajudante"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnexclui As Button
    Friend WithEvents btnajugrava As Button
    Friend WithEvents cbajudante As ComboBox
End Class
