<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_main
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txtfullname = New System.Windows.Forms.TextBox()
        Me.Txttest_center = New System.Windows.Forms.TextBox()
        Me.TxtuserToken = New System.Windows.Forms.TextBox()
        Me.Btnpretest = New System.Windows.Forms.Button()
        Me.Btntest_record = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(330, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 28)
        Me.Label1.Text = "نام هنرجو :"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(330, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 28)
        Me.Label2.Text = "مرکز آزمون :"
        '
        'Txtfullname
        '
        Me.Txtfullname.Location = New System.Drawing.Point(20, 20)
        Me.Txtfullname.Name = "Txtfullname"
        Me.Txtfullname.ReadOnly = True
        Me.Txtfullname.Size = New System.Drawing.Size(300, 28)
        '
        'Txttest_center
        '
        Me.Txttest_center.Location = New System.Drawing.Point(20, 60)
        Me.Txttest_center.Name = "Txttest_center"
        Me.Txttest_center.ReadOnly = True
        Me.Txttest_center.Size = New System.Drawing.Size(300, 28)
        '
        'TxtuserToken
        '
        Me.TxtuserToken.Location = New System.Drawing.Point(20, 100)
        Me.TxtuserToken.Name = "TxtuserToken"
        Me.TxtuserToken.Size = New System.Drawing.Size(100, 28)
        Me.TxtuserToken.Visible = False
        '
        'Btnpretest
        '
        Me.Btnpretest.Location = New System.Drawing.Point(240, 130)
        Me.Btnpretest.Name = "Btnpretest"
        Me.Btnpretest.Size = New System.Drawing.Size(200, 45)
        Me.Btnpretest.Text = "پیش آزمون"
        Me.Btnpretest.UseVisualStyleBackColor = True
        '
        'Btntest_record
        '
        Me.Btntest_record.Location = New System.Drawing.Point(20, 130)
        Me.Btntest_record.Name = "Btntest_record"
        Me.Btntest_record.Size = New System.Drawing.Size(200, 45)
        Me.Btntest_record.Text = "سوابق آزمون"
        Me.Btntest_record.UseVisualStyleBackColor = True
        '
        'Frm_main
        '
        Me.ClientSize = New System.Drawing.Size(460, 195)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txtfullname)
        Me.Controls.Add(Me.Txttest_center)
        Me.Controls.Add(Me.TxtuserToken)
        Me.Controls.Add(Me.Btnpretest)
        Me.Controls.Add(Me.Btntest_record)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_main"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "آزمونساز هنرجو"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txtfullname As System.Windows.Forms.TextBox
    Friend WithEvents Txttest_center As System.Windows.Forms.TextBox
    Friend WithEvents TxtuserToken As System.Windows.Forms.TextBox
    Friend WithEvents Btnpretest As System.Windows.Forms.Button
    Friend WithEvents Btntest_record As System.Windows.Forms.Button
End Class
