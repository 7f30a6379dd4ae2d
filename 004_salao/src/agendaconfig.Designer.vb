<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class agendaconfig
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

    'NOTE: the following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numminutos = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numatualiza = New System.Windows.Forms.NumericUpDown()
        Me.ckfala = New System.Windows.Forms.CheckBox()
        Me.ckproximidade = New System.Windows.Forms.CheckBox()
        Me.ckautobaixa = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtcidade = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtestado = New System.Windows.Forms.TextBox()
        Me.btngravar = New System.Windows.Forms.Button()
        CType(Me.numminutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numatualiza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TOLERÂNCIA DE ATRASO (MINUTOS)"
        '
        'numminutos
        '
        Me.numminutos.Location = New System.Drawing.Point(270, 13)
        Me.numminutos.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.numminutos.Name = "numminutos"
        Me.numminutos.Size = New System.Drawing.Size(80, 20)
        Me.numminutos.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ATUALIZAR A AGENDA A CADA (MINUTOS)"
        '
        'numatualiza
        '
        Me.numatualiza.Location = New System.Drawing.Point(270, 43)
        Me.numatualiza.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numatualiza.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numatualiza.Name = "numatualiza"
        Me.numatualiza.Size = New System.Drawing.Size(80, 20)
        Me.numatualiza.TabIndex = 3
        Me.numatualiza.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'ckfala
        '
        Me.ckfala.Location = New System.Drawing.Point(15, 75)
        Me.ckfala.Name = "ckfala"
        Me.ckfala.Size = New System.Drawing.Size(335, 20)
        Me.ckfala.TabIndex = 4
        Me.ckfala.Text = "AVISOS POR VOZ"
        Me.ckfala.UseVisualStyleBackColor = True
        '
        'ckproximidade
        '
        Me.ckproximidade.Location = New System.Drawing.Point(15, 100)
        Me.ckproximidade.Name = "ckproximidade"
        Me.ckproximidade.Size = New System.Drawing.Size(335, 20)
        Me.ckproximidade.TabIndex = 5
        Me.ckproximidade.Text = "ALERTA DE PROXIMIDADE"
        Me.ckproximidade.UseVisualStyleBackColor = True
        '
        'ckautobaixa
        '
        Me.ckautobaixa.Location = New System.Drawing.Point(15, 125)
        Me.ckautobaixa.Name = "ckautobaixa"
        Me.ckautobaixa.Size = New System.Drawing.Size(335, 20)
        Me.ckautobaixa.TabIndex = 6
        Me.ckautobaixa.Text = "BAIXA AUTOMÁTICA"
        Me.ckautobaixa.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "CIDADE"
        '
        'txtcidade
        '
        Me.txtcidade.Location = New System.Drawing.Point(100, 155)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(250, 20)
        Me.txtcidade.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "ESTADO"
        '
        'txtestado
        '
        Me.txtestado.Location = New System.Drawing.Point(100, 185)
        Me.txtestado.MaxLength = 2
        Me.txtestado.Name = "txtestado"
        Me.txtestado.Size = New System.Drawing.Size(50, 20)
        Me.txtestado.TabIndex = 10
        '
        'btngravar
        '
        Me.btngravar.Location = New System.Drawing.Point(230, 220)
        Me.btngravar.Name = "btngravar"
        Me.btngravar.Size = New System.Drawing.Size(120, 30)
        Me.btngravar.TabIndex = 11
        Me.btngravar.Text = "GRAVAR"
        Me.btngravar.UseVisualStyleBackColor = True
        '
        'agendaconfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 262)
        Me.Controls.Add(Me.btngravar)
        Me.Controls.Add(Me.txtestado)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtcidade)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ckautobaixa)
        Me.Controls.Add(Me.ckproximidade)
        Me.Controls.Add(Me.ckfala)
        Me.Controls.Add(Me.numatualiza)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numminutos)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "agendaconfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONFIGURAÇÕES GERAIS"
        CType(Me.numminutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numatualiza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numminutos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numatualiza As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckfala As System.Windows.Forms.CheckBox
    Friend WithEvents ckproximidade As System.Windows.Forms.CheckBox
    Friend WithEvents ckautobaixa As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtcidade As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtestado As System.Windows.Forms.TextBox
    Friend WithEvents btngravar As System.Windows.Forms.Button
End Class
