<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmlogin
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
        Me.Txtusername = New System.Windows.Forms.TextBox()
        Me.Txtpassword = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btnlogin = New System.Windows.Forms.Button()
        Me.Btncancel = New System.Windows.Forms.Button()
        Me.Txtfull_name = New System.Windows.Forms.TextBox()
        Me.Txtpersonnel_id = New System.Windows.Forms.TextBox()
        Me.TxtuserToken = New System.Windows.Forms.TextBox()
        Me.Chkremember = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Txtusername
        '
        Me.Txtusername.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtusername.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtusername.Location = New System.Drawing.Point(89, 41)
        Me.Txtusername.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtusername.Name = "Txtusername"
        Me.Txtusername.Size = New System.Drawing.Size(299, 39)
        Me.Txtusername.TabIndex = 0
        '
        'Txtpassword
        '
        Me.Txtpassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtpassword.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtpassword.Location = New System.Drawing.Point(89, 89)
        Me.Txtpassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtpassword.Name = "Txtpassword"
        Me.Txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txtpassword.Size = New System.Drawing.Size(299, 39)
        Me.Txtpassword.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(397, 43)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(108, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "نام کاربری :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(397, 94)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(101, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "کلمه عبور :"
        '
        'Btnlogin
        '
        Me.Btnlogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.Btnlogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btnlogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnlogin.ForeColor = System.Drawing.Color.White
        Me.Btnlogin.Location = New System.Drawing.Point(241, 180)
        Me.Btnlogin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnlogin.Name = "Btnlogin"
        Me.Btnlogin.Size = New System.Drawing.Size(149, 49)
        Me.Btnlogin.TabIndex = 2
        Me.Btnlogin.Text = "ورود"
        Me.Btnlogin.UseVisualStyleBackColor = False
        '
        'Btncancel
        '
        Me.Btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.Btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btncancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Btncancel.ForeColor = System.Drawing.Color.White
        Me.Btncancel.Location = New System.Drawing.Point(90, 180)
        Me.Btncancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btncancel.Name = "Btncancel"
        Me.Btncancel.Size = New System.Drawing.Size(143, 49)
        Me.Btncancel.TabIndex = 3
        Me.Btncancel.Text = "انصراف"
        Me.Btncancel.UseVisualStyleBackColor = False
        '
        'Txtfull_name
        '
        Me.Txtfull_name.Location = New System.Drawing.Point(16, 92)
        Me.Txtfull_name.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtfull_name.Name = "Txtfull_name"
        Me.Txtfull_name.Size = New System.Drawing.Size(32, 22)
        Me.Txtfull_name.TabIndex = 4
        Me.Txtfull_name.Visible = False
        '
        'Txtpersonnel_id
        '
        Me.Txtpersonnel_id.Location = New System.Drawing.Point(16, 124)
        Me.Txtpersonnel_id.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtpersonnel_id.Name = "Txtpersonnel_id"
        Me.Txtpersonnel_id.Size = New System.Drawing.Size(32, 22)
        Me.Txtpersonnel_id.TabIndex = 5
        Me.Txtpersonnel_id.Visible = False
        '
        'TxtuserToken
        '
        Me.TxtuserToken.Location = New System.Drawing.Point(16, 156)
        Me.TxtuserToken.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtuserToken.Name = "TxtuserToken"
        Me.TxtuserToken.Size = New System.Drawing.Size(32, 22)
        Me.TxtuserToken.TabIndex = 6
        Me.TxtuserToken.Visible = False
        '
        'Chkremember
        '
        Me.Chkremember.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Chkremember.ForeColor = System.Drawing.Color.Red
        Me.Chkremember.Location = New System.Drawing.Point(187, 137)
        Me.Chkremember.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chkremember.Name = "Chkremember"
        Me.Chkremember.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chkremember.Size = New System.Drawing.Size(203, 42)
        Me.Chkremember.TabIndex = 8
        Me.Chkremember.Text = "من را بخاطر بسپار!"
        Me.Chkremember.UseVisualStyleBackColor = True
        '
        'Frmlogin
        '
        Me.AcceptButton = Me.Btnlogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.CancelButton = Me.Btncancel
        Me.ClientSize = New System.Drawing.Size(536, 258)
        Me.ControlBox = False
        Me.Controls.Add(Me.Chkremember)
        Me.Controls.Add(Me.TxtuserToken)
        Me.Controls.Add(Me.Txtpersonnel_id)
        Me.Controls.Add(Me.Txtfull_name)
        Me.Controls.Add(Me.Btncancel)
        Me.Controls.Add(Me.Btnlogin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txtpassword)
        Me.Controls.Add(Me.Txtusername)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frmlogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "آزمونساز هنرجو"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txtusername As System.Windows.Forms.TextBox
    Friend WithEvents Txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btnlogin As System.Windows.Forms.Button
    Friend WithEvents Btncancel As System.Windows.Forms.Button
    Friend WithEvents Txtfull_name As System.Windows.Forms.TextBox
    Friend WithEvents Txtpersonnel_id As System.Windows.Forms.TextBox
    Friend WithEvents TxtuserToken As System.Windows.Forms.TextBox
    Friend WithEvents Chkremember As System.Windows.Forms.CheckBox
End Class
