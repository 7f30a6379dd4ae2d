<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class qrcod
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
        Me.btncliente = New System.Windows.Forms.Button()
        Me.txtQRCode = New System.Windows.Forms.TextBox()
        Me.lblcliente = New System.Windows.Forms.Label()
        Me.picqrcod = New System.Windows.Forms.PictureBox()
        CType(Me.picqrcod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btncliente
        '
        Me.btncliente.Location = New System.Drawing.Point(12, 12)
        Me.btncliente.Name = "btncliente"
        Me.btncliente.Size = New System.Drawing.Size(90, 23)
        Me.btncliente.TabIndex = 0
        Me.btncliente.Text = "CLIENTE"
        Me.btncliente.UseVisualStyleBackColor = True
        '
        'txtQRCode
        '
        Me.txtQRCode.Location = New System.Drawing.Point(108, 14)
        Me.txtQRCode.Name = "txtQRCode"
        Me.txtQRCode.Size = New System.Drawing.Size(264, 20)
        Me.txtQRCode.TabIndex = 1
        '
        'lblcliente
        '
        Me.lblcliente.Location = New System.Drawing.Point(12, 42)
        Me.lblcliente.Name = "lblcliente"
        Me.lblcliente.Size = New System.Drawing.Size(360, 20)
        Me.lblcliente.TabIndex = 2
        '
        'picqrcod
        '
        Me.picqrcod.Location = New System.Drawing.Point(92, 70)
        Me.picqrcod.Name = "picqrcod"
        Me.picqrcod.Size = New System.Drawing.Size(200, 200)
        Me.picqrcod.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picqrcod.TabIndex = 3
        Me.picqrcod.TabStop = False
        '
        'qrcod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(384, 282)
        Me.Controls.Add(Me.picqrcod)
        Me.Controls.Add(Me.lblcliente)
        Me.Controls.Add(Me.txtQRCode)
        Me.Controls.Add(Me.btncliente)
        Me.Name = "qrcod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GERENCIAR QRCOD"
        CType(Me.picqrcod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btncliente As System.Windows.Forms.Button
    Friend WithEvents txtQRCode As System.Windows.Forms.TextBox
    Friend WithEvents lblcliente As System.Windows.Forms.Label
    Friend WithEvents picqrcod As System.Windows.Forms.PictureBox
End Class
