Partial Class pcmbase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'txtaprovacao
        '
        Me.txtaprovacao.Multiline = True
        Me.txtaprovacao.Name = "txtaprovacao"
        Me.txtaprovacao.Size = New System.Drawing.Size(426, 19)
        Me.txtaprovacao.TabIndex = 40
        '
        'calendapcm
        '
        Me.calendapcm.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendapcm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendapcm.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.calendapcm.Location = New System.Drawing.Point(209, 215)
        Me.calendapcm.Name = "calendapcm"
        Me.calendapcm.Size = New System.Drawing.Size(117, 26)
        Me.calendapcm.TabIndex = 60
        '
        'gridcpm
        '
        Me.gridcpm.AllowUserToAddRows = False
        Me.gridcpm.AllowUserToDeleteRows = False
        Me.gridcpm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridcpm.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridcpm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.gridcpm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridcpm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idcpm, Me.dep, Me.equipamento, Me.a1, Me.a2, Me.a3, Me.a4, Me.a5, Me.a6, Me.a7, Me.a8, Me.a9, Me.a10, Me.a11, Me.a12, Me.a13, Me.a14, Me.a15, Me.a16, Me.a17, Me.a18, Me.a19, Me.a20, Me.a21, Me.a22, Me.a23, Me.a24, Me.a25, Me.a26, Me.a27, Me.a28, Me.a29, Me.a30, Me.a31, Me.a32, Me.a33, Me.a34, Me.a35, Me.a36, Me.a37, Me.a38, Me.a39, Me.a40, Me.a41, Me.a42, Me.a43, Me.a44, Me.a45, Me.a46, Me.a47, Me.a48, Me.a49, Me.a50, Me.a51, Me.a52})
        Me.gridcpm.EnableHeadersVisualStyles = False
        Me.gridcpm.Location = New System.Drawing.Point(8, 288)
        Me.gridcpm.Name = "gridcpm"
        Me.gridcpm.ReadOnly = True
        Me.gridcpm.Size = New System.Drawing.Size(965, 339)
        Me.gridcpm.TabIndex = 152
        '
        'idcpm
        '
        Me.idcpm.HeaderText = "idcpm"
        Me.idcpm.Name = "idcpm"
        Me.idcpm.ReadOnly = True
        Me.idcpm.Visible = False
        Me.idcpm.Width = 60
        '
        'dep
        '
        Me.dep.HeaderText = "Dep."
        Me.dep.Name = "dep"
        Me.dep.ReadOnly = True
        Me.dep.Width = 55
        '
        'equipamento
        '
        Me.equipamento.HeaderText = "Equipamento"
        Me.equipamento.Name = "equipamento"
        Me.equipamento.ReadOnly = True
        Me.equipamento.Width = 94
        '
        'a1
        '
        Me.a1.HeaderText = "1"
        Me.a1.Name = "a1"
        Me.a1.ReadOnly = True
        Me.a1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a1.Width = 38
        '
        'a2
        '
        Me.a2.HeaderText = "2"
        Me.a2.Name = "a2"
        Me.a2.ReadOnly = True
        Me.a2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a2.Width = 38
        '
        'a3
        '
        Me.a3.HeaderText = "3"
        Me.a3.Name = "a3"
        Me.a3.ReadOnly = True
        Me.a3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a3.Width = 38
        '
        'a4
        '
        Me.a4.HeaderText = "4"
        Me.a4.Name = "a4"
        Me.a4.ReadOnly = True
        Me.a4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a4.Width = 38
        '
        'a5
        '
        Me.a5.HeaderText = "5"
        Me.a5.Name = "a5"
        Me.a5.ReadOnly = True
        Me.a5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a5.Width = 38
        '
        'a6
        '
        Me.a6.HeaderText = "6"
        Me.a6.Name = "a6"
        Me.a6.ReadOnly = True
        Me.a6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a6.Width = 38
        '
        'a7
        '
        Me.a7.HeaderText = "7"
        Me.a7.Name = "a7"
        Me.a7.ReadOnly = True
        Me.a7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a7.Width = 38
        '
        'a8
        '
        Me.a8.HeaderText = "8"
        Me.a8.Name = "a8"
        Me.a8.ReadOnly = True
        Me.a8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a8.Width = 38
        '
        'a9
        '
        Me.a9.HeaderText = "9"
        Me.a9.Name = "a9"
        Me.a9.ReadOnly = True
        Me.a9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a9.Width = 38
        '
        'a10
        '
        Me.a10.HeaderText = "10"
        Me.a10.Name = "a10"
        Me.a10.ReadOnly = True
        Me.a10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a10.Width = 44
        '
        'a11
        '
        Me.a11.HeaderText = "11"
        Me.a11.Name = "a11"
        Me.a11.ReadOnly = True
        Me.a11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a11.Width = 44
        '
        'a12
        '
        Me.a12.HeaderText = "12"
        Me.a12.Name = "a12"
        Me.a12.ReadOnly = True
        Me.a12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a12.Width = 44
        '
        'a13
        '
        Me.a13.HeaderText = "13"
        Me.a13.Name = "a13"
        Me.a13.ReadOnly = True
        Me.a13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a13.Width = 44
        '
        'a14
        '
        Me.a14.HeaderText = "14"
        Me.a14.Name = "a14"
        Me.a14.ReadOnly = True
        Me.a14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a14.Width = 44
        '
        'a15
        '
        Me.a15.HeaderText = "15"
        Me.a15.Name = "a15"
        Me.a15.ReadOnly = True
        Me.a15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a15.Width = 44
        '
        'a16
        '
        Me.a16.HeaderText = "16"
        Me.a16.Name = "a16"
        Me.a16.ReadOnly = True
        Me.a16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a16.Width = 44
        '
        'a17
        '
        Me.a17.HeaderText = "17"
        Me.a17.Name = "a17"
        Me.a17.ReadOnly = True
        Me.a17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a17.Width = 44
        '
        'a18
        '
        Me.a18.HeaderText = "18"
        Me.a18.Name = "a18"
        Me.a18.ReadOnly = True
        Me.a18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a18.Width = 44
        '
        'a19
        '
        Me.a19.HeaderText = "19"
        Me.a19.Name = "a19"
        Me.a19.ReadOnly = True
        Me.a19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a19.Width = 44
        '
        'a20
        '
        Me.a20.HeaderText = "20"
        Me.a20.Name = "a20"
        Me.a20.ReadOnly = True
        Me.a20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a20.Width = 44
        '
        'a21
        '
        Me.a21.HeaderText = "21"
        Me.a21.Name = "a21"
        Me.a21.ReadOnly = True
        Me.a21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a21.Width = 44
        '
        'a22
        '
        Me.a22.HeaderText = "22"
        Me.a22.Name = "a22"
        Me.a22.ReadOnly = True
        Me.a22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a22.Width = 44
        '
        'a23
        '
        Me.a23.HeaderText = "23"
        Me.a23.Name = "a23"
        Me.a23.ReadOnly = True
        Me.a23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a23.Width = 44
        '
        'a24
        '
        Me.a24.HeaderText = "24"
        Me.a24.Name = "a24"
        Me.a24.ReadOnly = True
        Me.a24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a24.Width = 44
        '
        'a25
        '
        Me.a25.HeaderText = "25"
        Me.a25.Name = "a25"
        Me.a25.ReadOnly = True
        Me.a25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a25.Width = 44
        '
        'a26
        '
        Me.a26.HeaderText = "26"
        Me.a26.Name = "a26"
        Me.a26.ReadOnly = True
        Me.a26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a26.Width = 44
        '
        'a27
        '
        Me.a27.HeaderText = "27"
        Me.a27.Name = "a27"
        Me.a27.ReadOnly = True
        Me.a27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a27.Width = 44
        '
        'a28
        '
        Me.a28.HeaderText = "28"
        Me.a28.Name = "a28"
        Me.a28.ReadOnly = True
        Me.a28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a28.Width = 44
        '
        'a29
        '
        Me.a29.HeaderText = "29"
        Me.a29.Name = "a29"
        Me.a29.ReadOnly = True
        Me.a29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a29.Width = 44
        '
        'a30
        '
        Me.a30.HeaderText = "30"
        Me.a30.Name = "a30"
        Me.a30.ReadOnly = True
        Me.a30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a30.Width = 44
        '
        'a31
        '
        Me.a31.HeaderText = "31"
        Me.a31.Name = "a31"
        Me.a31.ReadOnly = True
        Me.a31.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a31.Width = 44
        '
        'a32
        '
        Me.a32.HeaderText = "32"
        Me.a32.Name = "a32"
        Me.a32.ReadOnly = True
        Me.a32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a32.Width = 44
        '
        'a33
        '
        Me.a33.HeaderText = "33"
        Me.a33.Name = "a33"
        Me.a33.ReadOnly = True
        Me.a33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a33.Width = 44
        '
        'a34
        '
        Me.a34.HeaderText = "34"
        Me.a34.Name = "a34"
        Me.a34.ReadOnly = True
        Me.a34.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a34.Width = 44
        '
        'a35
        '
        Me.a35.HeaderText = "35"
        Me.a35.Name = "a35"
        Me.a35.ReadOnly = True
        Me.a35.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a35.Width = 44
        '
        'a36
        '
        Me.a36.HeaderText = "36"
        Me.a36.Name = "a36"
        Me.a36.ReadOnly = True
        Me.a36.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a36.Width = 44
        '
        'a37
        '
        Me.a37.HeaderText = "37"
        Me.a37.Name = "a37"
        Me.a37.ReadOnly = True
        Me.a37.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a37.Width = 44
        '
        'a38
        '
        Me.a38.HeaderText = "38"
        Me.a38.Name = "a38"
        Me.a38.ReadOnly = True
        Me.a38.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a38.Width = 44
        '
        'a39
        '
        Me.a39.HeaderText = "39"
        Me.a39.Name = "a39"
        Me.a39.ReadOnly = True
        Me.a39.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a39.Width = 44
        '
        'a40
        '
        Me.a40.HeaderText = "40"
        Me.a40.Name = "a40"
        Me.a40.ReadOnly = True
        Me.a40.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a40.Width = 44
        '
        'a41
        '
        Me.a41.HeaderText = "41"
        Me.a41.Name = "a41"
        Me.a41.ReadOnly = True
        Me.a41.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a41.Width = 44
        '
        'a42
        '
        Me.a42.HeaderText = "42"
        Me.a42.Name = "a42"
        Me.a42.ReadOnly = True
        Me.a42.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a42.Width = 44
        '
        'a43
        '
        Me.a43.HeaderText = "43"
        Me.a43.Name = "a43"
        Me.a43.ReadOnly = True
        Me.a43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a43.Width = 44
        '
        'a44
        '
        Me.a44.HeaderText = "44"
        Me.a44.Name = "a44"
        Me.a44.ReadOnly = True
        Me.a44.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a44.Width = 44
        '
        'a45
        '
        Me.a45.HeaderText = "45"
        Me.a45.Name = "a45"
        Me.a45.ReadOnly = True
        Me.a45.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a45.Width = 44
        '
        'a46
        '
        Me.a46.HeaderText = "46"
        Me.a46.Name = "a46"
        Me.a46.ReadOnly = True
        Me.a46.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a46.Width = 44
        '
        'a47
        '
        Me.a47.HeaderText = "47"
        Me.a47.Name = "a47"
        Me.a47.ReadOnly = True
        Me.a47.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a47.Width = 44
        '
        'a48
        '
        Me.a48.HeaderText = "48"
        Me.a48.Name = "a48"
        Me.a48.ReadOnly = True
        Me.a48.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a48.Width = 44
        '
        'a49
        '
        Me.a49.HeaderText = "49"
        Me.a49.Name = "a49"
        Me.a49.ReadOnly = True
        Me.a49.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a49.Width = 44
        '
        'a50
        '
        Me.a50.HeaderText = "50"
        Me.a50.Name = "a50"
        Me.a50.ReadOnly = True
        Me.a50.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a50.Width = 44
        '
        'a51
        '
        Me.a51.HeaderText = "51"
        Me.a51.Name = "a51"
        Me.a51.ReadOnly = True
        Me.a51.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a51.Width = 44
        '
        'a52
        '
        Me.a52.HeaderText = "52"
        Me.a52.Name = "a52"
        Me.a52.ReadOnly = True
        Me.a52.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a52.Width = 44
        '
        'cbequipocpm
        '
        Me.cbequipocpm.Enabled = False
        Me.cbequipocpm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbequipocpm.FormattingEnabled = True
        Me.cbequipocpm.Location = New System.Drawing.Point(538, 143)
        Me.cbequipocpm.Name = "cbequipocpm"
        Me.cbequipocpm.Size = New System.Drawing.Size(425, 28)
        Me.cbequipocpm.TabIndex = 10
        Me.cbequipocpm.Text = "SELECIONE"
        '
        'selecionar
        '
        Me.selecionar.FileName = "OpenFileDialog1"
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = My.Resources.Resources.fundo_pmoc_fw
        Me.TabPage5.Controls.Add(Me.txtidpcm)
        Me.TabPage5.Controls.Add(Me.labeldatainfo)
        Me.TabPage5.Controls.Add(Me.Button13)
        Me.TabPage5.Controls.Add(Me.Button12)
        Me.TabPage5.Controls.Add(Me.btimprimir)
        Me.TabPage5.Controls.Add(Me.labeltag)
        Me.TabPage5.Controls.Add(Me.s3s)
        Me.TabPage5.Controls.Add(Me.s2s)
        Me.TabPage5.Controls.Add(Me.s1s)
        Me.TabPage5.Controls.Add(Me.r3r)
        Me.TabPage5.Controls.Add(Me.r2r)
        Me.TabPage5.Controls.Add(Me.r1r)
        Me.TabPage5.Controls.Add(Me.q3q)
        Me.TabPage5.Controls.Add(Me.q2q)
        Me.TabPage5.Controls.Add(Me.q1q)
        Me.TabPage5.Controls.Add(Me.p3p)
        Me.TabPage5.Controls.Add(Me.p2p)
        Me.TabPage5.Controls.Add(Me.p1p)
        Me.TabPage5.Controls.Add(Me.o3o)
        Me.TabPage5.Controls.Add(Me.o2o)
        Me.TabPage5.Controls.Add(Me.o1o)
        Me.TabPage5.Controls.Add(Me.n3n)
        Me.TabPage5.Controls.Add(Me.n2n)
        Me.TabPage5.Controls.Add(Me.n1n)
        Me.TabPage5.Controls.Add(Me.m3m)
        Me.TabPage5.Controls.Add(Me.m2m)
        Me.TabPage5.Controls.Add(Me.m1m)
        Me.TabPage5.Controls.Add(Me.l3l)
        Me.TabPage5.Controls.Add(Me.l2l)
        Me.TabPage5.Controls.Add(Me.l1l)
        Me.TabPage5.Controls.Add(Me.k3k)
        Me.TabPage5.Controls.Add(Me.k2k)
        Me.TabPage5.Controls.Add(Me.k1k)
        Me.TabPage5.Controls.Add(Me.j3j)
        Me.TabPage5.Controls.Add(Me.j2j)
        Me.TabPage5.Controls.Add(Me.j1j)
        Me.TabPage5.Controls.Add(Me.i3i)
        Me.TabPage5.Controls.Add(Me.i2i)
        Me.TabPage5.Controls.Add(Me.i1i)
        Me.TabPage5.Controls.Add(Me.h3h)
        Me.TabPage5.Controls.Add(Me.h2h)
        Me.TabPage5.Controls.Add(Me.h1h)
        Me.TabPage5.Controls.Add(Me.g3g)
        Me.TabPage5.Controls.Add(Me.g2g)
        Me.TabPage5.Controls.Add(Me.g1g)
        Me.TabPage5.Controls.Add(Me.f3f)
        Me.TabPage5.Controls.Add(Me.f2f)
        Me.TabPage5.Controls.Add(Me.f1f)
        Me.TabPage5.Controls.Add(Me.e3e)
        Me.TabPage5.Controls.Add(Me.e2e)
        Me.TabPage5.Controls.Add(Me.e1e)
        Me.TabPage5.Controls.Add(Me.d3d)
        Me.TabPage5.Controls.Add(Me.d2d)
        Me.TabPage5.Controls.Add(Me.d1d)
        Me.TabPage5.Controls.Add(Me.c3c)
        Me.TabPage5.Controls.Add(Me.c2c)
        Me.TabPage5.Controls.Add(Me.c1c)
        Me.TabPage5.Controls.Add(Me.b3b)
        Me.TabPage5.Controls.Add(Me.b2b)
        Me.TabPage5.Controls.Add(Me.b1b)
        Me.TabPage5.Controls.Add(Me.labelequipamento)
        Me.TabPage5.Controls.Add(Me.labelcarga)
        Me.TabPage5.Controls.Add(Me.labelareaclimatizada)
        Me.TabPage5.Controls.Add(Me.labelocupantes)
        Me.TabPage5.Controls.Add(Me.labelambiente)
        Me.TabPage5.Controls.Add(Me.labelresponsavel)
        Me.TabPage5.Controls.Add(Me.labelcliente)
        Me.TabPage5.Controls.Add(Me.a3a)
        Me.TabPage5.Controls.Add(Me.a2a)
        Me.TabPage5.Controls.Add(Me.a1a)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(974, 627)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "PMOC"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtidpcm
        '
        Me.txtidpcm.Location = New System.Drawing.Point(871, 21)
        Me.txtidpcm.Name = "txtidpcm"
        Me.txtidpcm.Size = New System.Drawing.Size(100, 20)
        Me.txtidpcm.TabIndex = 70
        Me.txtidpcm.Visible = False
        '
        'labeldatainfo
        '
        Me.labeldatainfo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeldatainfo.Location = New System.Drawing.Point(693, 162)
        Me.labeldatainfo.Name = "labeldatainfo"
        Me.labeldatainfo.Size = New System.Drawing.Size(264, 45)
        Me.labeldatainfo.TabIndex = 69
        Me.labeldatainfo.Text = "Label12"
        Me.labeldatainfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(693, 216)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(80, 23)
        Me.Button13.TabIndex = 68
        Me.Button13.Text = "AGENDAR"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(879, 216)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(80, 23)
        Me.Button12.TabIndex = 67
        Me.Button12.Text = "FECHAR"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'btimprimir
        '
        Me.btimprimir.Location = New System.Drawing.Point(787, 216)
        Me.btimprimir.Name = "btimprimir"
        Me.btimprimir.Size = New System.Drawing.Size(80, 23)
        Me.btimprimir.TabIndex = 66
        Me.btimprimir.Text = "IMPRIMIR"
        Me.btimprimir.UseVisualStyleBackColor = True
        '
        'labeltag
        '
        Me.labeltag.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeltag.Location = New System.Drawing.Point(282, 242)
        Me.labeltag.Name = "labeltag"
        Me.labeltag.Size = New System.Drawing.Size(406, 19)
        Me.labeltag.TabIndex = 65
        Me.labeltag.Text = "Label13"
        Me.labeltag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        's3s
        '
        Me.s3s.AutoSize = True
        Me.s3s.Location = New System.Drawing.Point(952, 610)
        Me.s3s.Name = "s3s"
        Me.s3s.Size = New System.Drawing.Size(15, 14)
        Me.s3s.TabIndex = 64
        Me.s3s.UseVisualStyleBackColor = True
        '
        's2s
        '
        Me.s2s.AutoSize = True
        Me.s2s.Location = New System.Drawing.Point(923, 610)
        Me.s2s.Name = "s2s"
        Me.s2s.Size = New System.Drawing.Size(15, 14)
        Me.s2s.TabIndex = 63
        Me.s2s.UseVisualStyleBackColor = True
        '
        's1s
        '
        Me.s1s.AutoSize = True
        Me.s1s.Location = New System.Drawing.Point(892, 610)
        Me.s1s.Name = "s1s"
        Me.s1s.Size = New System.Drawing.Size(15, 14)
        Me.s1s.TabIndex = 62
        Me.s1s.UseVisualStyleBackColor = True
        '
        'r3r
        '
        Me.r3r.AutoSize = True
        Me.r3r.Location = New System.Drawing.Point(952, 591)
        Me.r3r.Name = "r3r"
        Me.r3r.Size = New System.Drawing.Size(15, 14)
        Me.r3r.TabIndex = 61
        Me.r3r.UseVisualStyleBackColor = True
        '
        'r2r
        '
        Me.r2r.AutoSize = True
        Me.r2r.Location = New System.Drawing.Point(923, 591)
        Me.r2r.Name = "r2r"
        Me.r2r.Size = New System.Drawing.Size(15, 14)
        Me.r2r.TabIndex = 60
        Me.r2r.UseVisualStyleBackColor = True
        '
        'r1r
        '
        Me.r1r.AutoSize = True
        Me.r1r.Location = New System.Drawing.Point(892, 591)
        Me.r1r.Name = "r1r"
        Me.r1r.Size = New System.Drawing.Size(15, 14)
        Me.r1r.TabIndex = 59
        Me.r1r.UseVisualStyleBackColor = True
        '
        'q3q
        '
        Me.q3q.AutoSize = True
        Me.q3q.Location = New System.Drawing.Point(952, 572)
        Me.q3q.Name = "q3q"
        Me.q3q.Size = New System.Drawing.Size(15, 14)
        Me.q3q.TabIndex = 58
        Me.q3q.UseVisualStyleBackColor = True
        '
        'q2q
        '
        Me.q2q.AutoSize = True
        Me.q2q.Location = New System.Drawing.Point(923, 572)
        Me.q2q.Name = "q2q"
        Me.q2q.Size = New System.Drawing.Size(15, 14)
        Me.q2q.TabIndex = 57
        Me.q2q.UseVisualStyleBackColor = True
        '
        'q1q
        '
        Me.q1q.AutoSize = True
        Me.q1q.Location = New System.Drawing.Point(892, 572)
        Me.q1q.Name = "q1q"
        Me.q1q.Size = New System.Drawing.Size(15, 14)
        Me.q1q.TabIndex = 56
        Me.q1q.UseVisualStyleBackColor = True
        '
        'p3p
        '
        Me.p3p.AutoSize = True
        Me.p3p.Location = New System.Drawing.Point(952, 554)
        Me.p3p.Name = "p3p"
        Me.p3p.Size = New System.Drawing.Size(15, 14)
        Me.p3p.TabIndex = 55
        Me.p3p.UseVisualStyleBackColor = True
        '
        'p2p
        '
        Me.p2p.AutoSize = True
        Me.p2p.Location = New System.Drawing.Point(923, 554)
        Me.p2p.Name = "p2p"
        Me.p2p.Size = New System.Drawing.Size(15, 14)
        Me.p2p.TabIndex = 54
        Me.p2p.UseVisualStyleBackColor = True
        '
        'p1p
        '
        Me.p1p.AutoSize = True
        Me.p1p.Location = New System.Drawing.Point(892, 554)
        Me.p1p.Name = "p1p"
        Me.p1p.Size = New System.Drawing.Size(15, 14)
        Me.p1p.TabIndex = 53
        Me.p1p.UseVisualStyleBackColor = True
        '
        'o3o
        '
        Me.o3o.AutoSize = True
        Me.o3o.Location = New System.Drawing.Point(952, 536)
        Me.o3o.Name = "o3o"
        Me.o3o.Size = New System.Drawing.Size(15, 14)
        Me.o3o.TabIndex = 52
        Me.o3o.UseVisualStyleBackColor = True
        '
        'o2o
        '
        Me.o2o.AutoSize = True
        Me.o2o.Location = New System.Drawing.Point(923, 536)
        Me.o2o.Name = "o2o"
        Me.o2o.Size = New System.Drawing.Size(15, 14)
        Me.o2o.TabIndex = 51
        Me.o2o.UseVisualStyleBackColor = True
        '
        'o1o
        '
        Me.o1o.AutoSize = True
        Me.o1o.Location = New System.Drawing.Point(892, 536)
        Me.o1o.Name = "o1o"
        Me.o1o.Size = New System.Drawing.Size(15, 14)
        Me.o1o.TabIndex = 50
        Me.o1o.UseVisualStyleBackColor = True
        '
        'n3n
        '
        Me.n3n.AutoSize = True
        Me.n3n.Location = New System.Drawing.Point(952, 518)
        Me.n3n.Name = "n3n"
        Me.n3n.Size = New System.Drawing.Size(15, 14)
        Me.n3n.TabIndex = 49
        Me.n3n.UseVisualStyleBackColor = True
        '
        'n2n
        '
        Me.n2n.AutoSize = True
        Me.n2n.Location = New System.Drawing.Point(923, 518)
        Me.n2n.Name = "n2n"
        Me.n2n.Size = New System.Drawing.Size(15, 14)
        Me.n2n.TabIndex = 48
        Me.n2n.UseVisualStyleBackColor = True
        '
        'n1n
        '
        Me.n1n.AutoSize = True
        Me.n1n.Location = New System.Drawing.Point(892, 518)
        Me.n1n.Name = "n1n"
        Me.n1n.Size = New System.Drawing.Size(15, 14)
        Me.n1n.TabIndex = 47
        Me.n1n.UseVisualStyleBackColor = True
        '
        'm3m
        '
        Me.m3m.AutoSize = True
        Me.m3m.Location = New System.Drawing.Point(952, 499)
        Me.m3m.Name = "m3m"
        Me.m3m.Size = New System.Drawing.Size(15, 14)
        Me.m3m.TabIndex = 46
        Me.m3m.UseVisualStyleBackColor = True
        '
        'm2m
        '
        Me.m2m.AutoSize = True
        Me.m2m.Location = New System.Drawing.Point(923, 499)
        Me.m2m.Name = "m2m"
        Me.m2m.Size = New System.Drawing.Size(15, 14)
        Me.m2m.TabIndex = 45
        Me.m2m.UseVisualStyleBackColor = True
        '
        'm1m
        '
        Me.m1m.AutoSize = True
        Me.m1m.Location = New System.Drawing.Point(892, 499)
        Me.m1m.Name = "m1m"
        Me.m1m.Size = New System.Drawing.Size(15, 14)
        Me.m1m.TabIndex = 44
        Me.m1m.UseVisualStyleBackColor = True
        '
        'l3l
        '
        Me.l3l.AutoSize = True
        Me.l3l.Location = New System.Drawing.Point(952, 481)
        Me.l3l.Name = "l3l"
        Me.l3l.Size = New System.Drawing.Size(15, 14)
        Me.l3l.TabIndex = 43
        Me.l3l.UseVisualStyleBackColor = True
        '
        'l2l
        '
        Me.l2l.AutoSize = True
        Me.l2l.Location = New System.Drawing.Point(923, 481)
        Me.l2l.Name = "l2l"
        Me.l2l.Size = New System.Drawing.Size(15, 14)
        Me.l2l.TabIndex = 42
        Me.l2l.UseVisualStyleBackColor = True
        '
        'l1l
        '
        Me.l1l.AutoSize = True
        Me.l1l.Location = New System.Drawing.Point(892, 481)
        Me.l1l.Name = "l1l"
        Me.l1l.Size = New System.Drawing.Size(15, 14)
        Me.l1l.TabIndex = 41
        Me.l1l.UseVisualStyleBackColor = True
        '
        'k3k
        '
        Me.k3k.AutoSize = True
        Me.k3k.Location = New System.Drawing.Point(952, 463)
        Me.k3k.Name = "k3k"
        Me.k3k.Size = New System.Drawing.Size(15, 14)
        Me.k3k.TabIndex = 40
        Me.k3k.UseVisualStyleBackColor = True
        '
        'k2k
        '
        Me.k2k.AutoSize = True
        Me.k2k.Location = New System.Drawing.Point(923, 463)
        Me.k2k.Name = "k2k"
        Me.k2k.Size = New System.Drawing.Size(15, 14)
        Me.k2k.TabIndex = 39
        Me.k2k.UseVisualStyleBackColor = True
        '
        'k1k
        '
        Me.k1k.AutoSize = True
        Me.k1k.Location = New System.Drawing.Point(892, 463)
        Me.k1k.Name = "k1k"
        Me.k1k.Size = New System.Drawing.Size(15, 14)
        Me.k1k.TabIndex = 38
        Me.k1k.UseVisualStyleBackColor = True
        '
        'j3j
        '
        Me.j3j.AutoSize = True
        Me.j3j.Location = New System.Drawing.Point(952, 445)
        Me.j3j.Name = "j3j"
        Me.j3j.Size = New System.Drawing.Size(15, 14)
        Me.j3j.TabIndex = 37
        Me.j3j.UseVisualStyleBackColor = True
        '
        'j2j
        '
        Me.j2j.AutoSize = True
        Me.j2j.Location = New System.Drawing.Point(923, 445)
        Me.j2j.Name = "j2j"
        Me.j2j.Size = New System.Drawing.Size(15, 14)
        Me.j2j.TabIndex = 36
        Me.j2j.UseVisualStyleBackColor = True
        '
        'j1j
        '
        Me.j1j.AutoSize = True
        Me.j1j.Location = New System.Drawing.Point(892, 445)
        Me.j1j.Name = "j1j"
        Me.j1j.Size = New System.Drawing.Size(15, 14)
        Me.j1j.TabIndex = 35
        Me.j1j.UseVisualStyleBackColor = True
        '
        'i3i
        '
        Me.i3i.AutoSize = True
        Me.i3i.Location = New System.Drawing.Point(952, 426)
        Me.i3i.Name = "i3i"
        Me.i3i.Size = New System.Drawing.Size(15, 14)
        Me.i3i.TabIndex = 34
        Me.i3i.UseVisualStyleBackColor = True
        '
        'i2i
        '
        Me.i2i.AutoSize = True
        Me.i2i.Location = New System.Drawing.Point(923, 426)
        Me.i2i.Name = "i2i"
        Me.i2i.Size = New System.Drawing.Size(15, 14)
        Me.i2i.TabIndex = 33
        Me.i2i.UseVisualStyleBackColor = True
        '
        'i1i
        '
        Me.i1i.AutoSize = True
        Me.i1i.Location = New System.Drawing.Point(892, 426)
        Me.i1i.Name = "i1i"
        Me.i1i.Size = New System.Drawing.Size(15, 14)
        Me.i1i.TabIndex = 32
        Me.i1i.UseVisualStyleBackColor = True
        '
        'h3h
        '
        Me.h3h.AutoSize = True
        Me.h3h.Location = New System.Drawing.Point(952, 408)
        Me.h3h.Name = "h3h"
        Me.h3h.Size = New System.Drawing.Size(15, 14)
        Me.h3h.TabIndex = 31
        Me.h3h.UseVisualStyleBackColor = True
        '
        'h2h
        '
        Me.h2h.AutoSize = True
        Me.h2h.Location = New System.Drawing.Point(923, 408)
        Me.h2h.Name = "h2h"
        Me.h2h.Size = New System.Drawing.Size(15, 14)
        Me.h2h.TabIndex = 30
        Me.h2h.UseVisualStyleBackColor = True
        '
        'h1h
        '
        Me.h1h.AutoSize = True
        Me.h1h.Location = New System.Drawing.Point(892, 408)
        Me.h1h.Name = "h1h"
        Me.h1h.Size = New System.Drawing.Size(15, 14)
        Me.h1h.TabIndex = 29
        Me.h1h.UseVisualStyleBackColor = True
        '
        'g3g
        '
        Me.g3g.AutoSize = True
        Me.g3g.Location = New System.Drawing.Point(952, 390)
        Me.g3g.Name = "g3g"
        Me.g3g.Size = New System.Drawing.Size(15, 14)
        Me.g3g.TabIndex = 28
        Me.g3g.UseVisualStyleBackColor = True
        '
        'g2g
        '
        Me.g2g.AutoSize = True
        Me.g2g.Location = New System.Drawing.Point(923, 390)
        Me.g2g.Name = "g2g"
        Me.g2g.Size = New System.Drawing.Size(15, 14)
        Me.g2g.TabIndex = 27
        Me.g2g.UseVisualStyleBackColor = True
        '
        'g1g
        '
        Me.g1g.AutoSize = True
        Me.g1g.Location = New System.Drawing.Point(892, 390)
        Me.g1g.Name = "g1g"
        Me.g1g.Size = New System.Drawing.Size(15, 14)
        Me.g1g.TabIndex = 26
        Me.g1g.UseVisualStyleBackColor = True
        '
        'f3f
        '
        Me.f3f.AutoSize = True
        Me.f3f.Location = New System.Drawing.Point(952, 372)
        Me.f3f.Name = "f3f"
        Me.f3f.Size = New System.Drawing.Size(15, 14)
        Me.f3f.TabIndex = 25
        Me.f3f.UseVisualStyleBackColor = True
        '
        'f2f
        '
        Me.f2f.AutoSize = True
        Me.f2f.Location = New System.Drawing.Point(923, 372)
        Me.f2f.Name = "f2f"
        Me.f2f.Size = New System.Drawing.Size(15, 14)
        Me.f2f.TabIndex = 24
        Me.f2f.UseVisualStyleBackColor = True
        '
        'f1f
        '
        Me.f1f.AutoSize = True
        Me.f1f.Location = New System.Drawing.Point(892, 372)
        Me.f1f.Name = "f1f"
        Me.f1f.Size = New System.Drawing.Size(15, 14)
        Me.f1f.TabIndex = 23
        Me.f1f.UseVisualStyleBackColor = True
        '
        'e3e
        '
        Me.e3e.AutoSize = True
        Me.e3e.Location = New System.Drawing.Point(952, 354)
        Me.e3e.Name = "e3e"
        Me.e3e.Size = New System.Drawing.Size(15, 14)
        Me.e3e.TabIndex = 22
        Me.e3e.UseVisualStyleBackColor = True
        '
        'e2e
        '
        Me.e2e.AutoSize = True
        Me.e2e.Location = New System.Drawing.Point(923, 354)
        Me.e2e.Name = "e2e"
        Me.e2e.Size = New System.Drawing.Size(15, 14)
        Me.e2e.TabIndex = 21
        Me.e2e.UseVisualStyleBackColor = True
        '
        'e1e
        '
        Me.e1e.AutoSize = True
        Me.e1e.Location = New System.Drawing.Point(892, 354)
        Me.e1e.Name = "e1e"
        Me.e1e.Size = New System.Drawing.Size(15, 14)
        Me.e1e.TabIndex = 20
        Me.e1e.UseVisualStyleBackColor = True
        '
        'd3d
        '
        Me.d3d.AutoSize = True
        Me.d3d.Location = New System.Drawing.Point(952, 335)
        Me.d3d.Name = "d3d"
        Me.d3d.Size = New System.Drawing.Size(15, 14)
        Me.d3d.TabIndex = 19
        Me.d3d.UseVisualStyleBackColor = True
        '
        'd2d
        '
        Me.d2d.AutoSize = True
        Me.d2d.Location = New System.Drawing.Point(923, 335)
        Me.d2d.Name = "d2d"
        Me.d2d.Size = New System.Drawing.Size(15, 14)
        Me.d2d.TabIndex = 18
        Me.d2d.UseVisualStyleBackColor = True
        '
        'd1d
        '
        Me.d1d.AutoSize = True
        Me.d1d.Location = New System.Drawing.Point(892, 335)
        Me.d1d.Name = "d1d"
        Me.d1d.Size = New System.Drawing.Size(15, 14)
        Me.d1d.TabIndex = 17
        Me.d1d.UseVisualStyleBackColor = True
        '
        'c3c
        '
        Me.c3c.AutoSize = True
        Me.c3c.Location = New System.Drawing.Point(952, 317)
        Me.c3c.Name = "c3c"
        Me.c3c.Size = New System.Drawing.Size(15, 14)
        Me.c3c.TabIndex = 16
        Me.c3c.UseVisualStyleBackColor = True
        '
        'c2c
        '
        Me.c2c.AutoSize = True
        Me.c2c.Location = New System.Drawing.Point(923, 317)
        Me.c2c.Name = "c2c"
        Me.c2c.Size = New System.Drawing.Size(15, 14)
        Me.c2c.TabIndex = 15
        Me.c2c.UseVisualStyleBackColor = True
        '
        'c1c
        '
        Me.c1c.AutoSize = True
        Me.c1c.Location = New System.Drawing.Point(892, 317)
        Me.c1c.Name = "c1c"
        Me.c1c.Size = New System.Drawing.Size(15, 14)
        Me.c1c.TabIndex = 14
        Me.c1c.UseVisualStyleBackColor = True
        '
        'b3b
        '
        Me.b3b.AutoSize = True
        Me.b3b.Location = New System.Drawing.Point(952, 299)
        Me.b3b.Name = "b3b"
        Me.b3b.Size = New System.Drawing.Size(15, 14)
        Me.b3b.TabIndex = 13
        Me.b3b.UseVisualStyleBackColor = True
        '
        'b2b
        '
        Me.b2b.AutoSize = True
        Me.b2b.Location = New System.Drawing.Point(923, 299)
        Me.b2b.Name = "b2b"
        Me.b2b.Size = New System.Drawing.Size(15, 14)
        Me.b2b.TabIndex = 12
        Me.b2b.UseVisualStyleBackColor = True
        '
        'b1b
        '
        Me.b1b.AutoSize = True
        Me.b1b.Location = New System.Drawing.Point(892, 299)
        Me.b1b.Name = "b1b"
        Me.b1b.Size = New System.Drawing.Size(15, 14)
        Me.b1b.TabIndex = 11
        Me.b1b.UseVisualStyleBackColor = True
        '
        'labelequipamento
        '
        Me.labelequipamento.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelequipamento.Location = New System.Drawing.Point(281, 224)
        Me.labelequipamento.Name = "labelequipamento"
        Me.labelequipamento.Size = New System.Drawing.Size(406, 19)
        Me.labelequipamento.TabIndex = 9
        Me.labelequipamento.Text = "Label11"
        Me.labelequipamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelcarga
        '
        Me.labelcarga.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelcarga.Location = New System.Drawing.Point(281, 207)
        Me.labelcarga.Name = "labelcarga"
        Me.labelcarga.Size = New System.Drawing.Size(406, 19)
        Me.labelcarga.TabIndex = 8
        Me.labelcarga.Text = "Label10"
        Me.labelcarga.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelareaclimatizada
        '
        Me.labelareaclimatizada.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelareaclimatizada.Location = New System.Drawing.Point(281, 190)
        Me.labelareaclimatizada.Name = "labelareaclimatizada"
        Me.labelareaclimatizada.Size = New System.Drawing.Size(406, 19)
        Me.labelareaclimatizada.TabIndex = 7
        Me.labelareaclimatizada.Text = "Label9"
        Me.labelareaclimatizada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelocupantes
        '
        Me.labelocupantes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelocupantes.Location = New System.Drawing.Point(281, 173)
        Me.labelocupantes.Name = "labelocupantes"
        Me.labelocupantes.Size = New System.Drawing.Size(406, 19)
        Me.labelocupantes.TabIndex = 6
        Me.labelocupantes.Text = "Label8"
        Me.labelocupantes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelambiente
        '
        Me.labelambiente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelambiente.Location = New System.Drawing.Point(281, 155)
        Me.labelambiente.Name = "labelambiente"
        Me.labelambiente.Size = New System.Drawing.Size(406, 19)
        Me.labelambiente.TabIndex = 5
        Me.labelambiente.Text = "Label7"
        Me.labelambiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelresponsavel
        '
        Me.labelresponsavel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelresponsavel.Location = New System.Drawing.Point(19, 101)
        Me.labelresponsavel.Name = "labelresponsavel"
        Me.labelresponsavel.Size = New System.Drawing.Size(941, 34)
        Me.labelresponsavel.TabIndex = 4
        Me.labelresponsavel.Text = "Label6"
        Me.labelresponsavel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labelcliente
        '
        Me.labelcliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelcliente.Location = New System.Drawing.Point(22, 44)
        Me.labelcliente.Name = "labelcliente"
        Me.labelcliente.Size = New System.Drawing.Size(941, 34)
        Me.labelcliente.TabIndex = 3
        Me.labelcliente.Text = "Label5"
        Me.labelcliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'a3a
        '
        Me.a3a.AutoSize = True
        Me.a3a.Location = New System.Drawing.Point(952, 281)
        Me.a3a.Name = "a3a"
        Me.a3a.Size = New System.Drawing.Size(15, 14)
        Me.a3a.TabIndex = 2
        Me.a3a.UseVisualStyleBackColor = True
        '
        'a2a
        '
        Me.a2a.AutoSize = True
        Me.a2a.Location = New System.Drawing.Point(923, 281)
        Me.a2a.Name = "a2a"
        Me.a2a.Size = New System.Drawing.Size(15, 14)
        Me.a2a.TabIndex = 1
        Me.a2a.UseVisualStyleBackColor = True
        '
        'a1a
        '
        Me.a1a.AutoSize = True
        Me.a1a.Location = New System.Drawing.Point(892, 281)
        Me.a1a.Name = "a1a"
        Me.a1a.Size = New System.Drawing.Size(15, 14)
        Me.a1a.TabIndex = 0
        Me.a1a.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackgroundImage = My.Resources.Resources.FUNDOCONTROLEMANUTENCAO_fw
        Me.TabPage6.Controls.Add(Me.idfuncionario)
        Me.TabPage6.Controls.Add(Me.txtlinha)
        Me.TabPage6.Controls.Add(Me.txtcoluna)
        Me.TabPage6.Controls.Add(Me.id18)
        Me.TabPage6.Controls.Add(Me.id17)
        Me.TabPage6.Controls.Add(Me.id16)
        Me.TabPage6.Controls.Add(Me.id15)
        Me.TabPage6.Controls.Add(Me.id14)
        Me.TabPage6.Controls.Add(Me.id13)
        Me.TabPage6.Controls.Add(Me.id12)
        Me.TabPage6.Controls.Add(Me.id11)
        Me.TabPage6.Controls.Add(Me.id10)
        Me.TabPage6.Controls.Add(Me.id9)
        Me.TabPage6.Controls.Add(Me.id8)
        Me.TabPage6.Controls.Add(Me.id7)
        Me.TabPage6.Controls.Add(Me.id6)
        Me.TabPage6.Controls.Add(Me.id5)
        Me.TabPage6.Controls.Add(Me.id4)
        Me.TabPage6.Controls.Add(Me.id3)
        Me.TabPage6.Controls.Add(Me.id2)
        Me.TabPage6.Controls.Add(Me.id1)
        Me.TabPage6.Controls.Add(Me.txtocorrencia)
        Me.TabPage6.Controls.Add(Me.combopro)
        Me.TabPage6.Controls.Add(Me.datamanu)
        Me.TabPage6.Controls.Add(Me.btcgravamanu)
        Me.TabPage6.Controls.Add(Me.btcancelamanu)
        Me.TabPage6.Controls.Add(Me.botaomanutencao)
        Me.TabPage6.Controls.Add(Me.Panel2)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.dataocorrencia)
        Me.TabPage6.Controls.Add(Me.btgravaocorrencia)
        Me.TabPage6.Controls.Add(Me.btcancelaocorrencia)
        Me.TabPage6.Controls.Add(Me.btocorrencia)
        Me.TabPage6.Controls.Add(Me.desc10)
        Me.TabPage6.Controls.Add(Me.data1)
        Me.TabPage6.Controls.Add(Me.desc9)
        Me.TabPage6.Controls.Add(Me.data9)
        Me.TabPage6.Controls.Add(Me.desc8)
        Me.TabPage6.Controls.Add(Me.data8)
        Me.TabPage6.Controls.Add(Me.desc18)
        Me.TabPage6.Controls.Add(Me.data18)
        Me.TabPage6.Controls.Add(Me.desc17)
        Me.TabPage6.Controls.Add(Me.data17)
        Me.TabPage6.Controls.Add(Me.desc16)
        Me.TabPage6.Controls.Add(Me.data16)
        Me.TabPage6.Controls.Add(Me.desc15)
        Me.TabPage6.Controls.Add(Me.data15)
        Me.TabPage6.Controls.Add(Me.desc7)
        Me.TabPage6.Controls.Add(Me.data7)
        Me.TabPage6.Controls.Add(Me.desc6)
        Me.TabPage6.Controls.Add(Me.data6)
        Me.TabPage6.Controls.Add(Me.desc14)
        Me.TabPage6.Controls.Add(Me.data14)
        Me.TabPage6.Controls.Add(Me.desc13)
        Me.TabPage6.Controls.Add(Me.data13)
        Me.TabPage6.Controls.Add(Me.desc12)
        Me.TabPage6.Controls.Add(Me.data12)
        Me.TabPage6.Controls.Add(Me.desc11)
        Me.TabPage6.Controls.Add(Me.data11)
        Me.TabPage6.Controls.Add(Me.desc5)
        Me.TabPage6.Controls.Add(Me.data5)
        Me.TabPage6.Controls.Add(Me.desc4)
        Me.TabPage6.Controls.Add(Me.data4)
        Me.TabPage6.Controls.Add(Me.desc3)
        Me.TabPage6.Controls.Add(Me.data3)
        Me.TabPage6.Controls.Add(Me.desc2)
        Me.TabPage6.Controls.Add(Me.data2)
        Me.TabPage6.Controls.Add(Me.r12)
        Me.TabPage6.Controls.Add(Me.r11)
        Me.TabPage6.Controls.Add(Me.r10)
        Me.TabPage6.Controls.Add(Me.r9)
        Me.TabPage6.Controls.Add(Me.r8)
        Me.TabPage6.Controls.Add(Me.r7)
        Me.TabPage6.Controls.Add(Me.r6)
        Me.TabPage6.Controls.Add(Me.r5)
        Me.TabPage6.Controls.Add(Me.r4)
        Me.TabPage6.Controls.Add(Me.r3)
        Me.TabPage6.Controls.Add(Me.r2)
        Me.TabPage6.Controls.Add(Me.t12)
        Me.TabPage6.Controls.Add(Me.t11)
        Me.TabPage6.Controls.Add(Me.t10)
        Me.TabPage6.Controls.Add(Me.t9)
        Me.TabPage6.Controls.Add(Me.t8)
        Me.TabPage6.Controls.Add(Me.t7)
        Me.TabPage6.Controls.Add(Me.t6)
        Me.TabPage6.Controls.Add(Me.t5)
        Me.TabPage6.Controls.Add(Me.t4)
        Me.TabPage6.Controls.Add(Me.t3)
        Me.TabPage6.Controls.Add(Me.t2)
        Me.TabPage6.Controls.Add(Me.p12)
        Me.TabPage6.Controls.Add(Me.p11)
        Me.TabPage6.Controls.Add(Me.p10)
        Me.TabPage6.Controls.Add(Me.p9)
        Me.TabPage6.Controls.Add(Me.p8)
        Me.TabPage6.Controls.Add(Me.p7)
        Me.TabPage6.Controls.Add(Me.p6)
        Me.TabPage6.Controls.Add(Me.p5)
        Me.TabPage6.Controls.Add(Me.p4)
        Me.TabPage6.Controls.Add(Me.p3)
        Me.TabPage6.Controls.Add(Me.p2)
        Me.TabPage6.Controls.Add(Me.desc1)
        Me.TabPage6.Controls.Add(Me.data10)
        Me.TabPage6.Controls.Add(Me.PictureBox2)
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.TabPage6.Controls.Add(Me.p1)
        Me.TabPage6.Controls.Add(Me.t1)
        Me.TabPage6.Controls.Add(Me.r1)
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.Label12)
        Me.TabPage6.Controls.Add(Me.Label11)
        Me.TabPage6.Controls.Add(Me.Label10)
        Me.TabPage6.Controls.Add(Me.Label9)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(974, 627)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "CONTROLE DE MANUTENÇÕES /  OCORRÊNCIAS"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'idfuncionario
        '
        Me.idfuncionario.Location = New System.Drawing.Point(149, 7)
        Me.idfuncionario.Name = "idfuncionario"
        Me.idfuncionario.Size = New System.Drawing.Size(100, 20)
        Me.idfuncionario.TabIndex = 555
        Me.idfuncionario.Visible = False
        '
        'txtlinha
        '
        Me.txtlinha.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlinha.Location = New System.Drawing.Point(890, 439)
        Me.txtlinha.Multiline = True
        Me.txtlinha.Name = "txtlinha"
        Me.txtlinha.Size = New System.Drawing.Size(21, 19)
        Me.txtlinha.TabIndex = 542
        Me.txtlinha.Text = "1"
        Me.txtlinha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtcoluna
        '
        Me.txtcoluna.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcoluna.Location = New System.Drawing.Point(946, 439)
        Me.txtcoluna.Multiline = True
        Me.txtcoluna.Name = "txtcoluna"
        Me.txtcoluna.Size = New System.Drawing.Size(21, 19)
        Me.txtcoluna.TabIndex = 543
        Me.txtcoluna.Text = "1"
        Me.txtcoluna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'id18
        '
        Me.id18.Location = New System.Drawing.Point(441, 605)
        Me.id18.Multiline = True
        Me.id18.Name = "id18"
        Me.id18.Size = New System.Drawing.Size(26, 18)
        Me.id18.TabIndex = 130
        Me.id18.Visible = False
        '
        'id17
        '
        Me.id17.Location = New System.Drawing.Point(441, 587)
        Me.id17.Multiline = True
        Me.id17.Name = "id17"
        Me.id17.Size = New System.Drawing.Size(26, 18)
        Me.id17.TabIndex = 129
        Me.id17.Visible = False
        '
        'id16
        '
        Me.id16.Location = New System.Drawing.Point(441, 568)
        Me.id16.Multiline = True
        Me.id16.Name = "id16"
        Me.id16.Size = New System.Drawing.Size(26, 18)
        Me.id16.TabIndex = 128
        Me.id16.Visible = False
        '
        'id15
        '
        Me.id15.Location = New System.Drawing.Point(441, 550)
        Me.id15.Multiline = True
        Me.id15.Name = "id15"
        Me.id15.Size = New System.Drawing.Size(26, 18)
        Me.id15.TabIndex = 127
        Me.id15.Visible = False
        '
        'id14
        '
        Me.id14.Location = New System.Drawing.Point(441, 533)
        Me.id14.Multiline = True
        Me.id14.Name = "id14"
        Me.id14.Size = New System.Drawing.Size(26, 18)

    End Sub

End Class
