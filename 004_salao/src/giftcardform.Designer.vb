<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class giftcardform
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(giftcardform))
        Me.gradecard = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtcartao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnfecha = New System.Windows.Forms.Button()
        Me.btngrava = New System.Windows.Forms.Button()
        Me.txtvalor = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtpara = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtde = New System.Windows.Forms.Label()
        CType(Me.gradecard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gradecard
        '
        Me.gradecard.AllowUserToAddRows = False
        Me.gradecard.AllowUserToDeleteRows = False
        Me.gradecard.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gradecard.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradecard.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.gradecard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gradecard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradecard.Location = New System.Drawing.Point(0, 63)
        Me.gradecard.Name = "gradecard"
        Me.gradecard.ReadOnly = True
        Me.gradecard.Size = New System.Drawing.Size(747, 294)
        Me.gradecard.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(473, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Selecione na lista abaixo o Gift Card que deseja consultar"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.fundogiftfinal_fw
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtcartao)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnfecha)
        Me.Panel1.Controls.Add(Me.btngrava)
        Me.Panel1.Controls.Add(Me.txtvalor)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtpara)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtde)
        Me.Panel1.Location = New System.Drawing.Point(-1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(748, 382)
        Me.Panel1.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(370, 267)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 22)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Label2"
        '
        'txtcartao
        '
        Me.txtcartao.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtcartao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcartao.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcartao.Location = New System.Drawing.Point(368, 263)
        Me.txtcartao.Multiline = True
        Me.txtcartao.Name = "txtcartao"
        Me.txtcartao.Size = New System.Drawing.Size(195, 29)
        Me.txtcartao.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(250, 263)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 25)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Nº Cartão:"
        '
        'btnfecha
        '
        Me.btnfecha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnfecha.Location = New System.Drawing.Point(371, 327)
        Me.btnfecha.Name = "btnfecha"
        Me.btnfecha.Size = New System.Drawing.Size(130, 36)
        Me.btnfecha.TabIndex = 7
        Me.btnfecha.Text = "Fecha"
        Me.btnfecha.UseVisualStyleBackColor = False
        '
        'btngrava
        '
        Me.btngrava.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btngrava.Location = New System.Drawing.Point(545, 327)
        Me.btngrava.Name = "btngrava"
        Me.btngrava.Size = New System.Drawing.Size(119, 38)
        Me.btngrava.TabIndex = 6
        Me.btngrava.Text = "Grava"
        Me.btngrava.UseVisualStyleBackColor = False
        '
        'txtvalor
        '
        Me.txtvalor.AutoSize = True
        Me.txtvalor.BackColor = System.Drawing.Color.Transparent
        Me.txtvalor.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.Location = New System.Drawing.Point(434, 58)
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Size = New System.Drawing.Size(118, 55)
        Me.txtvalor.TabIndex = 5
        Me.txtvalor.Text = "0,00"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(315, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 36)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Valor:"
        '
        'txtpara
        '
        Me.txtpara.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtpara.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtpara.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpara.Location = New System.Drawing.Point(368, 209)
        Me.txtpara.Multiline = True
        Me.txtpara.Name = "txtpara"
        Me.txtpara.Size = New System.Drawing.Size(339, 29)
        Me.txtpara.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(298, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 25)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Para:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(323, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 25)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "De:"
        '
        'txtde
        '
        Me.txtde.AutoSize = True
        Me.txtde.BackColor = System.Drawing.Color.Transparent
        Me.txtde.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtde.Location = New System.Drawing.Point(369, 163)
        Me.txtde.Name = "txtde"
        Me.txtde.Size = New System.Drawing.Size(68, 22)
        Me.txtde.TabIndex = 0
        Me.txtde.Text = "Label2"
        '
        'giftcardform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundogeral
        Me.ClientSize = New System.Drawing.Size(747, 386)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gradecard)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(763, 425)
        Me.Name = "giftcardform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GIFT CARD"
        CType(Me.gradecard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gradecard As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtvalor As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtpara As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtde As System.Windows.Forms.Label
    Friend WithEvents btnfecha As System.Windows.Forms.Button
    Friend WithEvents btngrava As System.Windows.Forms.Button
    Friend WithEvents txtcartao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
