<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mapaconfig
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mapaconfig))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.trac1 = New System.Windows.Forms.TrackBar()
        Me.latitudeini = New System.Windows.Forms.TextBox()
        Me.longitudeini = New System.Windows.Forms.TextBox()
        Me.trac2 = New System.Windows.Forms.TrackBar()
        Me.idmaps = New System.Windows.Forms.TextBox()
        Me.valatu = New System.Windows.Forms.Label()
        Me.zo = New System.Windows.Forms.Label()
        CType(Me.trac1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trac2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Snow
        Me.Button1.Location = New System.Drawing.Point(159, 252)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(124, 35)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "GRAVAR"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'trac1
        '
        Me.trac1.BackColor = System.Drawing.Color.Snow
        Me.trac1.Location = New System.Drawing.Point(19, 120)
        Me.trac1.Maximum = 20
        Me.trac1.Minimum = 4
        Me.trac1.Name = "trac1"
        Me.trac1.Size = New System.Drawing.Size(398, 45)
        Me.trac1.TabIndex = 2
        Me.trac1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.trac1.Value = 4
        '
        'latitudeini
        '
        Me.latitudeini.BackColor = System.Drawing.Color.Snow
        Me.latitudeini.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.latitudeini.Location = New System.Drawing.Point(22, 55)
        Me.latitudeini.Name = "latitudeini"
        Me.latitudeini.Size = New System.Drawing.Size(186, 29)
        Me.latitudeini.TabIndex = 5
        '
        'longitudeini
        '
        Me.longitudeini.BackColor = System.Drawing.Color.Snow
        Me.longitudeini.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.longitudeini.Location = New System.Drawing.Point(242, 55)
        Me.longitudeini.Name = "longitudeini"
        Me.longitudeini.Size = New System.Drawing.Size(186, 29)
        Me.longitudeini.TabIndex = 6
        '
        'trac2
        '
        Me.trac2.BackColor = System.Drawing.Color.Snow
        Me.trac2.Location = New System.Drawing.Point(17, 207)
        Me.trac2.Maximum = 360
        Me.trac2.Minimum = 4
        Me.trac2.Name = "trac2"
        Me.trac2.Size = New System.Drawing.Size(398, 45)
        Me.trac2.TabIndex = 7
        Me.trac2.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.trac2.Value = 4
        '
        'idmaps
        '
        Me.idmaps.Location = New System.Drawing.Point(209, -4)
        Me.idmaps.Name = "idmaps"
        Me.idmaps.Size = New System.Drawing.Size(98, 20)
        Me.idmaps.TabIndex = 9
        Me.idmaps.Visible = False
        '
        'valatu
        '
        Me.valatu.AutoSize = True
        Me.valatu.BackColor = System.Drawing.Color.Snow
        Me.valatu.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valatu.Location = New System.Drawing.Point(419, 217)
        Me.valatu.Name = "valatu"
        Me.valatu.Size = New System.Drawing.Size(17, 15)
        Me.valatu.TabIndex = 18
        Me.valatu.Text = "10"
        '
        'zo
        '
        Me.zo.AutoSize = True
        Me.zo.BackColor = System.Drawing.Color.Snow
        Me.zo.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zo.Location = New System.Drawing.Point(420, 135)
        Me.zo.Name = "zo"
        Me.zo.Size = New System.Drawing.Size(17, 15)
        Me.zo.TabIndex = 19
        Me.zo.Text = "10"
        '
        'mapaconfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundoconfimapa_fw
        Me.ClientSize = New System.Drawing.Size(448, 301)
        Me.Controls.Add(Me.zo)
        Me.Controls.Add(Me.valatu)
        Me.Controls.Add(Me.idmaps)
        Me.Controls.Add(Me.trac2)
        Me.Controls.Add(Me.longitudeini)
        Me.Controls.Add(Me.latitudeini)
        Me.Controls.Add(Me.trac1)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(464, 340)
        Me.MinimumSize = New System.Drawing.Size(464, 340)
        Me.Name = "mapaconfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONFIGURAÇÕES DE MAPA"
        CType(Me.trac1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trac2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents trac1 As System.Windows.Forms.TrackBar
    Friend WithEvents latitudeini As System.Windows.Forms.TextBox
    Friend WithEvents longitudeini As System.Windows.Forms.TextBox
    Friend WithEvents trac2 As System.Windows.Forms.TrackBar
    Friend WithEvents idmaps As System.Windows.Forms.TextBox
    Friend WithEvents valatu As System.Windows.Forms.Label
    Friend WithEvents zo As System.Windows.Forms.Label
End Class
