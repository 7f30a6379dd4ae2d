<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selecionadata
    Inherits System.Windows.Forms.Form

    'Form reemite o dispose para limpar a lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(selecionadata))
        Me.data = New System.Windows.Forms.Label()
        Me.datahoje = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'data
        '
        Me.data.AutoSize = True
        Me.data.BackColor = System.Drawing.Color.Transparent
        Me.data.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data.Location = New System.Drawing.Point(198, 48)
        Me.data.Name = "data"
        Me.data.Size = New System.Drawing.Size(0, 18)
        Me.data.TabIndex = 1
        '
        'datahoje
        '
        Me.datahoje.AutoSize = True
        Me.datahoje.BackColor = System.Drawing.Color.Transparent
        Me.datahoje.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datahoje.Location = New System.Drawing.Point(198, 80)
        Me.datahoje.Name = "datahoje"
        Me.datahoje.Size = New System.Drawing.Size(0, 18)
        Me.datahoje.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(5, 146)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(419, 74)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Quero que o agendamento tenha a data de hoje" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comissão, agendamento e caixa de hoje"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Indigo
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.Location = New System.Drawing.Point(2, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(422, 78)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Quero que o Agendamento tenha a data original" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comissão,agendamento e caixa do dia do agenda" & _
    "mento"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'selecionadata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fubdoselecaofechaento_fw
        Me.ClientSize = New System.Drawing.Size(427, 303)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.datahoje)
        Me.Controls.Add(Me.data)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(443, 342)
        Me.MinimumSize = New System.Drawing.Size(443, 342)
        Me.Name = "selecionadata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Fechamento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents data As System.Windows.Forms.Label
    Friend WithEvents datahoje As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
