<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cancelamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cancelamento))
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.txtsenha = New System.Windows.Forms.TextBox()
        Me.picaviso = New System.Windows.Forms.PictureBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtnome
        '
        Me.txtnome.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtnome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtnome.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.Location = New System.Drawing.Point(73, 112)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(224, 22)
        Me.txtnome.TabIndex = 5051
        '
        'txtsenha
        '
        Me.txtsenha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtsenha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsenha.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsenha.Location = New System.Drawing.Point(73, 177)
        Me.txtsenha.Name = "txtsenha"
        Me.txtsenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsenha.Size = New System.Drawing.Size(224, 22)
        Me.txtsenha.TabIndex = 5052
        Me.txtsenha.UseSystemPasswordChar = True
        '
        'picaviso
        '
        Me.picaviso.BackColor = System.Drawing.Color.Transparent
        Me.picaviso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picaviso.Image = My.Resources.Resources.btnentraros_fw
        Me.picaviso.Location = New System.Drawing.Point(227, 248)
        Me.picaviso.Name = "picaviso"
        Me.picaviso.Size = New System.Drawing.Size(146, 40)
        Me.picaviso.TabIndex = 5053
        Me.picaviso.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Location = New System.Drawing.Point(392, 112)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(176, 30)
        Me.RadioButton1.TabIndex = 5054
        Me.RadioButton1.Text = "MANTER O.S. CANCELADA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PARA FUTURAS CONSULTAS"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(392, 173)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(161, 30)
        Me.RadioButton2.TabIndex = 5055
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "EXCLUIR  O.S. DEFINITIVO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DO SISTEMA"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'cancelamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundocancelamento_fw
        Me.ClientSize = New System.Drawing.Size(582, 298)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.picaviso)
        Me.Controls.Add(Me.txtnome)
        Me.Controls.Add(Me.txtsenha)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(598, 337)
        Me.MinimumSize = New System.Drawing.Size(598, 337)
        Me.Name = "cancelamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancelamento"
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picaviso As System.Windows.Forms.PictureBox
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents txtsenha As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
End Class
