<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class evolucao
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(evolucao))
        Me.lista1 = New System.Windows.Forms.ListView()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lista2 = New System.Windows.Forms.ListView()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lista3 = New System.Windows.Forms.ListView()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lista4 = New System.Windows.Forms.ListView()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lista5 = New System.Windows.Forms.ListView()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lista6 = New System.Windows.Forms.ListView()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lista7 = New System.Windows.Forms.ListView()
        Me.lbl7data = New System.Windows.Forms.Label()
        Me.lbl6data = New System.Windows.Forms.Label()
        Me.lbl5data = New System.Windows.Forms.Label()
        Me.lbl4data = New System.Windows.Forms.Label()
        Me.lbl3data = New System.Windows.Forms.Label()
        Me.lbl2data = New System.Windows.Forms.Label()
        Me.lbl1data = New System.Windows.Forms.Label()
        Me.macaco = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.nome6 = New System.Windows.Forms.Label()
        Me.nome5 = New System.Windows.Forms.Label()
        Me.nome4 = New System.Windows.Forms.Label()
        Me.nome3 = New System.Windows.Forms.Label()
        Me.nome2 = New System.Windows.Forms.Label()
        Me.nome1 = New System.Windows.Forms.Label()
        Me.nome7 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnduvida = New System.Windows.Forms.Button()
        Me.Panel5.SuspendLayout
        Me.SuspendLayout
        '
        'lista1
        '
        Me.lista1.BackColor = System.Drawing.Color.White
        Me.lista1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista1.ForeColor = System.Drawing.Color.Black
        Me.lista1.Location = New System.Drawing.Point(1, 116)
        Me.lista1.MultiSelect = false
        Me.lista1.Name = "lista1"
        Me.lista1.ShowGroups = false
        Me.lista1.Size = New System.Drawing.Size(148, 577)
        Me.lista1.TabIndex = 127
        Me.lista1.UseCompatibleStateImageBehavior = false
        Me.lista1.View = System.Windows.Forms.View.Tile
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.Black
        Me.lbl1.Location = New System.Drawing.Point(12, 55)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(119, 22)
        Me.lbl1.TabIndex = 128
        Me.lbl1.Text = "Label1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl2.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.Black
        Me.lbl2.Location = New System.Drawing.Point(166, 55)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(119, 22)
        Me.lbl2.TabIndex = 130
        Me.lbl2.Text = "Label1"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lista2
        '
        Me.lista2.BackColor = System.Drawing.Color.White
        Me.lista2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista2.ForeColor = System.Drawing.Color.Black
        Me.lista2.Location = New System.Drawing.Point(151, 116)
        Me.lista2.MultiSelect = false
        Me.lista2.Name = "lista2"
        Me.lista2.ShowGroups = false
        Me.lista2.Size = New System.Drawing.Size(148, 577)
        Me.lista2.TabIndex = 129
        Me.lista2.UseCompatibleStateImageBehavior = false
        Me.lista2.View = System.Windows.Forms.View.Tile
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl3.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.Black
        Me.lbl3.Location = New System.Drawing.Point(316, 55)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(119, 22)
        Me.lbl3.TabIndex = 132
        Me.lbl3.Text = "Label1"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lista3
        '
        Me.lista3.BackColor = System.Drawing.Color.White
        Me.lista3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista3.ForeColor = System.Drawing.Color.Black
        Me.lista3.Location = New System.Drawing.Point(301, 116)
        Me.lista3.Name = "lista3"
        Me.lista3.ShowGroups = false
        Me.lista3.Size = New System.Drawing.Size(148, 577)
        Me.lista3.TabIndex = 131
        Me.lista3.UseCompatibleStateImageBehavior = false
        Me.lista3.View = System.Windows.Forms.View.Tile
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.Transparent
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl4.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.Black
        Me.lbl4.Location = New System.Drawing.Point(463, 55)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(119, 22)
        Me.lbl4.TabIndex = 134
        Me.lbl4.Text = "Label1"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lista4
        '
        Me.lista4.BackColor = System.Drawing.Color.White
        Me.lista4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista4.ForeColor = System.Drawing.Color.Black
        Me.lista4.Location = New System.Drawing.Point(450, 116)
        Me.lista4.Name = "lista4"
        Me.lista4.ShowGroups = false
        Me.lista4.Size = New System.Drawing.Size(148, 577)
        Me.lista4.TabIndex = 133
        Me.lista4.UseCompatibleStateImageBehavior = false
        Me.lista4.View = System.Windows.Forms.View.Tile
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.Transparent
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl5.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.Black
        Me.lbl5.Location = New System.Drawing.Point(615, 55)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(119, 22)
        Me.lbl5.TabIndex = 136
        Me.lbl5.Text = "Label1"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lista5
        '
        Me.lista5.BackColor = System.Drawing.Color.White
        Me.lista5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista5.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista5.ForeColor = System.Drawing.Color.Black
        Me.lista5.Location = New System.Drawing.Point(600, 116)
        Me.lista5.Name = "lista5"
        Me.lista5.ShowGroups = false
        Me.lista5.Size = New System.Drawing.Size(148, 577)
        Me.lista5.TabIndex = 135
        Me.lista5.UseCompatibleStateImageBehavior = false
        Me.lista5.View = System.Windows.Forms.View.Tile
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.Transparent
        Me.lbl6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl6.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.Black
        Me.lbl6.Location = New System.Drawing.Point(765, 53)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(119, 24)
        Me.lbl6.TabIndex = 138
        Me.lbl6.Text = "Label1"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lista6
        '
        Me.lista6.BackColor = System.Drawing.Color.White
        Me.lista6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista6.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista6.ForeColor = System.Drawing.Color.Black
        Me.lista6.Location = New System.Drawing.Point(750, 116)
        Me.lista6.Name = "lista6"
        Me.lista6.ShowGroups = false
        Me.lista6.Size = New System.Drawing.Size(148, 577)
        Me.lista6.TabIndex = 137
        Me.lista6.UseCompatibleStateImageBehavior = false
        Me.lista6.View = System.Windows.Forms.View.Tile
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.Color.Transparent
        Me.lbl7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl7.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.Black
        Me.lbl7.Location = New System.Drawing.Point(914, 53)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(119, 24)
        Me.lbl7.TabIndex = 140
        Me.lbl7.Text = "Label1"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lista7
        '
        Me.lista7.BackColor = System.Drawing.Color.White
        Me.lista7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista7.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista7.ForeColor = System.Drawing.Color.Black
        Me.lista7.Location = New System.Drawing.Point(899, 116)
        Me.lista7.Name = "lista7"
        Me.lista7.ShowGroups = false
        Me.lista7.Size = New System.Drawing.Size(148, 577)
        Me.lista7.TabIndex = 139
        Me.lista7.UseCompatibleStateImageBehavior = false
        Me.lista7.View = System.Windows.Forms.View.Tile
        '
        'lbl7data
        '
        Me.lbl7data.BackColor = System.Drawing.Color.Transparent
        Me.lbl7data.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl7data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl7data.ForeColor = System.Drawing.Color.Indigo
        Me.lbl7data.Location = New System.Drawing.Point(914, 73)
        Me.lbl7data.Name = "lbl7data"
        Me.lbl7data.Size = New System.Drawing.Size(119, 24)
        Me.lbl7data.TabIndex = 147
        Me.lbl7data.Text = "Label1"
        Me.lbl7data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6data
        '
        Me.lbl6data.BackColor = System.Drawing.Color.Transparent
        Me.lbl6data.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl6data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl6data.ForeColor = System.Drawing.Color.Indigo
        Me.lbl6data.Location = New System.Drawing.Point(766, 73)
        Me.lbl6data.Name = "lbl6data"
        Me.lbl6data.Size = New System.Drawing.Size(119, 24)
        Me.lbl6data.TabIndex = 146
        Me.lbl6data.Text = "Label1"
        Me.lbl6data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5data
        '
        Me.lbl5data.BackColor = System.Drawing.Color.Transparent
        Me.lbl5data.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl5data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl5data.ForeColor = System.Drawing.Color.Indigo
        Me.lbl5data.Location = New System.Drawing.Point(616, 73)
        Me.lbl5data.Name = "lbl5data"
        Me.lbl5data.Size = New System.Drawing.Size(119, 24)
        Me.lbl5data.TabIndex = 145
        Me.lbl5data.Text = "Label1"
        Me.lbl5data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4data
        '
        Me.lbl4data.BackColor = System.Drawing.Color.Transparent
        Me.lbl4data.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl4data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl4data.ForeColor = System.Drawing.Color.Indigo
        Me.lbl4data.Location = New System.Drawing.Point(464, 73)
        Me.lbl4data.Name = "lbl4data"
        Me.lbl4data.Size = New System.Drawing.Size(119, 24)
        Me.lbl4data.TabIndex = 144
        Me.lbl4data.Text = "Label1"
        Me.lbl4data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3data
        '
        Me.lbl3data.BackColor = System.Drawing.Color.Transparent
        Me.lbl3data.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl3data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl3data.ForeColor = System.Drawing.Color.Indigo
        Me.lbl3data.Location = New System.Drawing.Point(318, 74)
        Me.lbl3data.Name = "lbl3data"
        Me.lbl3data.Size = New System.Drawing.Size(119, 24)
        Me.lbl3data.TabIndex = 143
        Me.lbl3data.Text = "Label1"
        Me.lbl3data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2data
        '
        Me.lbl2data.BackColor = System.Drawing.Color.Transparent
        Me.lbl2data.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl2data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl2data.ForeColor = System.Drawing.Color.Indigo
        Me.lbl2data.Location = New System.Drawing.Point(166, 74)
        Me.lbl2data.Name = "lbl2data"
        Me.lbl2data.Size = New System.Drawing.Size(119, 24)
        Me.lbl2data.TabIndex = 142
        Me.lbl2data.Text = "Label1"
        Me.lbl2data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1data
        '
        Me.lbl1data.BackColor = System.Drawing.Color.Transparent
        Me.lbl1data.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl1data.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl1data.ForeColor = System.Drawing.Color.Indigo
        Me.lbl1data.Location = New System.Drawing.Point(13, 74)
        Me.lbl1data.Name = "lbl1data"
        Me.lbl1data.Size = New System.Drawing.Size(119, 24)
        Me.lbl1data.TabIndex = 141
        Me.lbl1data.Text = "Label1"
        Me.lbl1data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'macaco
        '
        Me.macaco.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.macaco.Location = New System.Drawing.Point(13, 15)
        Me.macaco.Name = "macaco"
        Me.macaco.Size = New System.Drawing.Size(232, 20)
        Me.macaco.TabIndex = 148
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(798, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(236, 29)
        Me.Button1.TabIndex = 149
        Me.Button1.Text = "&Adicionar Agendamento"
        Me.Button1.UseVisualStyleBackColor = false
        '
        'nome6
        '
        Me.nome6.BackColor = System.Drawing.Color.Transparent
        Me.nome6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nome6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nome6.ForeColor = System.Drawing.Color.Red
        Me.nome6.Location = New System.Drawing.Point(765, 96)
        Me.nome6.Name = "nome6"
        Me.nome6.Size = New System.Drawing.Size(119, 22)
        Me.nome6.TabIndex = 155
        Me.nome6.Text = "Label1"
        Me.nome6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nome5
        '
        Me.nome5.BackColor = System.Drawing.Color.Transparent
        Me.nome5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nome5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nome5.ForeColor = System.Drawing.Color.Red
        Me.nome5.Location = New System.Drawing.Point(615, 96)
        Me.nome5.Name = "nome5"
        Me.nome5.Size = New System.Drawing.Size(119, 22)
        Me.nome5.TabIndex = 154
        Me.nome5.Text = "Label1"
        Me.nome5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nome4
        '
        Me.nome4.BackColor = System.Drawing.Color.Transparent
        Me.nome4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nome4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nome4.ForeColor = System.Drawing.Color.Red
        Me.nome4.Location = New System.Drawing.Point(464, 96)
        Me.nome4.Name = "nome4"
        Me.nome4.Size = New System.Drawing.Size(119, 22)
        Me.nome4.TabIndex = 153
        Me.nome4.Text = "Label1"
        Me.nome4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nome3
        '
        Me.nome3.BackColor = System.Drawing.Color.Transparent
        Me.nome3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nome3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nome3.ForeColor = System.Drawing.Color.Red
        Me.nome3.Location = New System.Drawing.Point(318, 96)
        Me.nome3.Name = "nome3"
        Me.nome3.Size = New System.Drawing.Size(119, 22)
        Me.nome3.TabIndex = 152
        Me.nome3.Text = "Label1"
        Me.nome3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nome2
        '
        Me.nome2.BackColor = System.Drawing.Color.Transparent
        Me.nome2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nome2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nome2.ForeColor = System.Drawing.Color.Red
        Me.nome2.Location = New System.Drawing.Point(167, 96)
        Me.nome2.Name = "nome2"
        Me.nome2.Size = New System.Drawing.Size(119, 22)
        Me.nome2.TabIndex = 151
        Me.nome2.Text = "Label1"
        Me.nome2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nome1
        '
        Me.nome1.BackColor = System.Drawing.Color.Transparent
        Me.nome1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nome1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nome1.ForeColor = System.Drawing.Color.Red
        Me.nome1.Location = New System.Drawing.Point(12, 96)
        Me.nome1.Name = "nome1"
        Me.nome1.Size = New System.Drawing.Size(119, 22)
        Me.nome1.TabIndex = 150
        Me.nome1.Text = "Label1"
        Me.nome1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nome7
        '
        Me.nome7.BackColor = System.Drawing.Color.Transparent
        Me.nome7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nome7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nome7.ForeColor = System.Drawing.Color.Red
        Me.nome7.Location = New System.Drawing.Point(914, 96)
        Me.nome7.Name = "nome7"
        Me.nome7.Size = New System.Drawing.Size(119, 22)
        Me.nome7.TabIndex = 156
        Me.nome7.Text = "Label1"
        Me.nome7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button2.Location = New System.Drawing.Point(267, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(175, 31)
        Me.Button2.TabIndex = 157
        Me.Button2.Text = "<  Consulta nova data"
        Me.Button2.UseVisualStyleBackColor = false
        '
        'Timer1
        '
        Me.Timer1.Interval = 300000
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.instrucaoagendasemanal_fw
        Me.Panel5.Controls.Add(Me.Button3)
        Me.Panel5.Location = New System.Drawing.Point(27, 9)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(992, 501)
        Me.Panel5.TabIndex = 264
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button3.Location = New System.Drawing.Point(433, 460)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Fechar"
        Me.Button3.UseVisualStyleBackColor = false
        '
        'btnduvida
        '
        Me.btnduvida.BackgroundImage = My.Resources.Resources.botaoduvida_fw
        Me.btnduvida.Location = New System.Drawing.Point(735, 12)
        Me.btnduvida.Name = "btnduvida"
        Me.btnduvida.Size = New System.Drawing.Size(24, 25)
        Me.btnduvida.TabIndex = 393
        Me.btnduvida.UseVisualStyleBackColor = true
        '
        'evolucao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.FUNDOAGENDASEMANA1
        Me.ClientSize = New System.Drawing.Size(1047, 692)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.btnduvida)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.macaco)
        Me.Controls.Add(Me.lbl7data)
        Me.Controls.Add(Me.lbl6data)
        Me.Controls.Add(Me.lbl5data)
        Me.Controls.Add(Me.lbl4data)
        Me.Controls.Add(Me.lbl3data)
        Me.Controls.Add(Me.lbl2data)
        Me.Controls.Add(Me.lbl1data)
        Me.Controls.Add(Me.lbl7)
        Me.Controls.Add(Me.lista7)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.lista6)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.lista5)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.lista4)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lista3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lista2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lista1)
        Me.Controls.Add(Me.nome7)
        Me.Controls.Add(Me.nome6)
        Me.Controls.Add(Me.nome5)
        Me.Controls.Add(Me.nome4)
        Me.Controls.Add(Me.nome3)
        Me.Controls.Add(Me.nome2)
        Me.Controls.Add(Me.nome1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1063, 731)
        Me.MinimizeBox = false
        Me.MinimumSize = New System.Drawing.Size(1063, 726)
        Me.Name = "evolucao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AGENDA SEMANAL - SOMENTE CONSULTA "
        Me.Panel5.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lista1 As System.Windows.Forms.ListView
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lista2 As System.Windows.Forms.ListView
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lista3 As System.Windows.Forms.ListView
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lista4 As System.Windows.Forms.ListView
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lista5 As System.Windows.Forms.ListView
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lista6 As System.Windows.Forms.ListView
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lista7 As System.Windows.Forms.ListView
    Friend WithEvents lbl7data As System.Windows.Forms.Label
    Friend WithEvents lbl6data As System.Windows.Forms.Label
    Friend WithEvents lbl5data As System.Windows.Forms.Label
    Friend WithEvents lbl4data As System.Windows.Forms.Label
    Friend WithEvents lbl3data As System.Windows.Forms.Label
    Friend WithEvents lbl2data As System.Windows.Forms.Label
    Friend WithEvents lbl1data As System.Windows.Forms.Label
    Friend WithEvents macaco As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents nome6 As System.Windows.Forms.Label
    Friend WithEvents nome5 As System.Windows.Forms.Label
    Friend WithEvents nome4 As System.Windows.Forms.Label
    Friend WithEvents nome3 As System.Windows.Forms.Label
    Friend WithEvents nome2 As System.Windows.Forms.Label
    Friend WithEvents nome1 As System.Windows.Forms.Label
    Friend WithEvents nome7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnduvida As System.Windows.Forms.Button
End Class
