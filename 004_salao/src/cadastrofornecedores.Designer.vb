<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cadastrofornecedores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cadastrofornecedores))
        Me.txtrazaosocial = New System.Windows.Forms.TextBox()
        Me.cmbpessoa = New System.Windows.Forms.ComboBox()
        Me.txtnomefantasia = New System.Windows.Forms.TextBox()
        Me.txtendereco = New System.Windows.Forms.TextBox()
        Me.txtbairro = New System.Windows.Forms.TextBox()
        Me.txtcidade = New System.Windows.Forms.TextBox()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.txtwww = New System.Windows.Forms.TextBox()
        Me.cmbinscricao = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtvalorinscricao = New System.Windows.Forms.TextBox()
        Me.txtinscricaoest = New System.Windows.Forms.TextBox()
        Me.txtinscricaomun = New System.Windows.Forms.TextBox()
        Me.cmbatividade = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.txtuf = New System.Windows.Forms.TextBox()
        Me.txtcodigo = New System.Windows.Forms.Label()
        Me.txtcep = New System.Windows.Forms.MaskedTextBox()
        Me.txttelefone1 = New System.Windows.Forms.MaskedTextBox()
        Me.txttelefone2 = New System.Windows.Forms.MaskedTextBox()
        Me.txttelefone3 = New System.Windows.Forms.MaskedTextBox()
        Me.txttelfax = New System.Windows.Forms.MaskedTextBox()
        Me.txtddd1 = New System.Windows.Forms.MaskedTextBox()
        Me.txtddd2 = New System.Windows.Forms.MaskedTextBox()
        Me.txtddd3 = New System.Windows.Forms.MaskedTextBox()
        Me.txtdddfax = New System.Windows.Forms.MaskedTextBox()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtrazaosocial
        '
        Me.txtrazaosocial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrazaosocial.Location = New System.Drawing.Point(19, 174)
        Me.txtrazaosocial.Name = "txtrazaosocial"
        Me.txtrazaosocial.Size = New System.Drawing.Size(301, 21)
        Me.txtrazaosocial.TabIndex = 10
        '
        'cmbpessoa
        '
        Me.cmbpessoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpessoa.FormattingEnabled = True
        Me.cmbpessoa.Items.AddRange(New Object() {"Juridica", "Fisica", ""})
        Me.cmbpessoa.Location = New System.Drawing.Point(535, 12)
        Me.cmbpessoa.Name = "cmbpessoa"
        Me.cmbpessoa.Size = New System.Drawing.Size(159, 21)
        Me.cmbpessoa.TabIndex = 5
        '
        'txtnomefantasia
        '
        Me.txtnomefantasia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomefantasia.Location = New System.Drawing.Point(20, 227)
        Me.txtnomefantasia.Name = "txtnomefantasia"
        Me.txtnomefantasia.Size = New System.Drawing.Size(300, 21)
        Me.txtnomefantasia.TabIndex = 12
        '
        'txtendereco
        '
        Me.txtendereco.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtendereco.Location = New System.Drawing.Point(21, 275)
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(300, 21)
        Me.txtendereco.TabIndex = 14
        '
        'txtbairro
        '
        Me.txtbairro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbairro.Location = New System.Drawing.Point(21, 326)
        Me.txtbairro.Name = "txtbairro"
        Me.txtbairro.Size = New System.Drawing.Size(162, 21)
        Me.txtbairro.TabIndex = 16
        '
        'txtcidade
        '
        Me.txtcidade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcidade.Location = New System.Drawing.Point(21, 382)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(243, 21)
        Me.txtcidade.TabIndex = 18
        '
        'txtemail
        '
        Me.txtemail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.Location = New System.Drawing.Point(434, 227)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(280, 21)
        Me.txtemail.TabIndex = 32
        '
        'txtwww
        '
        Me.txtwww.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwww.Location = New System.Drawing.Point(434, 275)
        Me.txtwww.Name = "txtwww"
        Me.txtwww.Size = New System.Drawing.Size(280, 21)
        Me.txtwww.TabIndex = 33
        '
        'cmbinscricao
        '
        Me.cmbinscricao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbinscricao.FormattingEnabled = True
        Me.cmbinscricao.Items.AddRange(New Object() {"SELECIONE", "Juridica", "Fisica"})
        Me.cmbinscricao.Location = New System.Drawing.Point(434, 170)
        Me.cmbinscricao.Name = "cmbinscricao"
        Me.cmbinscricao.Size = New System.Drawing.Size(103, 21)
        Me.cmbinscricao.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(78, 119)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 16)
        Me.Label17.TabIndex = 186
        '
        'txtvalorinscricao
        '
        Me.txtvalorinscricao.Location = New System.Drawing.Point(609, 171)
        Me.txtvalorinscricao.Name = "txtvalorinscricao"
        Me.txtvalorinscricao.Size = New System.Drawing.Size(134, 20)
        Me.txtvalorinscricao.TabIndex = 31
        '
        'txtinscricaoest
        '
        Me.txtinscricaoest.Location = New System.Drawing.Point(434, 325)
        Me.txtinscricaoest.Name = "txtinscricaoest"
        Me.txtinscricaoest.Size = New System.Drawing.Size(300, 20)
        Me.txtinscricaoest.TabIndex = 35
        '
        'txtinscricaomun
        '
        Me.txtinscricaomun.Location = New System.Drawing.Point(434, 383)
        Me.txtinscricaomun.Name = "txtinscricaomun"
        Me.txtinscricaomun.Size = New System.Drawing.Size(300, 20)
        Me.txtinscricaomun.TabIndex = 40
        '
        'cmbatividade
        '
        Me.cmbatividade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbatividade.FormattingEnabled = True
        Me.cmbatividade.Items.AddRange(New Object() {"Comércio", "Industria", "Prestação de Serviços"})
        Me.cmbatividade.Location = New System.Drawing.Point(434, 439)
        Me.cmbatividade.Name = "cmbatividade"
        Me.cmbatividade.Size = New System.Drawing.Size(300, 21)
        Me.cmbatividade.TabIndex = 45
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripSeparator10, Me.ToolStripButton5, Me.ToolStripSeparator11, Me.ToolStripButton2, Me.ToolStripSeparator9, Me.ToolStripButton4})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 546)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(786, 23)
        Me.StatusStrip1.TabIndex = 50
        Me.StatusStrip1.TabStop = True
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton6.Image = My.Resources.Resources.volta
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(80, 21)
        Me.ToolStripButton6.Text = "&Cancela"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Image = My.Resources.Resources.busca
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(90, 21)
        Me.ToolStripButton3.Text = "&Pesquisar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Image = My.Resources.Resources.gravar
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(66, 21)
        Me.ToolStripButton5.Text = "&Grava"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Image = My.Resources.Resources.remove
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(72, 21)
        Me.ToolStripButton2.Text = "&Excluir"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Image = My.Resources.Resources.novo2
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(60, 21)
        Me.ToolStripButton4.Text = "&Novo"
        '
        'txtuf
        '
        Me.txtuf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuf.Location = New System.Drawing.Point(289, 382)
        Me.txtuf.Name = "txtuf"
        Me.txtuf.Size = New System.Drawing.Size(31, 21)
        Me.txtuf.TabIndex = 20
        '
        'txtcodigo
        '
        Me.txtcodigo.AutoSize = True
        Me.txtcodigo.BackColor = System.Drawing.Color.Transparent
        Me.txtcodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Location = New System.Drawing.Point(78, 119)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(0, 16)
        Me.txtcodigo.TabIndex = 196
        '
        'txtcep
        '
        Me.txtcep.Location = New System.Drawing.Point(197, 326)
        Me.txtcep.Mask = "00000-000"
        Me.txtcep.Name = "txtcep"
        Me.txtcep.Size = New System.Drawing.Size(100, 20)
        Me.txtcep.TabIndex = 17
        '
        'txttelefone1
        '
        Me.txttelefone1.Location = New System.Drawing.Point(55, 439)
        Me.txttelefone1.Mask = "0000-0000"
        Me.txttelefone1.Name = "txttelefone1"
        Me.txttelefone1.Size = New System.Drawing.Size(76, 20)
        Me.txttelefone1.TabIndex = 22
        '
        'txttelefone2
        '
        Me.txttelefone2.Location = New System.Drawing.Point(220, 439)
        Me.txttelefone2.Mask = "0000-0000"
        Me.txttelefone2.Name = "txttelefone2"
        Me.txttelefone2.Size = New System.Drawing.Size(76, 20)
        Me.txttelefone2.TabIndex = 24
        '
        'txttelefone3
        '
        Me.txttelefone3.Location = New System.Drawing.Point(55, 496)
        Me.txttelefone3.Mask = "00000-0000"
        Me.txttelefone3.Name = "txttelefone3"
        Me.txttelefone3.Size = New System.Drawing.Size(76, 20)
        Me.txttelefone3.TabIndex = 26
        '
        'txttelfax
        '
        Me.txttelfax.Location = New System.Drawing.Point(219, 499)
        Me.txttelfax.Mask = "0000-0000"
        Me.txttelfax.Name = "txttelfax"
        Me.txttelfax.Size = New System.Drawing.Size(76, 20)
        Me.txttelfax.TabIndex = 28
        '
        'txtddd1
        '
        Me.txtddd1.Location = New System.Drawing.Point(18, 439)
        Me.txtddd1.Mask = "(00)"
        Me.txtddd1.Name = "txtddd1"
        Me.txtddd1.Size = New System.Drawing.Size(25, 20)
        Me.txtddd1.TabIndex = 21
        '
        'txtddd2
        '
        Me.txtddd2.Location = New System.Drawing.Point(188, 440)
        Me.txtddd2.Mask = "(00)"
        Me.txtddd2.Name = "txtddd2"
        Me.txtddd2.Size = New System.Drawing.Size(25, 20)
        Me.txtddd2.TabIndex = 23
        '
        'txtddd3
        '
        Me.txtddd3.Location = New System.Drawing.Point(19, 496)
        Me.txtddd3.Mask = "(00)"
        Me.txtddd3.Name = "txtddd3"
        Me.txtddd3.Size = New System.Drawing.Size(25, 20)
        Me.txtddd3.TabIndex = 25
        '
        'txtdddfax
        '
        Me.txtdddfax.Location = New System.Drawing.Point(187, 498)
        Me.txtdddfax.Mask = "(00)"
        Me.txtdddfax.Name = "txtdddfax"
        Me.txtdddfax.Size = New System.Drawing.Size(25, 20)
        Me.txtdddfax.TabIndex = 27
        '
        'cadastrofornecedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.cadfornecedor
        Me.ClientSize = New System.Drawing.Size(786, 569)
        Me.Controls.Add(Me.txtdddfax)
        Me.Controls.Add(Me.txtddd3)
        Me.Controls.Add(Me.txtddd2)
        Me.Controls.Add(Me.txtddd1)
        Me.Controls.Add(Me.txttelfax)
        Me.Controls.Add(Me.txttelefone3)
        Me.Controls.Add(Me.txttelefone2)
        Me.Controls.Add(Me.txttelefone1)
        Me.Controls.Add(Me.txtcep)
        Me.Controls.Add(Me.txtcodigo)
        Me.Controls.Add(Me.txtuf)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cmbatividade)
        Me.Controls.Add(Me.txtinscricaomun)
        Me.Controls.Add(Me.txtinscricaoest)
        Me.Controls.Add(Me.txtvalorinscricao)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbinscricao)
        Me.Controls.Add(Me.txtwww)
        Me.Controls.Add(Me.txtemail)
        Me.Controls.Add(Me.txtcidade)
        Me.Controls.Add(Me.txtbairro)
        Me.Controls.Add(Me.txtendereco)
        Me.Controls.Add(Me.txtnomefantasia)
        Me.Controls.Add(Me.cmbpessoa)
        Me.Controls.Add(Me.txtrazaosocial)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(802, 608)
        Me.MinimumSize = New System.Drawing.Size(802, 608)
        Me.Name = "cadastrofornecedores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Fornecedores"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtrazaosocial As System.Windows.Forms.TextBox
    Friend WithEvents cmbpessoa As System.Windows.Forms.ComboBox
    Friend WithEvents txtnomefantasia As System.Windows.Forms.TextBox
    Friend WithEvents txtendereco As System.Windows.Forms.TextBox
    Friend WithEvents txtbairro As System.Windows.Forms.TextBox
    Friend WithEvents txtcidade As System.Windows.Forms.TextBox
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents txtwww As System.Windows.Forms.TextBox
    Friend WithEvents cmbinscricao As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtvalorinscricao As System.Windows.Forms.TextBox
    Friend WithEvents txtinscricaoest As System.Windows.Forms.TextBox
    Friend WithEvents txtinscricaomun As System.Windows.Forms.TextBox
    Friend WithEvents cmbatividade As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtuf As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigo As System.Windows.Forms.Label
    Friend WithEvents txtcep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefone1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefone2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefone3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelfax As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtddd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtddd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtddd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtdddfax As System.Windows.Forms.MaskedTextBox
End Class
