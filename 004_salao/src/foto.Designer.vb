<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class foto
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
        Me.labelos = New System.Windows.Forms.Label()
        Me.labelcliente = New System.Windows.Forms.Label()
        Me.labeldata = New System.Windows.Forms.Label()
        Me.imagem = New System.Windows.Forms.PictureBox()
        Me.lbdesc = New System.Windows.Forms.Label()
        Me.btanterior = New System.Windows.Forms.Button()
        Me.qt = New System.Windows.Forms.Label()
        Me.btproxima = New System.Windows.Forms.Button()
        CType(Me.imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labelos
        '
        Me.labelos.AutoSize = True
        Me.labelos.Location = New System.Drawing.Point(12, 9)
        Me.labelos.Name = "labelos"
        '
        'labelcliente
        '
        Me.labelcliente.AutoSize = True
        Me.labelcliente.Location = New System.Drawing.Point(160, 9)
        Me.labelcliente.Name = "labelcliente"
        '
        'labeldata
        '
        Me.labeldata.AutoSize = True
        Me.labeldata.Location = New System.Drawing.Point(520, 9)
        Me.labeldata.Name = "labeldata"
        '
        'imagem
        '
        Me.imagem.Location = New System.Drawing.Point(12, 32)
        Me.imagem.Name = "imagem"
        Me.imagem.Size = New System.Drawing.Size(620, 400)
        Me.imagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'lbdesc
        '
        Me.lbdesc.Location = New System.Drawing.Point(12, 438)
        Me.lbdesc.Name = "lbdesc"
        Me.lbdesc.Size = New System.Drawing.Size(620, 20)
        '
        'btanterior
        '
        Me.btanterior.Location = New System.Drawing.Point(200, 465)
        Me.btanterior.Name = "btanterior"
        Me.btanterior.Size = New System.Drawing.Size(75, 25)
        Me.btanterior.Text = "<"
        Me.btanterior.UseVisualStyleBackColor = True
        '
        'qt
        '
        Me.qt.Location = New System.Drawing.Point(280, 470)
        Me.qt.Name = "qt"
        Me.qt.Size = New System.Drawing.Size(80, 20)
        Me.qt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btproxima
        '
        Me.btproxima.Location = New System.Drawing.Point(365, 465)
        Me.btproxima.Name = "btproxima"
        Me.btproxima.Size = New System.Drawing.Size(75, 25)
        Me.btproxima.Text = ">"
        Me.btproxima.UseVisualStyleBackColor = True
        '
        'foto
        '
        Me.ClientSize = New System.Drawing.Size(644, 500)
        Me.Controls.Add(Me.btproxima)
        Me.Controls.Add(Me.qt)
        Me.Controls.Add(Me.btanterior)
        Me.Controls.Add(Me.lbdesc)
        Me.Controls.Add(Me.imagem)
        Me.Controls.Add(Me.labeldata)
        Me.Controls.Add(Me.labelcliente)
        Me.Controls.Add(Me.labelos)
        Me.Name = "foto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FOTOS DA ORDEM DE SERVIÇO"
        CType(Me.imagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents labelos As System.Windows.Forms.Label
    Friend WithEvents labelcliente As System.Windows.Forms.Label
    Friend WithEvents labeldata As System.Windows.Forms.Label
    Friend WithEvents imagem As System.Windows.Forms.PictureBox
    Friend WithEvents lbdesc As System.Windows.Forms.Label
    Friend WithEvents btanterior As System.Windows.Forms.Button
    Friend WithEvents qt As System.Windows.Forms.Label
    Friend WithEvents btproxima As System.Windows.Forms.Button
End Class
