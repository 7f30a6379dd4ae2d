Partial Class pcmbase
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pcmbase))
        Dim dgdpcm_CellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("AvantGarde Md BT", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripSeparator5, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripSeparator4, Me.ToolStripButton5, Me.ToolStripSeparator7, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 589)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(970, 33)
        Me.StatusStrip1.TabIndex = 202
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Image = My.Resources.Resources.busca
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Purple
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(92, 31)
        Me.ToolStripButton2.Text = "&Pesquisar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Image = My.Resources.Resources.gravar
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(69, 31)
        Me.ToolStripButton3.Text = "&Salvar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Image = My.Resources.Resources.remove1
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(72, 31)
        Me.ToolStripButton4.Text = "&Excluir"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Image = My.Resources.Resources.novo2
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(63, 31)
        Me.ToolStripButton5.Text = "&Novo"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 33)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(70, 28)
        Me.ToolStripStatusLabel1.Text = "Relatório"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.Button16)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.cbelaboracao)
        Me.TabPage4.Controls.Add(Me.Button15)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.cbempresa)
        Me.TabPage4.Controls.Add(Me.Button11)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.cbdepto)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Controls.Add(Me.cbbusca)
        Me.TabPage4.Controls.Add(Me.dgdpcm)
        Me.TabPage4.Location = New System.Drawing.Point(4, 20)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(976, 625)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = " CONSULTA / EDIÇÃO CPM  "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(334, 167)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(323, 154)
        Me.Panel1.TabIndex = 210
        Me.Panel1.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button8.Location = New System.Drawing.Point(291, 7)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(25, 25)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "X"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button7.Location = New System.Drawing.Point(32, 99)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(121, 32)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "Cadastrar QRcod"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Location = New System.Drawing.Point(174, 99)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(121, 32)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Consultar PMOC"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(33, 50)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(121, 32)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Gerar QRcod"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(174, 50)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(121, 32)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Abrir PMOC"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(80, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "O que deseja fazer?"
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(353, 588)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(119, 30)
        Me.Button16.TabIndex = 219
        Me.Button16.Text = "Buscar"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(21, 570)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(200, 16)
        Me.Label23.TabIndex = 218
        Me.Label23.Text = "BUSCA POR ELABORAÇÃO"
        '
        'cbelaboracao
        '
        Me.cbelaboracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbelaboracao.FormattingEnabled = True
        Me.cbelaboracao.Location = New System.Drawing.Point(22, 593)
        Me.cbelaboracao.Name = "cbelaboracao"
        Me.cbelaboracao.Size = New System.Drawing.Size(313, 24)
        Me.cbelaboracao.TabIndex = 217
        Me.cbelaboracao.Text = "SELECIONE"
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(351, 525)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(119, 30)
        Me.Button15.TabIndex = 216
        Me.Button15.Text = "Buscar"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(19, 507)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(172, 16)
        Me.Label22.TabIndex = 215
        Me.Label22.Text = "BUSCA POR EMPRESA"
        '
        'cbempresa
        '
        Me.cbempresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbempresa.FormattingEnabled = True
        Me.cbempresa.Location = New System.Drawing.Point(20, 530)
        Me.cbempresa.Name = "cbempresa"
        Me.cbempresa.Size = New System.Drawing.Size(313, 24)
        Me.cbempresa.TabIndex = 214
        Me.cbempresa.Text = "SELECIONE"
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(840, 526)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(119, 30)
        Me.Button11.TabIndex = 213
        Me.Button11.Text = "Buscar"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(508, 504)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(225, 16)
        Me.Label21.TabIndex = 212
        Me.Label21.Text = "BUSCA POR DEPARTAMENTO"
        '
        'cbdepto
        '
        Me.cbdepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbdepto.FormattingEnabled = True
        Me.cbdepto.Location = New System.Drawing.Point(511, 530)
        Me.cbdepto.Name = "cbdepto"
        Me.cbdepto.Size = New System.Drawing.Size(313, 24)
        Me.cbdepto.TabIndex = 211
        Me.cbdepto.Text = "SELECIONE"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(508, 568)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 16)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "BUSCA POR EQUIPAMENTO"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(837, 587)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(119, 30)
        Me.Button3.TabIndex = 155
        Me.Button3.Text = "Buscar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cbbusca
        '
        Me.cbbusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbbusca.FormattingEnabled = True
        Me.cbbusca.Location = New System.Drawing.Point(512, 592)
        Me.cbbusca.Name = "cbbusca"
        Me.cbbusca.Size = New System.Drawing.Size(313, 24)
        Me.cbbusca.TabIndex = 154
        Me.cbbusca.Text = "SELECIONE"
        '
        'dgdpcm
        '
        Me.dgdpcm.AllowUserToAddRows = False
        Me.dgdpcm.AllowUserToDeleteRows = False
        Me.dgdpcm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgdpcm.BackgroundColor = System.Drawing.Color.WhiteSmoke
        dgdpcm_CellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dgdpcm_CellStyle1.BackColor = System.Drawing.SystemColors.Control
        dgdpcm_CellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgdpcm_CellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dgdpcm_CellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgdpcm_CellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgdpcm_CellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdpcm.ColumnHeadersDefaultCellStyle = dgdpcm_CellStyle1
        Me.dgdpcm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdpcm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.idativogrid, Me.Column1, Me.idc, Me.ids, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewCheckBoxColumn6, Me.DataGridViewCheckBoxColumn7, Me.DataGridViewCheckBoxColumn8, Me.DataGridViewCheckBoxColumn9, Me.DataGridViewCheckBoxColumn10, Me.DataGridViewCheckBoxColumn11, Me.DataGridViewCheckBoxColumn12, Me.DataGridViewCheckBoxColumn13, Me.DataGridViewCheckBoxColumn14, Me.DataGridViewCheckBoxColumn15, Me.DataGridViewCheckBoxColumn16, Me.DataGridViewCheckBoxColumn17, Me.DataGridViewCheckBoxColumn18, Me.DataGridViewCheckBoxColumn19, Me.DataGridViewCheckBoxColumn20, Me.DataGridViewCheckBoxColumn21, Me.DataGridViewCheckBoxColumn22, Me.DataGridViewCheckBoxColumn23, Me.DataGridViewCheckBoxColumn24, Me.DataGridViewCheckBoxColumn25, Me.DataGridViewCheckBoxColumn26, Me.DataGridViewCheckBoxColumn27, Me.DataGridViewCheckBoxColumn28, Me.DataGridViewCheckBoxColumn29, Me.DataGridViewCheckBoxColumn30, Me.DataGridViewCheckBoxColumn31, Me.DataGridViewCheckBoxColumn32, Me.DataGridViewCheckBoxColumn33, Me.DataGridViewCheckBoxColumn34, Me.DataGridViewCheckBoxColumn35, Me.DataGridViewCheckBoxColumn36, Me.DataGridViewCheckBoxColumn37, Me.DataGridViewCheckBoxColumn38, Me.DataGridViewCheckBoxColumn39, Me.DataGridViewCheckBoxColumn40, Me.DataGridViewCheckBoxColumn41, Me.DataGridViewCheckBoxColumn42, Me.DataGridViewCheckBoxColumn43, Me.DataGridViewCheckBoxColumn44, Me.DataGridViewCheckBoxColumn45, Me.DataGridViewCheckBoxColumn46, Me.DataGridViewCheckBoxColumn47, Me.DataGridViewCheckBoxColumn48, Me.DataGridViewCheckBoxColumn49, Me.DataGridViewCheckBoxColumn50, Me.DataGridViewCheckBoxColumn51, Me.DataGridViewCheckBoxColumn52, Me.elaboracao, Me.aprovacao, Me.local, Me.periodicidade})
        Me.dgdpcm.EnableHeadersVisualStyles = False
        Me.dgdpcm.Location = New System.Drawing.Point(8, 6)
        Me.dgdpcm.Name = "dgdpcm"
        Me.dgdpcm.RowTemplate.Height = 35
        Me.dgdpcm.Size = New System.Drawing.Size(965, 492)
        Me.dgdpcm.TabIndex = 153
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "idcpm"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Dep."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 55
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Equipamento"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 94
        '
        'idativogrid
        '
        Me.idativogrid.HeaderText = "idativo"
        Me.idativogrid.Name = "idativogrid"
        Me.idativogrid.Visible = False
        Me.idativogrid.Width = 63
        '
        'Column1
        '
        Me.Column1.HeaderText = "pcm"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        Me.Column1.Width = 52
        '
        'idc
        '
        Me.idc.HeaderText = "idc"
        Me.idc.Name = "idc"
        Me.idc.Visible = False
        Me.idc.Width = 46
        '
        'ids
        '
        Me.ids.HeaderText = "ids"
        Me.ids.Name = "ids"
        Me.ids.Visible = False
        Me.ids.Width = 45
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "1"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn1.Width = 38
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "2"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn2.Width = 38
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "3"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn3.Width = 38
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "4"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn4.Width = 38
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = "5"
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn5.Width = 38
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.HeaderText = "6"
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn6.Width = 38
        '
        'DataGridViewCheckBoxColumn7
        '
        Me.DataGridViewCheckBoxColumn7.HeaderText = "7"
        Me.DataGridViewCheckBoxColumn7.Name = "DataGridViewCheckBoxColumn7"
        Me.DataGridViewCheckBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn7.Width = 38
        '
        'DataGridViewCheckBoxColumn8
        '
        Me.DataGridViewCheckBoxColumn8.HeaderText = "8"
        Me.DataGridViewCheckBoxColumn8.Name = "DataGridViewCheckBoxColumn8"
        Me.DataGridViewCheckBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn8.Width = 38
        '
        'DataGridViewCheckBoxColumn9
        '
        Me.DataGridViewCheckBoxColumn9.HeaderText = "9"
        Me.DataGridViewCheckBoxColumn9.Name = "DataGridViewCheckBoxColumn9"
        Me.DataGridViewCheckBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn9.Width = 38
        '
        'DataGridViewCheckBoxColumn10
        '
        Me.DataGridViewCheckBoxColumn10.HeaderText = "10"
        Me.DataGridViewCheckBoxColumn10.Name = "DataGridViewCheckBoxColumn10"
        Me.DataGridViewCheckBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn10.Width = 44
        '
        'DataGridViewCheckBoxColumn11
        '
        Me.DataGridViewCheckBoxColumn11.HeaderText = "11"
        Me.DataGridViewCheckBoxColumn11.Name = "DataGridViewCheckBoxColumn11"
        Me.DataGridViewCheckBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn11.Width = 44
        '
        'DataGridViewCheckBoxColumn12
        '
        Me.DataGridViewCheckBoxColumn12.HeaderText = "12"
        Me.DataGridViewCheckBoxColumn12.Name = "DataGridViewCheckBoxColumn12"
        Me.DataGridViewCheckBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn12.Width = 44
        '
        'DataGridViewCheckBoxColumn13
        '
        Me.DataGridViewCheckBoxColumn13.HeaderText = "13"
        Me.DataGridViewCheckBoxColumn13.Name = "DataGridViewCheckBoxColumn13"
        Me.DataGridViewCheckBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn13.Width = 44
        '
        'DataGridViewCheckBoxColumn14
        '
        Me.DataGridViewCheckBoxColumn14.HeaderText = "14"
        Me.DataGridViewCheckBoxColumn14.Name = "DataGridViewCheckBoxColumn14"
        Me.DataGridViewCheckBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn14.Width = 44
        '
        'DataGridViewCheckBoxColumn15
        '
        Me.DataGridViewCheckBoxColumn15.HeaderText = "15"
        Me.DataGridViewCheckBoxColumn15.Name = "DataGridViewCheckBoxColumn15"
        Me.DataGridViewCheckBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn15.Width = 44
        '
        'DataGridViewCheckBoxColumn16
        '
        Me.DataGridViewCheckBoxColumn16.HeaderText = "16"
        Me.DataGridViewCheckBoxColumn16.Name = "DataGridViewCheckBoxColumn16"
        Me.DataGridViewCheckBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn16.Width = 44
        '
        'DataGridViewCheckBoxColumn17
        '
        Me.DataGridViewCheckBoxColumn17.HeaderText = "17"
        Me.DataGridViewCheckBoxColumn17.Name = "DataGridViewCheckBoxColumn17"
        Me.DataGridViewCheckBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn17.Width = 44
        '
        'DataGridViewCheckBoxColumn18
        '
        Me.DataGridViewCheckBoxColumn18.HeaderText = "18"
        Me.DataGridViewCheckBoxColumn18.Name = "DataGridViewCheckBoxColumn18"
        Me.DataGridViewCheckBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn18.Width = 44
        '
        'DataGridViewCheckBoxColumn19
        '
        Me.DataGridViewCheckBoxColumn19.HeaderText = "19"
        Me.DataGridViewCheckBoxColumn19.Name = "DataGridViewCheckBoxColumn19"
        Me.DataGridViewCheckBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn19.Width = 44
        '
        'DataGridViewCheckBoxColumn20
        '
        Me.DataGridViewCheckBoxColumn20.HeaderText = "20"
        Me.DataGridViewCheckBoxColumn20.Name = "DataGridViewCheckBoxColumn20"
        Me.DataGridViewCheckBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn20.Width = 44
        '
        'DataGridViewCheckBoxColumn21
        '
        Me.DataGridViewCheckBoxColumn21.HeaderText = "21"
        Me.DataGridViewCheckBoxColumn21.Name = "DataGridViewCheckBoxColumn21"
        Me.DataGridViewCheckBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn21.Width = 44
        '
        'DataGridViewCheckBoxColumn22
        '
        Me.DataGridViewCheckBoxColumn22.HeaderText = "22"
        Me.DataGridViewCheckBoxColumn22.Name = "DataGridViewCheckBoxColumn22"
        Me.DataGridViewCheckBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn22.Width = 44
        '
        'DataGridViewCheckBoxColumn23
        '
        Me.DataGridViewCheckBoxColumn23.HeaderText = "23"
        Me.DataGridViewCheckBoxColumn23.Name = "DataGridViewCheckBoxColumn23"
        Me.DataGridViewCheckBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn23.Width = 44
        '
        'DataGridViewCheckBoxColumn24
        '
        Me.DataGridViewCheckBoxColumn24.HeaderText = "24"
        Me.DataGridViewCheckBoxColumn24.Name = "DataGridViewCheckBoxColumn24"
        Me.DataGridViewCheckBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn24.Width = 44
        '
        'DataGridViewCheckBoxColumn25
        '
        Me.DataGridViewCheckBoxColumn25.HeaderText = "25"
        Me.DataGridViewCheckBoxColumn25.Name = "DataGridViewCheckBoxColumn25"
        Me.DataGridViewCheckBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn25.Width = 44
        '
        'DataGridViewCheckBoxColumn26
        '
        Me.DataGridViewCheckBoxColumn26.HeaderText = "26"
        Me.DataGridViewCheckBoxColumn26.Name = "DataGridViewCheckBoxColumn26"
        Me.DataGridViewCheckBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn26.Width = 44
        '
        'DataGridViewCheckBoxColumn27
        '
        Me.DataGridViewCheckBoxColumn27.HeaderText = "27"
        Me.DataGridViewCheckBoxColumn27.Name = "DataGridViewCheckBoxColumn27"
        Me.DataGridViewCheckBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn27.Width = 44
        '
        'DataGridViewCheckBoxColumn28
        '
        Me.DataGridViewCheckBoxColumn28.HeaderText = "28"
        Me.DataGridViewCheckBoxColumn28.Name = "DataGridViewCheckBoxColumn28"
        Me.DataGridViewCheckBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn28.Width = 44
        '
        'DataGridViewCheckBoxColumn29
        '
        Me.DataGridViewCheckBoxColumn29.HeaderText = "29"
        Me.DataGridViewCheckBoxColumn29.Name = "DataGridViewCheckBoxColumn29"
        Me.DataGridViewCheckBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn29.Width = 44
        '
        'DataGridViewCheckBoxColumn30
        '
        Me.DataGridViewCheckBoxColumn30.HeaderText = "30"
        Me.DataGridViewCheckBoxColumn30.Name = "DataGridViewCheckBoxColumn30"
        Me.DataGridViewCheckBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn30.Width = 44
        '
        'DataGridViewCheckBoxColumn31
        '
        Me.DataGridViewCheckBoxColumn31.HeaderText = "31"
        Me.DataGridViewCheckBoxColumn31.Name = "DataGridViewCheckBoxColumn31"
        Me.DataGridViewCheckBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn31.Width = 44
        '
        'DataGridViewCheckBoxColumn32
        '
        Me.DataGridViewCheckBoxColumn32.HeaderText = "32"
        Me.DataGridViewCheckBoxColumn32.Name = "DataGridViewCheckBoxColumn32"
        Me.DataGridViewCheckBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn32.Width = 44
        '
        'DataGridViewCheckBoxColumn33
        '
        Me.DataGridViewCheckBoxColumn33.HeaderText = "33"
        Me.DataGridViewCheckBoxColumn33.Name = "DataGridViewCheckBoxColumn33"
        Me.DataGridViewCheckBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn33.Width = 44
        '
        'DataGridViewCheckBoxColumn34
        '
        Me.DataGridViewCheckBoxColumn34.HeaderText = "34"
        Me.DataGridViewCheckBoxColumn34.Name = "DataGridViewCheckBoxColumn34"
        Me.DataGridViewCheckBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn34.Width = 44
        '
        'DataGridViewCheckBoxColumn35
        '
        Me.DataGridViewCheckBoxColumn35.HeaderText = "35"
        Me.DataGridViewCheckBoxColumn35.Name = "DataGridViewCheckBoxColumn35"
        Me.DataGridViewCheckBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn35.Width = 44
        '
        'DataGridViewCheckBoxColumn36
        '
        Me.DataGridViewCheckBoxColumn36.HeaderText = "36"
        Me.DataGridViewCheckBoxColumn36.Name = "DataGridViewCheckBoxColumn36"
        Me.DataGridViewCheckBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn36.Width = 44
        '
        'DataGridViewCheckBoxColumn37
        '
        Me.DataGridViewCheckBoxColumn37.HeaderText = "37"
        Me.DataGridViewCheckBoxColumn37.Name = "DataGridViewCheckBoxColumn37"
        Me.DataGridViewCheckBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn37.Width = 44
        '
        'DataGridViewCheckBoxColumn38
        '
        Me.DataGridViewCheckBoxColumn38.HeaderText = "38"
        Me.DataGridViewCheckBoxColumn38.Name = "DataGridViewCheckBoxColumn38"
        Me.DataGridViewCheckBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn38.Width = 44
        '
        'DataGridViewCheckBoxColumn39
        '
        Me.DataGridViewCheckBoxColumn39.HeaderText = "39"
        Me.DataGridViewCheckBoxColumn39.Name = "DataGridViewCheckBoxColumn39"
        Me.DataGridViewCheckBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn39.Width = 44
        '
        'DataGridViewCheckBoxColumn40
        '
        Me.DataGridViewCheckBoxColumn40.HeaderText = "40"
        Me.DataGridViewCheckBoxColumn40.Name = "DataGridViewCheckBoxColumn40"
        Me.DataGridViewCheckBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn40.Width = 44
        '
        'DataGridViewCheckBoxColumn41
        '
        Me.DataGridViewCheckBoxColumn41.HeaderText = "41"
        Me.DataGridViewCheckBoxColumn41.Name = "DataGridViewCheckBoxColumn41"
        Me.DataGridViewCheckBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn41.Width = 44
        '
        'DataGridViewCheckBoxColumn42
        '
        Me.DataGridViewCheckBoxColumn42.HeaderText = "42"
        Me.DataGridViewCheckBoxColumn42.Name = "DataGridViewCheckBoxColumn42"
        Me.DataGridViewCheckBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn42.Width = 44
        '
        'DataGridViewCheckBoxColumn43
        '
        Me.DataGridViewCheckBoxColumn43.HeaderText = "43"
        Me.DataGridViewCheckBoxColumn43.Name = "DataGridViewCheckBoxColumn43"
        Me.DataGridViewCheckBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn43.Width = 44
        '
        'DataGridViewCheckBoxColumn44
        '
        Me.DataGridViewCheckBoxColumn44.HeaderText = "44"
        Me.DataGridViewCheckBoxColumn44.Name = "DataGridViewCheckBoxColumn44"
        Me.DataGridViewCheckBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn44.Width = 44
        '
        'DataGridViewCheckBoxColumn45
        '
        Me.DataGridViewCheckBoxColumn45.HeaderText = "45"
        Me.DataGridViewCheckBoxColumn45.Name = "DataGridViewCheckBoxColumn45"
        Me.DataGridViewCheckBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn45.Width = 44
        '
        'DataGridViewCheckBoxColumn46
        '
        Me.DataGridViewCheckBoxColumn46.HeaderText = "46"
        Me.DataGridViewCheckBoxColumn46.Name = "DataGridViewCheckBoxColumn46"
        Me.DataGridViewCheckBoxColumn46.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn46.Width = 44
        '
        'DataGridViewCheckBoxColumn47
        '
        Me.DataGridViewCheckBoxColumn47.HeaderText = "47"
        Me.DataGridViewCheckBoxColumn47.Name = "DataGridViewCheckBoxColumn47"
        Me.DataGridViewCheckBoxColumn47.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn47.Width = 44
        '
        'DataGridViewCheckBoxColumn48
        '
        Me.DataGridViewCheckBoxColumn48.HeaderText = "48"
        Me.DataGridViewCheckBoxColumn48.Name = "DataGridViewCheckBoxColumn48"
        Me.DataGridViewCheckBoxColumn48.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn48.Width = 44
        '
        'DataGridViewCheckBoxColumn49
        '
        Me.DataGridViewCheckBoxColumn49.HeaderText = "49"
        Me.DataGridViewCheckBoxColumn49.Name = "DataGridViewCheckBoxColumn49"
        Me.DataGridViewCheckBoxColumn49.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn49.Width = 44
        '
        'DataGridViewCheckBoxColumn50
        '
        Me.DataGridViewCheckBoxColumn50.HeaderText = "50"
        Me.DataGridViewCheckBoxColumn50.Name = "DataGridViewCheckBoxColumn50"
        Me.DataGridViewCheckBoxColumn50.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn50.Width = 44
        '
        'DataGridViewCheckBoxColumn51
        '
        Me.DataGridViewCheckBoxColumn51.HeaderText = "51"
        Me.DataGridViewCheckBoxColumn51.Name = "DataGridViewCheckBoxColumn51"
        Me.DataGridViewCheckBoxColumn51.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn51.Width = 44
        '
        'DataGridViewCheckBoxColumn52
        '
        Me.DataGridViewCheckBoxColumn52.HeaderText = "52"
        Me.DataGridViewCheckBoxColumn52.Name = "DataGridViewCheckBoxColumn52"
        Me.DataGridViewCheckBoxColumn52.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn52.Width = 44
        '
        'elaboracao
        '
        Me.elaboracao.HeaderText = "Elaboracao"
        Me.elaboracao.Name = "elaboracao"
        Me.elaboracao.Visible = False
        Me.elaboracao.Width = 86
        '
        'aprovacao
        '
        Me.aprovacao.HeaderText = "Aprovacao"
        Me.aprovacao.Name = "aprovacao"
        Me.aprovacao.Visible = False
        Me.aprovacao.Width = 84
        '
        'local
        '
        Me.local.HeaderText = "Local"
        Me.local.Name = "local"
        Me.local.Visible = False
        Me.local.Width = 58
        '
        'periodicidade
        '
        Me.periodicidade.HeaderText = "Periodicidade"
        Me.periodicidade.Name = "periodicidade"
        Me.periodicidade.Visible = False
        Me.periodicidade.Width = 96
        '
        'TabPage7
        '
        Me.TabPage7.BackgroundImage = My.Resources.Resources.cadastrode_empresa_fw
        Me.TabPage7.Controls.Add(Me.Panel3)
        Me.TabPage7.Controls.Add(Me.idec)
        Me.TabPage7.Controls.Add(Me.PictureBox1)
        Me.TabPage7.Controls.Add(Me.btlogo)
        Me.TabPage7.Location = New System.Drawing.Point(4, 20)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(976, 625)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = " CADASTRO DE EMPRESA  "
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button18)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(197, 129)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(576, 223)
        Me.Panel3.TabIndex = 12
        Me.Panel3.Visible = False
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(224, 153)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(117, 31)
        Me.Button18.TabIndex = 2
        Me.Button18.Text = "Fechar"
        Me.Button18.UseVisualStyleBackColor = True
        Me.Button18.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(101, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(365, 75)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Você não selecionou nenhum cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Escolha o cliente n" &
    "a Aba " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consulta/Edição CPM"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'idec
        '
        Me.idec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.idec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.idec.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idec.Location = New System.Drawing.Point(21, 36)
        Me.idec.Multiline = True
        Me.idec.Name = "idec"
        Me.idec.Size = New System.Drawing.Size(100, 28)
        Me.idec.TabIndex = 11
        Me.idec.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(292, 89)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(368, 321)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'btlogo
        '
        Me.btlogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btlogo.Location = New System.Drawing.Point(400, 454)
        Me.btlogo.Name = "btlogo"
        Me.btlogo.Size = New System.Drawing.Size(157, 50)
        Me.btlogo.TabIndex = 1
        Me.btlogo.Text = "Trocar logotipo"
        Me.btlogo.UseVisualStyleBackColor = True
        Me.btlogo.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.SETORESCRIAPCM_fw
        Me.TabPage2.Controls.Add(Me.cblocal)
        Me.TabPage2.Controls.Add(Me.txtsetor)
        Me.TabPage2.Controls.Add(Me.txtcli)
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.idcli)
        Me.TabPage2.Controls.Add(Me.txtidativo)
        Me.TabPage2.Controls.Add(Me.RadioButton2)
        Me.TabPage2.Controls.Add(Me.RadioButton1)
        Me.TabPage2.Controls.Add(Me.labeldomingo)
        Me.TabPage2.Controls.Add(Me.labelsegunda)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.numsem)
        Me.TabPage2.Controls.Add(Me.labelsemana)
        Me.TabPage2.Controls.Add(Me.txtelaboracao)
        Me.TabPage2.Controls.Add(Me.numfre)
        Me.TabPage2.Controls.Add(Me.txtaprovacao)
        Me.TabPage2.Controls.Add(Me.calendapcm)
        Me.TabPage2.Controls.Add(Me.gridcpm)
        Me.TabPage2.Controls.Add(Me.cbequipocpm)
        Me.TabPage2.Location = New System.Drawing.Point(4, 20)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(976, 625)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " CRIAÇÃO DE CPM  "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cblocal
        '
        Me.cblocal.Enabled = False
        Me.cblocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cblocal.FormattingEnabled = True
        Me.cblocal.Location = New System.Drawing.Point(538, 78)
        Me.cblocal.Name = "cblocal"
        Me.cblocal.Size = New System.Drawing.Size(421, 28)
        Me.cblocal.TabIndex = 254
        Me.cblocal.Text = "SELECIONE"
        '
        'txtsetor
        '
        Me.txtsetor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtsetor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsetor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtsetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsetor.Location = New System.Drawing.Point(446, 6)
        Me.txtsetor.Multiline = True
        Me.txtsetor.Name = "txtsetor"
        Me.txtsetor.Size = New System.Drawing.Size(76, 28)
        Me.txtsetor.TabIndex = 252
        Me.txtsetor.Visible = False
        '
        'txtcli
        '
        Me.txtcli.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtcli.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcli.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcli.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcli.Location = New System.Drawing.Point(70, 82)
        Me.txtcli.Multiline = True
        Me.txtcli.Name = "txtcli"
        Me.txtcli.Size = New System.Drawing.Size(395, 19)
        Me.txtcli.TabIndex = 251
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(38, 78)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(25, 27)
        Me.Button10.TabIndex = 250
        Me.Button10.UseVisualStyleBackColor = True
        '
        'idcli
        '
        Me.idcli.BackColor = System.Drawing.Color.WhiteSmoke
        Me.idcli.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idcli.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.idcli.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idcli.Location = New System.Drawing.Point(538, 4)
        Me.idcli.Multiline = True
        Me.idcli.Name = "idcli"
        Me.idcli.Size = New System.Drawing.Size(76, 28)
        Me.idcli.TabIndex = 163
        Me.idcli.Visible = False
        '
        'txtidativo
        '
        Me.txtidativo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtidativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtidativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtidativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidativo.Location = New System.Drawing.Point(627, 6)
        Me.txtidativo.Multiline = True
        Me.txtidativo.Name = "txtidativo"
        Me.txtidativo.Size = New System.Drawing.Size(76, 28)
        Me.txtidativo.TabIndex = 162
        Me.txtidativo.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(348, 217)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(58, 22)
        Me.RadioButton2.TabIndex = 161
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "NÃO"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(411, 216)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(56, 24)
        Me.RadioButton1.TabIndex = 160
        Me.RadioButton1.Text = "SIM"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'labeldomingo
        '
        Me.labeldomingo.AutoSize = True
        Me.labeldomingo.Location = New System.Drawing.Point(859, 54)
        Me.labeldomingo.Name = "labeldomingo"
        Me.labeldomingo.Size = New System.Drawing.Size(0, 13)
        Me.labeldomingo.TabIndex = 159
        '
        'labelsegunda
        '
        Me.labelsegunda.AutoSize = True
        Me.labelsegunda.Location = New System.Drawing.Point(722, 54)
        Me.labelsegunda.Name = "labelsegunda"
        Me.labelsegunda.Size = New System.Drawing.Size(0, 13)
        Me.labelsegunda.TabIndex = 158
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(853, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 157
        Me.Label4.Text = " Finaliza Dom:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(717, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "Semana se inicia Seg:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(854, 256)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 23)
        Me.Button2.TabIndex = 155
        Me.Button2.Text = "VERIFICAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'numsem
        '
        Me.numsem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numsem.Location = New System.Drawing.Point(119, 215)
        Me.numsem.Maximum = New Decimal(New Integer() {52, 0, 0, 0})
        Me.numsem.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numsem.Name = "numsem"
        Me.numsem.Size = New System.Drawing.Size(79, 26)
        Me.numsem.TabIndex = 154
        Me.numsem.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'labelsemana
        '
        Me.labelsemana.AutoSize = True
        Me.labelsemana.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelsemana.Location = New System.Drawing.Point(948, 16)
        Me.labelsemana.Name = "labelsemana"
        Me.labelsemana.Size = New System.Drawing.Size(0, 24)
        Me.labelsemana.TabIndex = 153
        Me.labelsemana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtelaboracao
        '
        Me.txtelaboracao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtelaboracao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtelaboracao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtelaboracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtelaboracao.Location = New System.Drawing.Point(39, 149)
        Me.txtelaboracao.Multiline = True
        Me.txtelaboracao.Name = "txtelaboracao"
        Me.txtelaboracao.Size = New System.Drawing.Size(426, 19)
        Me.txtelaboracao.TabIndex = 30
        '
        'numfre
        '
        Me.numfre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numfre.Location = New System.Drawing.Point(38, 215)
        Me.numfre.Maximum = New Decimal(New Integer() {52, 0, 0, 0})
        Me.numfre.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numfre.Name = "numfre"
        Me.numfre.Size = New System.Drawing.Size(74, 26)
        Me.numfre.TabIndex = 50
        Me.numfre.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtaprovacao
        '
        Me.txtaprovacao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtaprovacao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtaprovacao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtaprovacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaprovacao.Location = New System.Drawing.Point(538, 217)
    End Sub

End Class
