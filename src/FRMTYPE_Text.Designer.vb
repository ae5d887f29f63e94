<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmtype_text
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
        Me.Btnstart_test = New System.Windows.Forms.Button()
        Me.Cmbtype_test = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txtid_skill = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txtskill = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txtcount = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Btnstart_test
        '
        Me.Btnstart_test.Enabled = False
        Me.Btnstart_test.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnstart_test.Location = New System.Drawing.Point(90, 143)
        Me.Btnstart_test.Name = "Btnstart_test"
        Me.Btnstart_test.Size = New System.Drawing.Size(238, 38)
        Me.Btnstart_test.TabIndex = 0
        Me.Btnstart_test.Text = "شروع آزمون"
        Me.Btnstart_test.UseCompatibleTextRendering = True
        Me.Btnstart_test.UseVisualStyleBackColor = True
        '
        'Cmbtype_test
        '
        Me.Cmbtype_test.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Cmbtype_test.FormattingEnabled = True
        Me.Cmbtype_test.Items.AddRange(New Object() {"تئوری", "عملی"})
        Me.Cmbtype_test.Location = New System.Drawing.Point(90, 103)
        Me.Cmbtype_test.Name = "Cmbtype_test"
        Me.Cmbtype_test.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmbtype_test.Size = New System.Drawing.Size(238, 34)
        Me.Cmbtype_test.TabIndex = 1
        Me.Cmbtype_test.Text = "انتخاب کنید"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(334, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(71, 31)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "نوع آزمون :"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Txtid_skill
        '
        Me.Txtid_skill.Location = New System.Drawing.Point(23, 12)
        Me.Txtid_skill.Name = "Txtid_skill"
        Me.Txtid_skill.Size = New System.Drawing.Size(35, 20)
        Me.Txtid_skill.TabIndex = 3
        Me.Txtid_skill.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(334, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(49, 31)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "مهارت :"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Txtskill
        '
        Me.Txtskill.Enabled = False
        Me.Txtskill.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Txtskill.Location = New System.Drawing.Point(90, 25)
        Me.Txtskill.Name = "Txtskill"
        Me.Txtskill.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtskill.Size = New System.Drawing.Size(238, 33)
        Me.Txtskill.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(334, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(95, 31)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "تعداد باقیمانده :"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Txtcount
        '
        Me.Txtcount.Enabled = False
        Me.Txtcount.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Txtcount.Location = New System.Drawing.Point(90, 64)
        Me.Txtcount.Name = "Txtcount"
        Me.Txtcount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtcount.Size = New System.Drawing.Size(238, 33)
        Me.Txtcount.TabIndex = 7
        '
        'Frmtype_text
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(474, 193)
        Me.Controls.Add(Me.Txtcount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txtskill)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txtid_skill)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cmbtype_test)
        Me.Controls.Add(Me.Btnstart_test)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frmtype_text"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "پیش آزمون"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btnstart_test As System.Windows.Forms.Button
    Friend WithEvents Cmbtype_test As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txtid_skill As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txtskill As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txtcount As System.Windows.Forms.TextBox
End Class
