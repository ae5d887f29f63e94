<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSK1 = New System.Windows.Forms.TextBox()
        Me.txtSK2 = New System.Windows.Forms.TextBox()
        Me.txtSK3 = New System.Windows.Forms.TextBox()
        Me.txtSK4 = New System.Windows.Forms.TextBox()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Cmbtest = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtCustRef = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Khandevane", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(502, 33)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "کد فعالسازی را در کادرهای زیر وارد نمایید."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSK1
        '
        Me.txtSK1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSK1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSK1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSK1.Location = New System.Drawing.Point(27, 36)
        Me.txtSK1.MaxLength = 10
        Me.txtSK1.Name = "txtSK1"
        Me.txtSK1.Size = New System.Drawing.Size(81, 26)
        Me.txtSK1.TabIndex = 4
        '
        'txtSK2
        '
        Me.txtSK2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSK2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSK2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSK2.Location = New System.Drawing.Point(114, 36)
        Me.txtSK2.MaxLength = 10
        Me.txtSK2.Name = "txtSK2"
        Me.txtSK2.Size = New System.Drawing.Size(81, 26)
        Me.txtSK2.TabIndex = 5
        '
        'txtSK3
        '
        Me.txtSK3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSK3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSK3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSK3.Location = New System.Drawing.Point(201, 36)
        Me.txtSK3.MaxLength = 10
        Me.txtSK3.Name = "txtSK3"
        Me.txtSK3.Size = New System.Drawing.Size(81, 26)
        Me.txtSK3.TabIndex = 6
        '
        'txtSK4
        '
        Me.txtSK4.BackColor = System.Drawing.SystemColors.Window
        Me.txtSK4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSK4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSK4.Location = New System.Drawing.Point(288, 36)
        Me.txtSK4.MaxLength = 10
        Me.txtSK4.Name = "txtSK4"
        Me.txtSK4.Size = New System.Drawing.Size(81, 26)
        Me.txtSK4.TabIndex = 7
        '
        'btnRegister
        '
        Me.btnRegister.BackColor = System.Drawing.SystemColors.Window
        Me.btnRegister.Enabled = False
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegister.Font = New System.Drawing.Font("Tehran Bold", 11.25!)
        Me.btnRegister.Image = Global.Azmoongir.My.Resources.Resources.technology
        Me.btnRegister.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegister.Location = New System.Drawing.Point(257, 68)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(112, 42)
        Me.btnRegister.TabIndex = 8
        Me.btnRegister.Text = "ثبت"
        Me.btnRegister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRegister.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Tehran Bold", 11.25!)
        Me.btnCancel.Image = Global.Azmoongir.My.Resources.Resources.close
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(139, 68)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 42)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "خروج"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Cmbtest
        '
        Me.Cmbtest.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Cmbtest.FormattingEnabled = True
        Me.Cmbtest.Location = New System.Drawing.Point(61, 12)
        Me.Cmbtest.Name = "Cmbtest"
        Me.Cmbtest.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmbtest.Size = New System.Drawing.Size(135, 33)
        Me.Cmbtest.TabIndex = 0
        Me.Cmbtest.Text = "آزمون را انتخاب کنید"
        Me.Cmbtest.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Khandevane", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(225, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label8.Size = New System.Drawing.Size(63, 26)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "آزمون :"
        Me.Label8.Visible = False
        '
        'TxtCustRef
        '
        Me.TxtCustRef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCustRef.Font = New System.Drawing.Font("Tehran Bold", 12.0!)
        Me.TxtCustRef.Location = New System.Drawing.Point(28, 319)
        Me.TxtCustRef.Name = "TxtCustRef"
        Me.TxtCustRef.ReadOnly = True
        Me.TxtCustRef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCustRef.Size = New System.Drawing.Size(342, 32)
        Me.TxtCustRef.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Khandevane", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(376, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(109, 26)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "سریال آزمون :"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gold
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Khandevane", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(504, 58)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "فعالسازی آزمون ها"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Red
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Khandevane", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(504, 74)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "کاربر گرامی برای خرید کد فعالسازی آزمون بر روی لینک زیر کلیک نمایید " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "پشتیبانی: 0" & _
    "9120000001-09350000002"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(504, 68)
        Me.Panel1.TabIndex = 33
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.White
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabel1.Font = New System.Drawing.Font("Khandevane", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(502, 66)
        Me.LinkLabel1.TabIndex = 29
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "میخواهم کد فعالسازی آزمون را بخرم؟"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnRegister)
        Me.Panel2.Controls.Add(Me.txtSK4)
        Me.Panel2.Controls.Add(Me.txtSK3)
        Me.Panel2.Controls.Add(Me.txtSK2)
        Me.Panel2.Controls.Add(Me.txtSK1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 357)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(504, 121)
        Me.Panel2.TabIndex = 34
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.White
        Me.LinkLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel2.Font = New System.Drawing.Font("Khandevane", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(0, 200)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(504, 66)
        Me.LinkLabel2.TabIndex = 30
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "آموزش خرید کد فعالسازی"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(504, 478)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtCustRef)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Cmbtest)
        Me.Controls.Add(Me.Label8)
        Me.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فعالسازی آزمون ها"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSK1 As TextBox
    Friend WithEvents txtSK2 As TextBox
    Friend WithEvents txtSK3 As TextBox
    Friend WithEvents txtSK4 As TextBox
    Friend WithEvents btnRegister As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents Cmbtest As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtCustRef As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LinkLabel2 As LinkLabel
End Class
