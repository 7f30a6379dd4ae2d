<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fichaestetica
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fichaestetica))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.txtos = New System.Windows.Forms.Label()
        Me.txtidagenda = New System.Windows.Forms.TextBox()
        Me.vaso2 = New System.Windows.Forms.PictureBox()
        Me.lblnomevisual = New System.Windows.Forms.Label()
        Me.gradealemao = New System.Windows.Forms.DataGridView()
        Me.gradesessao = New System.Windows.Forms.DataGridView()
        Me.txtidevolucao = New System.Windows.Forms.TextBox()
        Me.nomecliente = New System.Windows.Forms.Label()
        Me.txtprofissional = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.vaso2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradealemao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gradesessao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(-2, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1014, 622)
        Me.TabControl1.TabIndex = 205
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = Global.salao.My.Resources.Resources.fichaevolucao
        Me.TabPage1.Controls.Add(Me.txtnome)
        Me.TabPage1.Controls.Add(Me.txtos)
        Me.TabPage1.Controls.Add(Me.txtidagenda)
        Me.TabPage1.Controls.Add(Me.vaso2)
        Me.TabPage1.Controls.Add(Me.lblnomevisual)
        Me.TabPage1.Controls.Add(Me.gradealemao)
        Me.TabPage1.Controls.Add(Me.gradesessao)
        Me.TabPage1.Controls.Add(Me.txtidevolucao)
        Me.TabPage1.Controls.Add(Me.nomecliente)
        Me.TabPage1.Controls.Add(Me.txtprofissional)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1006, 596)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "FICHA ORDEM SERVIÇO"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtnome
        '
        Me.txtnome.Location = New System.Drawing.Point(684, 135)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(124, 20)
        Me.txtnome.TabIndex = 274
        Me.txtnome.Visible = False
        '
        'txtos
        '
        Me.txtos.AutoSize = True
        Me.txtos.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtos.ForeColor = System.Drawing.Color.Indigo
        Me.txtos.Location = New System.Drawing.Point(216, 138)
        Me.txtos.Name = "txtos"
        Me.txtos.Size = New System.Drawing.Size(192, 24)
        Me.txtos.TabIndex = 273
        Me.txtos.Text = "Ordem de Serviço"
        '
        'txtidagenda
        '
        Me.txtidagenda.Location = New System.Drawing.Point(814, 135)
        Me.txtidagenda.Name = "txtidagenda"
        Me.txtidagenda.Size = New System.Drawing.Size(124, 20)
        Me.txtidagenda.TabIndex = 272
        Me.txtidagenda.Visible = False
        '
        'vaso2
        '
        Me.vaso2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.vaso2.Location = New System.Drawing.Point(12, 20)
        Me.vaso2.Name = "vaso2"
        Me.vaso2.Size = New System.Drawing.Size(126, 109)
        Me.vaso2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.vaso2.TabIndex = 270
        Me.vaso2.TabStop = False
        '
        'lblnomevisual
        '
        Me.lblnomevisual.AutoSize = True
        Me.lblnomevisual.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomevisual.ForeColor = System.Drawing.Color.Indigo
        Me.lblnomevisual.Location = New System.Drawing.Point(216, 360)
        Me.lblnomevisual.Name = "lblnomevisual"
        Me.lblnomevisual.Size = New System.Drawing.Size(0, 24)
        Me.lblnomevisual.TabIndex = 269
        '
        'gradealemao
        '
        Me.gradealemao.AllowUserToAddRows = False
        Me.gradealemao.AllowUserToDeleteRows = False
        Me.gradealemao.AllowUserToOrderColumns = True
        Me.gradealemao.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gradealemao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradealemao.BackgroundColor = System.Drawing.Color.Thistle
        Me.gradealemao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gradealemao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradealemao.GridColor = System.Drawing.Color.Thistle
        Me.gradealemao.Location = New System.Drawing.Point(5, 163)
        Me.gradealemao.Name = "gradealemao"
        Me.gradealemao.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Indigo
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradealemao.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Lavender
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.gradealemao.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.gradealemao.RowTemplate.Height = 35
        Me.gradealemao.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gradealemao.Size = New System.Drawing.Size(997, 194)
        Me.gradealemao.TabIndex = 265
        '
        'gradesessao
        '
        Me.gradesessao.AllowUserToAddRows = False
        Me.gradesessao.AllowUserToDeleteRows = False
        Me.gradesessao.AllowUserToOrderColumns = True
        Me.gradesessao.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gradesessao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradesessao.BackgroundColor = System.Drawing.Color.Thistle
        Me.gradesessao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gradesessao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradesessao.GridColor = System.Drawing.Color.Thistle
        Me.gradesessao.Location = New System.Drawing.Point(5, 386)
        Me.gradesessao.Name = "gradesessao"
        Me.gradesessao.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Indigo
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gradesessao.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.gradesessao.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.gradesessao.RowTemplate.Height = 35
        Me.gradesessao.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gradesessao.Size = New System.Drawing.Size(997, 204)
        Me.gradesessao.TabIndex = 266
        '
        'txtidevolucao
        '
        Me.txtidevolucao.Location = New System.Drawing.Point(944, 136)
        Me.txtidevolucao.Name = "txtidevolucao"
        Me.txtidevolucao.Size = New System.Drawing.Size(55, 20)
        Me.txtidevolucao.TabIndex = 242
        Me.txtidevolucao.Visible = False
        '
        'nomecliente
        '
        Me.nomecliente.AutoSize = True
        Me.nomecliente.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nomecliente.ForeColor = System.Drawing.Color.Indigo
        Me.nomecliente.Location = New System.Drawing.Point(168, 31)
        Me.nomecliente.Name = "nomecliente"
        Me.nomecliente.Size = New System.Drawing.Size(0, 29)
        Me.nomecliente.TabIndex = 20
        '
        'txtprofissional
        '
        Me.txtprofissional.AutoSize = True
        Me.txtprofissional.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtprofissional.ForeColor = System.Drawing.Color.Indigo
        Me.txtprofissional.Location = New System.Drawing.Point(168, 87)
        Me.txtprofissional.Name = "txtprofissional"
        Me.txtprofissional.Size = New System.Drawing.Size(0, 29)
        Me.txtprofissional.TabIndex = 240
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.ToolStripButton2, Me.ToolStripButton5, Me.ToolStripSeparator5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 614)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 33)
        Me.StatusStrip1.TabIndex = 206
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Image = Global.salao.My.Resources.Resources.func
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Purple
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(218, 31)
        Me.ToolStripButton2.Text = "&Localizar Ordem de Serviço"
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Image = Global.salao.My.Resources.Resources.novo2
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(156, 31)
        Me.ToolStripButton5.Text = "&Nova Ficha de O.S"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 33)
        '
        'fichaestetica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.salao.My.Resources.Resources.anamnesecorporal
        Me.ClientSize = New System.Drawing.Size(1008, 647)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1024, 686)
        Me.MinimumSize = New System.Drawing.Size(1024, 686)
        Me.Name = "fichaestetica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FICHA DE EVOLUÇÃO DE ORDEM DE SERVIÇO"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.vaso2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradealemao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gradesessao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents vaso2 As PictureBox
    Friend WithEvents lblnomevisual As Label
    Friend WithEvents gradealemao As DataGridView
    Friend WithEvents gradesessao As DataGridView
    Friend WithEvents txtidevolucao As TextBox
    Friend WithEvents nomecliente As Label
    Friend WithEvents txtprofissional As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents txtidagenda As TextBox
    Friend WithEvents txtos As Label
    Friend WithEvents txtnome As TextBox
End Class
