<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmpassword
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
        Me.Txtpass = New System.Windows.Forms.TextBox()
        Me.Btnok = New System.Windows.Forms.Button()
        Me.Txtactive_code = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Txtpass
        '
        Me.Txtpass.Dock = System.Windows.Forms.DockStyle.Top
        Me.Txtpass.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.Txtpass.Location = New System.Drawing.Point(0, 0)
        Me.Txtpass.Name = "Txtpass"
        Me.Txtpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txtpass.Size = New System.Drawing.Size(295, 28)
        Me.Txtpass.TabIndex = 0
        '
        'Btnok
        '
        Me.Btnok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btnok.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnok.Location = New System.Drawing.Point(0, 28)
        Me.Btnok.Name = "Btnok"
        Me.Btnok.Size = New System.Drawing.Size(295, 32)
        Me.Btnok.TabIndex = 1
        Me.Btnok.Text = "تایید"
        Me.Btnok.UseVisualStyleBackColor = True
        '
        'Txtactive_code
        '
        Me.Txtactive_code.Location = New System.Drawing.Point(233, 30)
        Me.Txtactive_code.Name = "Txtactive_code"
        Me.Txtactive_code.Size = New System.Drawing.Size(100, 20)
        Me.Txtactive_code.TabIndex = 2
        Me.Txtactive_code.Visible = False
        '
        'Frmpassword
        '
        Me.AcceptButton = Me.Btnok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(295, 60)
        Me.Controls.Add(Me.Btnok)
        Me.Controls.Add(Me.Txtpass)
        Me.Controls.Add(Me.Txtactive_code)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frmpassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txtpass As System.Windows.Forms.TextBox
    Friend WithEvents Btnok As System.Windows.Forms.Button
    Friend WithEvents Txtactive_code As System.Windows.Forms.TextBox
End Class
