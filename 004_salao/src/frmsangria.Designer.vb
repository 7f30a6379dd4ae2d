<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsangria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsangria))
        Me.valorsangria = New System.Windows.Forms.TextBox()
        Me.tiposangria = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.motivosangria = New System.Windows.Forms.ComboBox()
        Me.nomeop = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'valorsangria
        '
        Me.valorsangria.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorsangria.ForeColor = System.Drawing.Color.Red
        Me.valorsangria.Location = New System.Drawing.Point(332, 103)
        Me.valorsangria.Multiline = True
        Me.valorsangria.Name = "valorsangria"
        Me.valorsangria.Size = New System.Drawing.Size(178, 36)
        Me.valorsangria.TabIndex = 6
        Me.valorsangria.Text = "R$0,00"
        '
        'tiposangria
        '
        Me.tiposangria.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiposangria.FormattingEnabled = True
        Me.tiposangria.Items.AddRange(New Object() {"Dinheiro", "Cheque"})
        Me.tiposangria.Location = New System.Drawing.Point(39, 109)
        Me.tiposangria.Name = "tiposangria"
        Me.tiposangria.Size = New System.Drawing.Size(170, 28)
        Me.tiposangria.TabIndex = 5
        Me.tiposangria.Text = "Dinheiro"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.moneycash_fw
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(225, 241)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 35)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Confirmar"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.iconclose
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(385, 241)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button2.Size = New System.Drawing.Size(116, 35)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = " Cancelar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = True
        '
        'motivosangria
        '
        Me.motivosangria.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.motivosangria.FormattingEnabled = True
        Me.motivosangria.Items.AddRange(New Object() {"Saída de Caixa (Sangria)"})
        Me.motivosangria.Location = New System.Drawing.Point(43, 180)
        Me.motivosangria.Name = "motivosangria"
        Me.motivosangria.Size = New System.Drawing.Size(464, 28)
        Me.motivosangria.TabIndex = 10
        Me.motivosangria.Text = "Selecione ou descreva o motivo"
        '
        'nomeop
        '
        Me.nomeop.AutoSize = True
        Me.nomeop.BackColor = System.Drawing.Color.Transparent
        Me.nomeop.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomeop.Location = New System.Drawing.Point(48, 40)
        Me.nomeop.Name = "nomeop"
        Me.nomeop.Size = New System.Drawing.Size(0, 24)
        Me.nomeop.TabIndex = 11
        '
        'frmsangria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundosangria_fw
        Me.ClientSize = New System.Drawing.Size(551, 299)
        Me.Controls.Add(Me.nomeop)
        Me.Controls.Add(Me.motivosangria)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.valorsangria)
        Me.Controls.Add(Me.tiposangria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(567, 322)
        Me.Name = "frmsangria"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SANGRIA OU RETIRADA DE CAIXA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents valorsangria As System.Windows.Forms.TextBox
    Friend WithEvents tiposangria As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents motivosangria As System.Windows.Forms.ComboBox
    Friend WithEvents nomeop As System.Windows.Forms.Label
End Class
