<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class detalhesos
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.oscli = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.barra = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nomcli = New System.Windows.Forms.TextBox()
        Me.gradeitens = New System.Windows.Forms.DataGridView()
        Me.lbtotal = New System.Windows.Forms.Label()
        CType(Me.gradeitens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "OS"
        '
        'oscli
        '
        Me.oscli.Location = New System.Drawing.Point(60, 12)
        Me.oscli.Name = "oscli"
        Me.oscli.ReadOnly = True
        Me.oscli.Size = New System.Drawing.Size(150, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(225, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Barra"
        '
        'barra
        '
        Me.barra.Location = New System.Drawing.Point(270, 12)
        Me.barra.Name = "barra"
        Me.barra.ReadOnly = True
        Me.barra.Size = New System.Drawing.Size(80, 20)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Cliente"
        '
        'nomcli
        '
        Me.nomcli.Location = New System.Drawing.Point(60, 42)
        Me.nomcli.Name = "nomcli"
        Me.nomcli.ReadOnly = True
        Me.nomcli.Size = New System.Drawing.Size(590, 20)
        '
        'gradeitens
        '
        Me.gradeitens.AllowUserToAddRows = False
        Me.gradeitens.AllowUserToDeleteRows = False
        Me.gradeitens.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradeitens.Location = New System.Drawing.Point(12, 75)
        Me.gradeitens.Name = "gradeitens"
        Me.gradeitens.ReadOnly = True
        Me.gradeitens.Size = New System.Drawing.Size(760, 300)
        '
        'lbtotal
        '
        Me.lbtotal.AutoSize = True
        Me.lbtotal.Location = New System.Drawing.Point(12, 385)
        Me.lbtotal.Name = "lbtotal"
        '
        'detalhesos
        '
        Me.ClientSize = New System.Drawing.Size(784, 411)
        Me.Controls.Add(Me.lbtotal)
        Me.Controls.Add(Me.gradeitens)
        Me.Controls.Add(Me.nomcli)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.barra)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.oscli)
        Me.Controls.Add(Me.Label1)
        Me.Name = "detalhesos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DETALHES DA ORDEM DE SERVIÇO"
        CType(Me.gradeitens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents oscli As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents barra As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nomcli As System.Windows.Forms.TextBox
    Friend WithEvents gradeitens As System.Windows.Forms.DataGridView
    Friend WithEvents lbtotal As System.Windows.Forms.Label
End Class
