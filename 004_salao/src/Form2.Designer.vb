<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.txtsenha = New System.Windows.Forms.TextBox()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.picaviso = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtsenha
        '
        Me.txtsenha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtsenha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsenha.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsenha.Location = New System.Drawing.Point(160, 122)
        Me.txtsenha.Name = "txtsenha"
        Me.txtsenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsenha.Size = New System.Drawing.Size(224, 22)
        Me.txtsenha.TabIndex = 2
        Me.txtsenha.UseSystemPasswordChar = True
        '
        'txtnome
        '
        Me.txtnome.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtnome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtnome.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.Location = New System.Drawing.Point(161, 70)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(224, 22)
        Me.txtnome.TabIndex = 1
        '
        'picaviso
        '
        Me.picaviso.BackColor = System.Drawing.Color.Transparent
        Me.picaviso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picaviso.Image = My.Resources.Resources.btnentraros_fw
        Me.picaviso.Location = New System.Drawing.Point(173, 161)
        Me.picaviso.Name = "picaviso"
        Me.picaviso.Size = New System.Drawing.Size(146, 40)
        Me.picaviso.TabIndex = 5050
        Me.picaviso.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Montserrat", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(21, 285)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 18)
        Me.Label1.TabIndex = 5051
        Me.Label1.Text = "FECHAR"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fundo3
        Me.ClientSize = New System.Drawing.Size(475, 308)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picaviso)
        Me.Controls.Add(Me.txtnome)
        Me.Controls.Add(Me.txtsenha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(475, 308)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(475, 308)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        CType(Me.picaviso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtsenha As System.Windows.Forms.TextBox
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents Cachedrelproduto1 As Cachedrelproduto
    Friend WithEvents Cachedrelproduto2 As Cachedrelproduto
    Friend WithEvents Cachedrelproduto3 As Cachedrelproduto
    Friend WithEvents Cachedrelproduto4 As Cachedrelproduto
    Friend WithEvents Cachedrelproduto5 As Cachedrelproduto
    Friend WithEvents Cachedrelproduto6 As Cachedrelproduto
    Friend WithEvents Cachedrelproduto7 As Cachedrelproduto
    Friend WithEvents picaviso As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
