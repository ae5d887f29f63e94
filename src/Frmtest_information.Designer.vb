<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTest_information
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTest_information))
        Me.Txtstandard = New System.Windows.Forms.TextBox()
        Me.TxtIdFactor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnStart_test = New System.Windows.Forms.Button()
        Me.Btncancel = New System.Windows.Forms.Button()
        Me.TxtNumber_questions = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtExamID = New System.Windows.Forms.TextBox()
        Me.Txtstandardid = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Txtstandard
        '
        Me.Txtstandard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtstandard.Enabled = False
        Me.Txtstandard.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtstandard.Location = New System.Drawing.Point(75, 9)
        Me.Txtstandard.Multiline = True
        Me.Txtstandard.Name = "Txtstandard"
        Me.Txtstandard.ReadOnly = True
        Me.Txtstandard.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtstandard.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txtstandard.Size = New System.Drawing.Size(240, 96)
        Me.Txtstandard.TabIndex = 1
        '
        'TxtIdFactor
        '
        Me.TxtIdFactor.Location = New System.Drawing.Point(35, 114)
        Me.TxtIdFactor.Name = "TxtIdFactor"
        Me.TxtIdFactor.Size = New System.Drawing.Size(22, 20)
        Me.TxtIdFactor.TabIndex = 2
        Me.TxtIdFactor.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(321, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(54, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "مهارت :"
        '
        'BtnStart_test
        '
        Me.BtnStart_test.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.BtnStart_test.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStart_test.Font = New System.Drawing.Font("B Lotus", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnStart_test.ForeColor = System.Drawing.Color.White
        Me.BtnStart_test.Location = New System.Drawing.Point(187, 114)
        Me.BtnStart_test.Name = "BtnStart_test"
        Me.BtnStart_test.Size = New System.Drawing.Size(128, 38)
        Me.BtnStart_test.TabIndex = 0
        Me.BtnStart_test.Text = "شروع آزمون"
        Me.BtnStart_test.UseVisualStyleBackColor = False
        '
        'Btncancel
        '
        Me.Btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.Btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btncancel.Font = New System.Drawing.Font("B Lotus", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Btncancel.ForeColor = System.Drawing.Color.White
        Me.Btncancel.Location = New System.Drawing.Point(75, 114)
        Me.Btncancel.Name = "Btncancel"
        Me.Btncancel.Size = New System.Drawing.Size(106, 38)
        Me.Btncancel.TabIndex = 1
        Me.Btncancel.Text = "انصراف"
        Me.Btncancel.UseVisualStyleBackColor = False
        '
        'TxtNumber_questions
        '
        Me.TxtNumber_questions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNumber_questions.Enabled = False
        Me.TxtNumber_questions.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtNumber_questions.Location = New System.Drawing.Point(340, 101)
        Me.TxtNumber_questions.Name = "TxtNumber_questions"
        Me.TxtNumber_questions.ReadOnly = True
        Me.TxtNumber_questions.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtNumber_questions.Size = New System.Drawing.Size(17, 33)
        Me.TxtNumber_questions.TabIndex = 1
        Me.TxtNumber_questions.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(351, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(79, 26)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "تعداد سوال :"
        Me.Label1.Visible = False
        '
        'TxtExamID
        '
        Me.TxtExamID.Location = New System.Drawing.Point(305, 166)
        Me.TxtExamID.Name = "TxtExamID"
        Me.TxtExamID.Size = New System.Drawing.Size(10, 20)
        Me.TxtExamID.TabIndex = 5
        Me.TxtExamID.Visible = False
        '
        'Txtstandardid
        '
        Me.Txtstandardid.Location = New System.Drawing.Point(114, 167)
        Me.Txtstandardid.Name = "Txtstandardid"
        Me.Txtstandardid.Size = New System.Drawing.Size(100, 20)
        Me.Txtstandardid.TabIndex = 6
        Me.Txtstandardid.Visible = False
        '
        'FrmTest_information
        '
        Me.AcceptButton = Me.BtnStart_test
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.CancelButton = Me.Btncancel
        Me.ClientSize = New System.Drawing.Size(442, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.Txtstandardid)
        Me.Controls.Add(Me.TxtExamID)
        Me.Controls.Add(Me.Btncancel)
        Me.Controls.Add(Me.BtnStart_test)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtNumber_questions)
        Me.Controls.Add(Me.Txtstandard)
        Me.Controls.Add(Me.TxtIdFactor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTest_information"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "اطلاعات آزمون"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txtstandard As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnStart_test As System.Windows.Forms.Button
    Friend WithEvents Btncancel As System.Windows.Forms.Button
    Friend WithEvents TxtNumber_questions As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtExamID As System.Windows.Forms.TextBox
    Friend WithEvents Txtstandardid As System.Windows.Forms.TextBox
End Class
