<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtroco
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtroco))
        Me.txttroco = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BTNOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txttroco
        '
        Me.txttroco.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttroco.ForeColor = System.Drawing.Color.Red
        Me.txttroco.Location = New System.Drawing.Point(48, 10)
        Me.txttroco.Name = "txttroco"
        Me.txttroco.Size = New System.Drawing.Size(75, 25)
        Me.txttroco.TabIndex = 0
        Me.txttroco.Text = "0,00"
        Me.txttroco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "R$"
        '
        'BTNOK
        '
        Me.BTNOK.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTNOK.BackColor = System.Drawing.Color.Transparent
        Me.BTNOK.FlatAppearance.BorderSize = 0
        Me.BTNOK.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNOK.Image = Global.salao.My.Resources.Resources.okbuton
        Me.BTNOK.Location = New System.Drawing.Point(62, 44)
        Me.BTNOK.Margin = New System.Windows.Forms.Padding(0)
        Me.BTNOK.Name = "BTNOK"
        Me.BTNOK.Size = New System.Drawing.Size(46, 44)
        Me.BTNOK.TabIndex = 2
        Me.BTNOK.UseVisualStyleBackColor = False
        '
        'frmtroco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(163, 88)
        Me.Controls.Add(Me.BTNOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txttroco)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(179, 126)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(179, 126)
        Me.Name = "frmtroco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TROCO"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txttroco As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BTNOK As System.Windows.Forms.Button
End Class
