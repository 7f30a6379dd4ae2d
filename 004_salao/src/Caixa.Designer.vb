<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Caixa
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Caixa))
        Me.troco = New System.Windows.Forms.Label()
        Me.Abrir = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DATA = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.total = New System.Windows.Forms.Label()
        Me.despesas = New System.Windows.Forms.Label()
        Me.Cheque = New System.Windows.Forms.Label()
        Me.cartao = New System.Windows.Forms.Label()
        Me.dinheiro = New System.Windows.Forms.Label()
        Me.btnfecha = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btncaixinha = New System.Windows.Forms.Button()
        Me.caixinha = New System.Windows.Forms.Label()
        Me.fidelidade = New System.Windows.Forms.Label()
        Me.btnfidelidade = New System.Windows.Forms.Button()
        Me.giftcard = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btsangria = New System.Windows.Forms.Button()
        Me.sangria = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'troco
        '
        Me.troco.AutoSize = True
        Me.troco.BackColor = System.Drawing.Color.Transparent
        Me.troco.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.troco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.troco.Location = New System.Drawing.Point(173, 119)
        Me.troco.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.troco.Name = "troco"
        Me.troco.Size = New System.Drawing.Size(77, 22)
        Me.troco.TabIndex = 19
        Me.troco.Text = "R$ 0,00"
        '
        'Abrir
        '
        Me.Abrir.Enabled = False
        Me.Abrir.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Abrir.ForeColor = System.Drawing.Color.Black
        Me.Abrir.Location = New System.Drawing.Point(289, 44)
        Me.Abrir.Name = "Abrir"
        Me.Abrir.Size = New System.Drawing.Size(123, 50)
        Me.Abrir.TabIndex = 16
        Me.Abrir.Text = "&Abrir Caixa"
        Me.Abrir.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Button4.Location = New System.Drawing.Point(289, 158)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(123, 37)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "Detalhar Pagamento"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Button3.Location = New System.Drawing.Point(289, 211)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(123, 37)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "Detalhar Pagamento"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Button2.Location = New System.Drawing.Point(289, 262)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 37)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Detalhar Pagamento"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DATA
        '
        Me.DATA.AutoSize = True
        Me.DATA.BackColor = System.Drawing.Color.Transparent
        Me.DATA.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DATA.Location = New System.Drawing.Point(163, 62)
        Me.DATA.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.DATA.Name = "DATA"
        Me.DATA.Size = New System.Drawing.Size(0, 22)
        Me.DATA.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Button1.Location = New System.Drawing.Point(289, 315)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(123, 37)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Verificar &Despesas"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.total.Location = New System.Drawing.Point(173, 584)
        Me.total.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(77, 22)
        Me.total.TabIndex = 9
        Me.total.Text = "R$ 0,00"
        '
        'despesas
        '
        Me.despesas.AutoSize = True
        Me.despesas.BackColor = System.Drawing.Color.Transparent
        Me.despesas.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.despesas.ForeColor = System.Drawing.Color.Red
        Me.despesas.Location = New System.Drawing.Point(173, 321)
        Me.despesas.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.despesas.Name = "despesas"
        Me.despesas.Size = New System.Drawing.Size(77, 22)
        Me.despesas.TabIndex = 8
        Me.despesas.Text = "R$ 0,00"
        '
        'Cheque
        '
        Me.Cheque.AutoSize = True
        Me.Cheque.BackColor = System.Drawing.Color.Transparent
        Me.Cheque.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cheque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cheque.Location = New System.Drawing.Point(173, 271)
        Me.Cheque.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Cheque.Name = "Cheque"
        Me.Cheque.Size = New System.Drawing.Size(77, 22)
        Me.Cheque.TabIndex = 7
        Me.Cheque.Text = "R$ 0,00"
        '
        'cartao
        '
        Me.cartao.AutoSize = True
        Me.cartao.BackColor = System.Drawing.Color.Transparent
        Me.cartao.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cartao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cartao.Location = New System.Drawing.Point(173, 219)
        Me.cartao.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.cartao.Name = "cartao"
        Me.cartao.Size = New System.Drawing.Size(77, 22)
        Me.cartao.TabIndex = 6
        Me.cartao.Text = "R$ 0,00"
        '
        'dinheiro
        '
        Me.dinheiro.AutoSize = True
        Me.dinheiro.BackColor = System.Drawing.Color.Transparent
        Me.dinheiro.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dinheiro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dinheiro.Location = New System.Drawing.Point(173, 168)
        Me.dinheiro.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.dinheiro.Name = "dinheiro"
        Me.dinheiro.Size = New System.Drawing.Size(77, 22)
        Me.dinheiro.TabIndex = 5
        Me.dinheiro.Text = "R$ 0,00"
        '
        'btnfecha
        '
        Me.btnfecha.Enabled = False
        Me.btnfecha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfecha.ForeColor = System.Drawing.Color.Black
        Me.btnfecha.Location = New System.Drawing.Point(289, 577)
        Me.btnfecha.Name = "btnfecha"
        Me.btnfecha.Size = New System.Drawing.Size(123, 37)
        Me.btnfecha.TabIndex = 17
        Me.btnfecha.Text = "Fechar Caixa"
        Me.btnfecha.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'btncaixinha
        '
        Me.btncaixinha.Enabled = False
        Me.btncaixinha.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncaixinha.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.btncaixinha.Location = New System.Drawing.Point(289, 366)
        Me.btncaixinha.Name = "btncaixinha"
        Me.btncaixinha.Size = New System.Drawing.Size(123, 37)
        Me.btncaixinha.TabIndex = 20
        Me.btncaixinha.Text = "Verificar &Caixinha"
        Me.btncaixinha.UseVisualStyleBackColor = True
        '
        'caixinha
        '
        Me.caixinha.AutoSize = True
        Me.caixinha.BackColor = System.Drawing.Color.Transparent
        Me.caixinha.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.caixinha.ForeColor = System.Drawing.Color.Red
        Me.caixinha.Location = New System.Drawing.Point(174, 372)
        Me.caixinha.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.caixinha.Name = "caixinha"
        Me.caixinha.Size = New System.Drawing.Size(77, 22)
        Me.caixinha.TabIndex = 21
        Me.caixinha.Text = "R$ 0,00"
        '
        'fidelidade
        '
        Me.fidelidade.AutoSize = True
        Me.fidelidade.BackColor = System.Drawing.Color.Transparent
        Me.fidelidade.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fidelidade.ForeColor = System.Drawing.Color.ForestGreen
        Me.fidelidade.Location = New System.Drawing.Point(174, 425)
        Me.fidelidade.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.fidelidade.Name = "fidelidade"
        Me.fidelidade.Size = New System.Drawing.Size(77, 22)
        Me.fidelidade.TabIndex = 22
        Me.fidelidade.Text = "R$ 0,00"
        '
        'btnfidelidade
        '
        Me.btnfidelidade.Enabled = False
        Me.btnfidelidade.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfidelidade.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.btnfidelidade.Location = New System.Drawing.Point(289, 415)
        Me.btnfidelidade.Name = "btnfidelidade"
        Me.btnfidelidade.Size = New System.Drawing.Size(123, 37)
        Me.btnfidelidade.TabIndex = 23
        Me.btnfidelidade.Text = "Verificar &Fidelidade"
        Me.btnfidelidade.UseVisualStyleBackColor = True
        '
        'giftcard
        '
        Me.giftcard.AutoSize = True
        Me.giftcard.BackColor = System.Drawing.Color.Transparent
        Me.giftcard.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftcard.ForeColor = System.Drawing.Color.DarkOrange
        Me.giftcard.Location = New System.Drawing.Point(173, 474)
        Me.giftcard.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.giftcard.Name = "giftcard"
        Me.giftcard.Size = New System.Drawing.Size(77, 22)
        Me.giftcard.TabIndex = 24
        Me.giftcard.Text = "R$ 0,00"
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Button5.Location = New System.Drawing.Point(289, 467)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(123, 37)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "Verificar &Gift Card"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btsangria
        '
        Me.btsangria.Enabled = False
        Me.btsangria.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btsangria.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.btsangria.Location = New System.Drawing.Point(289, 521)
        Me.btsangria.Name = "btsangria"
        Me.btsangria.Size = New System.Drawing.Size(123, 37)
        Me.btsangria.TabIndex = 27
        Me.btsangria.Text = "Consultar Sangria"
        Me.btsangria.UseVisualStyleBackColor = True
        '
        'sangria
        '
        Me.sangria.AutoSize = True
        Me.sangria.BackColor = System.Drawing.Color.Transparent
        Me.sangria.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sangria.ForeColor = System.Drawing.Color.DarkBlue
        Me.sangria.Location = New System.Drawing.Point(173, 528)
        Me.sangria.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.sangria.Name = "sangria"
        Me.sangria.Size = New System.Drawing.Size(77, 22)
        Me.sangria.TabIndex = 26
        Me.sangria.Text = "R$ 0,00"
        '
        'Caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImage = My.Resources.Resources.caixa_fw
        Me.ClientSize = New System.Drawing.Size(430, 625)
        Me.Controls.Add(Me.btsangria)
        Me.Controls.Add(Me.sangria)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.giftcard)
        Me.Controls.Add(Me.btnfidelidade)
        Me.Controls.Add(Me.fidelidade)
        Me.Controls.Add(Me.caixinha)
        Me.Controls.Add(Me.btncaixinha)
        Me.Controls.Add(Me.troco)
        Me.Controls.Add(Me.Abrir)
        Me.Controls.Add(Me.btnfecha)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DATA)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dinheiro)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.cartao)
        Me.Controls.Add(Me.despesas)
        Me.Controls.Add(Me.Cheque)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(446, 664)
        Me.MinimumSize = New System.Drawing.Size(438, 520)
        Me.Name = "Caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caixa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dinheiro As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents despesas As System.Windows.Forms.Label
    Friend WithEvents Cheque As System.Windows.Forms.Label
    Friend WithEvents cartao As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DATA As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Abrir As System.Windows.Forms.Button
    Friend WithEvents btnfecha As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents troco As System.Windows.Forms.Label
    Friend WithEvents btncaixinha As System.Windows.Forms.Button
    Friend WithEvents caixinha As System.Windows.Forms.Label
    Friend WithEvents fidelidade As System.Windows.Forms.Label
    Friend WithEvents btnfidelidade As System.Windows.Forms.Button
    Friend WithEvents giftcard As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents btsangria As System.Windows.Forms.Button
    Friend WithEvents sangria As System.Windows.Forms.Label
End Class
