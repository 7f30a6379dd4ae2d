<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trash_geral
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
        Me.lblcurtime = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblcurtime
        '
        Me.lblcurtime.BackColor = System.Drawing.Color.GhostWhite
        Me.lblcurtime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblcurtime.Location = New System.Drawing.Point(77, 76)
        Me.lblcurtime.Name = "lblcurtime"
        Me.lblcurtime.Size = New System.Drawing.Size(87, 23)
        Me.lblcurtime.TabIndex = 403
        Me.lblcurtime.Text = "Label7"
        Me.lblcurtime.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(72, 138)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(134, 20)
        Me.TextBox1.TabIndex = 402
        Me.TextBox1.Text = "Porra"
        Me.TextBox1.Visible = False
        '
        'lblstatus
        '
        Me.lblstatus.BackColor = System.Drawing.Color.Transparent
        Me.lblstatus.Location = New System.Drawing.Point(77, 161)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(135, 23)
        Me.lblstatus.TabIndex = 401
        Me.lblstatus.Text = "Label7"
        Me.lblstatus.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(77, 106)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(87, 22)
        Me.DateTimePicker1.TabIndex = 400
        Me.DateTimePicker1.Value = New Date(2014, 4, 17, 9, 47, 10, 0)
        Me.DateTimePicker1.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(90, 80)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(105, 100)
        Me.Button6.TabIndex = 404
        Me.Button6.Text = "Enviar SMS de falta do profissional"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'trash_geral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.lblcurtime)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Name = "trash_geral"
        Me.Text = "trash_geral"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblcurtime As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button6 As System.Windows.Forms.Button
End Class
