<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usuario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usuario))
        Me.senha = New System.Windows.Forms.TextBox()
        Me.txtusuario = New System.Windows.Forms.TextBox()
        Me.Cancelavenda = New System.Windows.Forms.CheckBox()
        Me.Consultas = New System.Windows.Forms.CheckBox()
        Me.Caixa = New System.Windows.Forms.CheckBox()
        Me.finalizaagenda = New System.Windows.Forms.CheckBox()
        Me.Contas = New System.Windows.Forms.CheckBox()
        Me.Despesas = New System.Windows.Forms.CheckBox()
        Me.user = New System.Windows.Forms.CheckBox()
        Me.Cadastro = New System.Windows.Forms.CheckBox()
        Me.Financeiro = New System.Windows.Forms.CheckBox()
        Me.agenda = New System.Windows.Forms.CheckBox()
        Me.btngra = New System.Windows.Forms.Button()
        Me.btnexcluir = New System.Windows.Forms.Button()
        Me.btnconsulta = New System.Windows.Forms.Button()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.anamnese = New System.Windows.Forms.CheckBox()
        Me.fidelidade = New System.Windows.Forms.CheckBox()
        Me.senharepete = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.sim1 = New System.Windows.Forms.PictureBox()
        Me.sim2 = New System.Windows.Forms.PictureBox()
        Me.sim3 = New System.Windows.Forms.PictureBox()
        Me.no1 = New System.Windows.Forms.PictureBox()
        Me.no2 = New System.Windows.Forms.PictureBox()
        Me.no3 = New System.Windows.Forms.PictureBox()
        CType(Me.sim1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sim2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sim3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.no1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.no2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.no3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'senha
        '
        Me.senha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.senha.Location = New System.Drawing.Point(235, 115)
        Me.senha.Name = "senha"
        Me.senha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.senha.Size = New System.Drawing.Size(172, 22)
        Me.senha.TabIndex = 3
        Me.senha.UseSystemPasswordChar = True
        '
        'txtusuario
        '
        Me.txtusuario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtusuario.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.txtusuario.Location = New System.Drawing.Point(26, 115)
        Me.txtusuario.Name = "txtusuario"
        Me.txtusuario.Size = New System.Drawing.Size(170, 22)
        Me.txtusuario.TabIndex = 2
        '
        'Cancelavenda
        '
        Me.Cancelavenda.AutoSize = True
        Me.Cancelavenda.BackColor = System.Drawing.Color.Transparent
        Me.Cancelavenda.Location = New System.Drawing.Point(371, 327)
        Me.Cancelavenda.Name = "Cancelavenda"
        Me.Cancelavenda.Size = New System.Drawing.Size(15, 14)
        Me.Cancelavenda.TabIndex = 90
        Me.Cancelavenda.UseVisualStyleBackColor = False
        '
        'Consultas
        '
        Me.Consultas.AutoSize = True
        Me.Consultas.BackColor = System.Drawing.Color.Transparent
        Me.Consultas.Location = New System.Drawing.Point(371, 288)
        Me.Consultas.Name = "Consultas"
        Me.Consultas.Size = New System.Drawing.Size(15, 14)
        Me.Consultas.TabIndex = 80
        Me.Consultas.UseVisualStyleBackColor = False
        '
        'Caixa
        '
        Me.Caixa.AutoSize = True
        Me.Caixa.BackColor = System.Drawing.Color.Transparent
        Me.Caixa.Location = New System.Drawing.Point(371, 250)
        Me.Caixa.Name = "Caixa"
        Me.Caixa.Size = New System.Drawing.Size(15, 14)
        Me.Caixa.TabIndex = 70
        Me.Caixa.UseVisualStyleBackColor = False
        '
        'finalizaagenda
        '
        Me.finalizaagenda.AutoSize = True
        Me.finalizaagenda.BackColor = System.Drawing.Color.Transparent
        Me.finalizaagenda.Location = New System.Drawing.Point(371, 210)
        Me.finalizaagenda.Name = "finalizaagenda"
        Me.finalizaagenda.Size = New System.Drawing.Size(15, 14)
        Me.finalizaagenda.TabIndex = 60
        Me.finalizaagenda.UseVisualStyleBackColor = False
        '
        'Contas
        '
        Me.Contas.AutoSize = True
        Me.Contas.BackColor = System.Drawing.Color.Transparent
        Me.Contas.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Contas.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Contas.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Contas.Location = New System.Drawing.Point(37, 398)
        Me.Contas.Name = "Contas"
        Me.Contas.Size = New System.Drawing.Size(15, 14)
        Me.Contas.TabIndex = 55
        Me.Contas.UseVisualStyleBackColor = False
        '
        'Despesas
        '
        Me.Despesas.AutoSize = True
        Me.Despesas.BackColor = System.Drawing.Color.Transparent
        Me.Despesas.Location = New System.Drawing.Point(37, 365)
        Me.Despesas.Name = "Despesas"
        Me.Despesas.Size = New System.Drawing.Size(15, 14)
        Me.Despesas.TabIndex = 50
        Me.Despesas.UseVisualStyleBackColor = False
        '
        'user
        '
        Me.user.AutoSize = True
        Me.user.BackColor = System.Drawing.Color.Transparent
        Me.user.Location = New System.Drawing.Point(37, 328)
        Me.user.Name = "user"
        Me.user.Size = New System.Drawing.Size(15, 14)
        Me.user.TabIndex = 40
        Me.user.UseVisualStyleBackColor = False
        '
        'Cadastro
        '
        Me.Cadastro.AutoSize = True
        Me.Cadastro.BackColor = System.Drawing.Color.Transparent
        Me.Cadastro.Location = New System.Drawing.Point(37, 289)
        Me.Cadastro.Name = "Cadastro"
        Me.Cadastro.Size = New System.Drawing.Size(15, 14)
        Me.Cadastro.TabIndex = 30
        Me.Cadastro.UseVisualStyleBackColor = False
        '
        'Financeiro
        '
        Me.Financeiro.AutoSize = True
        Me.Financeiro.BackColor = System.Drawing.Color.Transparent
        Me.Financeiro.Location = New System.Drawing.Point(37, 249)
        Me.Financeiro.Name = "Financeiro"
        Me.Financeiro.Size = New System.Drawing.Size(15, 14)
        Me.Financeiro.TabIndex = 20
        Me.Financeiro.UseVisualStyleBackColor = False
        '
        'agenda
        '
        Me.agenda.AutoSize = True
        Me.agenda.BackColor = System.Drawing.Color.Transparent
        Me.agenda.Location = New System.Drawing.Point(37, 209)
        Me.agenda.Name = "agenda"
        Me.agenda.Size = New System.Drawing.Size(15, 14)
        Me.agenda.TabIndex = 10
        Me.agenda.UseVisualStyleBackColor = False
        '
        'btngra
        '
        Me.btngra.Font = New System.Drawing.Font("AvantGarde Md BT", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngra.Image = My.Resources.Resources.gravar
        Me.btngra.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btngra.Location = New System.Drawing.Point(84, 439)
        Me.btngra.Name = "btngra"
        Me.btngra.Size = New System.Drawing.Size(140, 48)
        Me.btngra.TabIndex = 130
        Me.btngra.Text = "Gravar/Alterar"
        Me.btngra.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btngra.UseVisualStyleBackColor = True
        '
        'btnexcluir
        '
        Me.btnexcluir.Font = New System.Drawing.Font("AvantGarde Md BT", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexcluir.Image = My.Resources.Resources.remove1
        Me.btnexcluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnexcluir.Location = New System.Drawing.Point(259, 439)
        Me.btnexcluir.Name = "btnexcluir"
        Me.btnexcluir.Size = New System.Drawing.Size(140, 48)
        Me.btnexcluir.TabIndex = 150
        Me.btnexcluir.Text = "&Excluir"
        Me.btnexcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnexcluir.UseVisualStyleBackColor = True
        '
        'btnconsulta
        '
        Me.btnconsulta.Font = New System.Drawing.Font("AvantGarde Md BT", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnconsulta.Image = My.Resources.Resources.busca
        Me.btnconsulta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnconsulta.Location = New System.Drawing.Point(433, 439)
        Me.btnconsulta.Name = "btnconsulta"
        Me.btnconsulta.Size = New System.Drawing.Size(140, 48)
        Me.btnconsulta.TabIndex = 160
        Me.btnconsulta.Text = "&Pesquisar"
        Me.btnconsulta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnconsulta.UseVisualStyleBackColor = True
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(370, 12)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(17, 20)
        Me.txtid.TabIndex = 5
        Me.txtid.Visible = False
        '
        'anamnese
        '
        Me.anamnese.AutoSize = True
        Me.anamnese.BackColor = System.Drawing.Color.Transparent
        Me.anamnese.Location = New System.Drawing.Point(371, 365)
        Me.anamnese.Name = "anamnese"
        Me.anamnese.Size = New System.Drawing.Size(15, 14)
        Me.anamnese.TabIndex = 100
        Me.anamnese.UseVisualStyleBackColor = False
        '
        'fidelidade
        '
        Me.fidelidade.AutoSize = True
        Me.fidelidade.BackColor = System.Drawing.Color.Transparent
        Me.fidelidade.Location = New System.Drawing.Point(371, 397)
        Me.fidelidade.Name = "fidelidade"
        Me.fidelidade.Size = New System.Drawing.Size(15, 14)
        Me.fidelidade.TabIndex = 110
        Me.fidelidade.UseVisualStyleBackColor = False
        '
        'senharepete
        '
        Me.senharepete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.senharepete.Location = New System.Drawing.Point(442, 113)
        Me.senharepete.Name = "senharepete"
        Me.senharepete.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.senharepete.Size = New System.Drawing.Size(172, 22)
        Me.senharepete.TabIndex = 5
        Me.senharepete.UseSystemPasswordChar = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(37, 175)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 161
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'sim1
        '
        Me.sim1.BackColor = System.Drawing.Color.Transparent
        Me.sim1.BackgroundImage = My.Resources.Resources.check_fw
        Me.sim1.Location = New System.Drawing.Point(200, 110)
        Me.sim1.Name = "sim1"
        Me.sim1.Size = New System.Drawing.Size(26, 26)
        Me.sim1.TabIndex = 162
        Me.sim1.TabStop = False
        '
        'sim2
        '
        Me.sim2.BackColor = System.Drawing.Color.Transparent
        Me.sim2.BackgroundImage = My.Resources.Resources.check_fw
        Me.sim2.Location = New System.Drawing.Point(411, 110)
        Me.sim2.Name = "sim2"
        Me.sim2.Size = New System.Drawing.Size(26, 26)
        Me.sim2.TabIndex = 163
        Me.sim2.TabStop = False
        '
        'sim3
        '
        Me.sim3.BackColor = System.Drawing.Color.Transparent
        Me.sim3.BackgroundImage = My.Resources.Resources.check_fw
        Me.sim3.Location = New System.Drawing.Point(616, 108)
        Me.sim3.Name = "sim3"
        Me.sim3.Size = New System.Drawing.Size(26, 26)
        Me.sim3.TabIndex = 164
        Me.sim3.TabStop = False
        '
        'no1
        '
        Me.no1.BackColor = System.Drawing.Color.Transparent
        Me.no1.BackgroundImage = My.Resources.Resources.checkno_fw
        Me.no1.Location = New System.Drawing.Point(201, 112)
        Me.no1.Name = "no1"
        Me.no1.Size = New System.Drawing.Size(26, 26)
        Me.no1.TabIndex = 165
        Me.no1.TabStop = False
        '
        'no2
        '
        Me.no2.BackColor = System.Drawing.Color.Transparent
        Me.no2.BackgroundImage = My.Resources.Resources.checkno_fw
        Me.no2.Location = New System.Drawing.Point(411, 112)
        Me.no2.Name = "no2"
        Me.no2.Size = New System.Drawing.Size(26, 26)
        Me.no2.TabIndex = 166
        Me.no2.TabStop = False
        '
        'no3
        '
        Me.no3.BackColor = System.Drawing.Color.Transparent
        Me.no3.BackgroundImage = My.Resources.Resources.checkno_fw
        Me.no3.Location = New System.Drawing.Point(616, 110)
        Me.no3.Name = "no3"
        Me.no3.Size = New System.Drawing.Size(26, 26)
        Me.no3.TabIndex = 167
        Me.no3.TabStop = False
        '
        'usuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImage = My.Resources.Resources.usuarios3
        Me.ClientSize = New System.Drawing.Size(645, 498)
        Me.Controls.Add(Me.no3)
        Me.Controls.Add(Me.no2)
        Me.Controls.Add(Me.no1)
        Me.Controls.Add(Me.sim3)
        Me.Controls.Add(Me.sim2)
        Me.Controls.Add(Me.sim1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.senharepete)
        Me.Controls.Add(Me.fidelidade)
        Me.Controls.Add(Me.anamnese)
        Me.Controls.Add(Me.Cancelavenda)
        Me.Controls.Add(Me.senha)
        Me.Controls.Add(Me.Consultas)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.Caixa)
        Me.Controls.Add(Me.txtusuario)
        Me.Controls.Add(Me.finalizaagenda)
        Me.Controls.Add(Me.Contas)
        Me.Controls.Add(Me.Despesas)
        Me.Controls.Add(Me.btnconsulta)
        Me.Controls.Add(Me.user)
        Me.Controls.Add(Me.Cadastro)
        Me.Controls.Add(Me.btnexcluir)
        Me.Controls.Add(Me.Financeiro)
        Me.Controls.Add(Me.btngra)
        Me.Controls.Add(Me.agenda)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(661, 515)
        Me.Name = "usuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "USUÁRIOS E PERMISSÕES"
        CType(Me.sim1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sim2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sim3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.no1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.no2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.no3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtusuario As System.Windows.Forms.TextBox
    Friend WithEvents senha As System.Windows.Forms.TextBox
    Friend WithEvents Cadastro As System.Windows.Forms.CheckBox
    Friend WithEvents Financeiro As System.Windows.Forms.CheckBox
    Friend WithEvents agenda As System.Windows.Forms.CheckBox
    Friend WithEvents user As System.Windows.Forms.CheckBox
    Friend WithEvents finalizaagenda As System.Windows.Forms.CheckBox
    Friend WithEvents Contas As System.Windows.Forms.CheckBox
    Friend WithEvents Despesas As System.Windows.Forms.CheckBox
    Friend WithEvents Consultas As System.Windows.Forms.CheckBox
    Friend WithEvents Caixa As System.Windows.Forms.CheckBox
    Friend WithEvents Cancelavenda As System.Windows.Forms.CheckBox
    Friend WithEvents btngra As System.Windows.Forms.Button
    Friend WithEvents btnexcluir As System.Windows.Forms.Button
    Friend WithEvents btnconsulta As System.Windows.Forms.Button
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents anamnese As System.Windows.Forms.CheckBox
    Friend WithEvents fidelidade As System.Windows.Forms.CheckBox
    Friend WithEvents senharepete As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents sim1 As System.Windows.Forms.PictureBox
    Friend WithEvents sim2 As System.Windows.Forms.PictureBox
    Friend WithEvents sim3 As System.Windows.Forms.PictureBox
    Friend WithEvents no1 As System.Windows.Forms.PictureBox
    Friend WithEvents no2 As System.Windows.Forms.PictureBox
    Friend WithEvents no3 As System.Windows.Forms.PictureBox
End Class
