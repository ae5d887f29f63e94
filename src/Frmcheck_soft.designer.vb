<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmcheck_soft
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
        Me.Chk_word = New System.Windows.Forms.CheckBox()
        Me.Chkexcel = New System.Windows.Forms.CheckBox()
        Me.Chkpower = New System.Windows.Forms.CheckBox()
        Me.Chkaccess = New System.Windows.Forms.CheckBox()
        Me.Chkoutlook = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Chk_word
        '
        Me.Chk_word.AutoSize = True
        Me.Chk_word.Enabled = False
        Me.Chk_word.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_word.ForeColor = System.Drawing.Color.Yellow
        Me.Chk_word.Location = New System.Drawing.Point(37, 102)
        Me.Chk_word.Name = "Chk_word"
        Me.Chk_word.Size = New System.Drawing.Size(119, 35)
        Me.Chk_word.TabIndex = 0
        Me.Chk_word.Text = "WORD"
        Me.Chk_word.UseVisualStyleBackColor = True
        '
        'Chkexcel
        '
        Me.Chkexcel.AutoSize = True
        Me.Chkexcel.Enabled = False
        Me.Chkexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkexcel.ForeColor = System.Drawing.Color.Yellow
        Me.Chkexcel.Location = New System.Drawing.Point(37, 143)
        Me.Chkexcel.Name = "Chkexcel"
        Me.Chkexcel.Size = New System.Drawing.Size(122, 35)
        Me.Chkexcel.TabIndex = 0
        Me.Chkexcel.Text = "EXCEL"
        Me.Chkexcel.UseVisualStyleBackColor = True
        '
        'Chkpower
        '
        Me.Chkpower.AutoSize = True
        Me.Chkpower.Enabled = False
        Me.Chkpower.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkpower.ForeColor = System.Drawing.Color.Yellow
        Me.Chkpower.Location = New System.Drawing.Point(37, 184)
        Me.Chkpower.Name = "Chkpower"
        Me.Chkpower.Size = New System.Drawing.Size(226, 35)
        Me.Chkpower.TabIndex = 0
        Me.Chkpower.Text = "POWER POINT"
        Me.Chkpower.UseVisualStyleBackColor = True
        '
        'Chkaccess
        '
        Me.Chkaccess.AutoSize = True
        Me.Chkaccess.Enabled = False
        Me.Chkaccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkaccess.ForeColor = System.Drawing.Color.Yellow
        Me.Chkaccess.Location = New System.Drawing.Point(37, 225)
        Me.Chkaccess.Name = "Chkaccess"
        Me.Chkaccess.Size = New System.Drawing.Size(145, 35)
        Me.Chkaccess.TabIndex = 0
        Me.Chkaccess.Text = "ACCESS"
        Me.Chkaccess.UseVisualStyleBackColor = True
        '
        'Chkoutlook
        '
        Me.Chkoutlook.AutoSize = True
        Me.Chkoutlook.Enabled = False
        Me.Chkoutlook.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkoutlook.ForeColor = System.Drawing.Color.Yellow
        Me.Chkoutlook.Location = New System.Drawing.Point(37, 266)
        Me.Chkoutlook.Name = "Chkoutlook"
        Me.Chkoutlook.Size = New System.Drawing.Size(166, 35)
        Me.Chkoutlook.TabIndex = 0
        Me.Chkoutlook.Text = "OUTLOOK"
        Me.Chkoutlook.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gold
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(468, 83)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "کاربر گرامی برای شرکت در آزمون های عملی باید مجموعه نرم افزار office در سیس" & _
    "تم شما نصب باشد هر کدام از گزینه های پایین در  صورت عدم انتخاب باید نصب شوند"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tehran Bold", 12.0!)
        Me.Button1.Location = New System.Drawing.Point(367, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Size = New System.Drawing.Size(60, 43)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "چک کردن نصب نرم افزار های مورد نیاز آزمون عملی"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(352, 130)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Frmcheck_soft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkMagenta
        Me.ClientSize = New System.Drawing.Size(468, 312)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chkoutlook)
        Me.Controls.Add(Me.Chkaccess)
        Me.Controls.Add(Me.Chkpower)
        Me.Controls.Add(Me.Chkexcel)
        Me.Controls.Add(Me.Chk_word)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frmcheck_soft"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "چک کردن نصب نرم افزار های مورد نیاز آزمون عملی"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chk_word As System.Windows.Forms.CheckBox
    Friend WithEvents Chkexcel As System.Windows.Forms.CheckBox
    Friend WithEvents Chkpower As System.Windows.Forms.CheckBox
    Friend WithEvents Chkaccess As System.Windows.Forms.CheckBox
    Friend WithEvents Chkoutlook As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
