<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmpretest_list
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lstskill = New System.Windows.Forms.ListBox()
        Me.Btnselect = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lstskill
        '
        Me.Lstskill.IntegralHeight = False
        Me.Lstskill.Items.AddRange(New Object() {"ویندوز", "ورد", "اکسل", "اکسس", "اوت لوک و اینترنت", "پاورپوینت", "مفاهیم پایه فن آوری اطلاعات"})
        Me.Lstskill.Location = New System.Drawing.Point(20, 20)
        Me.Lstskill.Name = "Lstskill"
        Me.Lstskill.Size = New System.Drawing.Size(300, 220)
        '
        'Btnselect
        '
        Me.Btnselect.Location = New System.Drawing.Point(20, 250)
        Me.Btnselect.Name = "Btnselect"
        Me.Btnselect.Size = New System.Drawing.Size(300, 40)
        Me.Btnselect.Text = "انتخاب مهارت"
        Me.Btnselect.UseVisualStyleBackColor = True
        '
        'Frmpretest_list
        '
        Me.ClientSize = New System.Drawing.Size(340, 305)
        Me.Controls.Add(Me.Lstskill)
        Me.Controls.Add(Me.Btnselect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frmpretest_list"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "پیش آزمون ها"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lstskill As System.Windows.Forms.ListBox
    Friend WithEvents Btnselect As System.Windows.Forms.Button
End Class
