<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pesquisachecklist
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
        Me.gradecheck = New System.Windows.Forms.DataGridView()
        CType(Me.gradecheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gradecheck
        '
        Me.gradecheck.AllowUserToAddRows = False
        Me.gradecheck.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gradecheck.BackgroundColor = System.Drawing.Color.Snow
        Me.gradecheck.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gradecheck.Location = New System.Drawing.Point(12, 12)
        Me.gradecheck.Name = "gradecheck"
        Me.gradecheck.ReadOnly = True
        Me.gradecheck.Size = New System.Drawing.Size(460, 280)
        Me.gradecheck.TabIndex = 0
        '
        'pesquisachecklist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(484, 304)
        Me.Controls.Add(Me.gradecheck)
        Me.Name = "pesquisachecklist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PESQUISA CHECKLIST"
        CType(Me.gradecheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gradecheck As System.Windows.Forms.DataGridView
End Class
