<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmresualt_az_amali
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmresualt_az_amali))
        Me.Txtright_q = New System.Windows.Forms.TextBox()
        Me.Txtfalse_q = New System.Windows.Forms.TextBox()
        Me.Txtnomreh = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnexit = New System.Windows.Forms.Button()
        Me.Picstar1 = New System.Windows.Forms.PictureBox()
        Me.Picstar2 = New System.Windows.Forms.PictureBox()
        Me.Picstar4 = New System.Windows.Forms.PictureBox()
        Me.Picstar3 = New System.Windows.Forms.PictureBox()
        Me.Picoff_star = New System.Windows.Forms.PictureBox()
        Me.Pichalf_star = New System.Windows.Forms.PictureBox()
        Me.Picfull_star = New System.Windows.Forms.PictureBox()
        Me.title = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txtid_test = New System.Windows.Forms.TextBox()
        Me.TxtIdFactor = New System.Windows.Forms.TextBox()
        Me.TxtExamStartToken = New System.Windows.Forms.TextBox()
        Me.LblAccepted_rejected_status = New System.Windows.Forms.Label()
        Me.Lblmessage = New System.Windows.Forms.Label()
        CType(Me.Picstar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picstar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picstar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picstar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picoff_star, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pichalf_star, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picfull_star, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txtright_q
        '
        Me.Txtright_q.Enabled = False
        Me.Txtright_q.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtright_q.Location = New System.Drawing.Point(272, 171)
        Me.Txtright_q.Name = "Txtright_q"
        Me.Txtright_q.ReadOnly = True
        Me.Txtright_q.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtright_q.Size = New System.Drawing.Size(57, 32)
        Me.Txtright_q.TabIndex = 0
        Me.Txtright_q.Visible = False
        '
        'Txtfalse_q
        '
        Me.Txtfalse_q.Enabled = False
        Me.Txtfalse_q.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtfalse_q.Location = New System.Drawing.Point(314, 220)
        Me.Txtfalse_q.Name = "Txtfalse_q"
        Me.Txtfalse_q.ReadOnly = True
        Me.Txtfalse_q.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtfalse_q.Size = New System.Drawing.Size(57, 32)
        Me.Txtfalse_q.TabIndex = 1
        Me.Txtfalse_q.Visible = False
        '
        'Txtnomreh
        '
        Me.Txtnomreh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtnomreh.Enabled = False
        Me.Txtnomreh.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtnomreh.Location = New System.Drawing.Point(0, 122)
        Me.Txtnomreh.Name = "Txtnomreh"
        Me.Txtnomreh.ReadOnly = True
        Me.Txtnomreh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtnomreh.Size = New System.Drawing.Size(304, 32)
        Me.Txtnomreh.TabIndex = 5
        Me.Txtnomreh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txtnomreh.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Khandevane", 20.25!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(370, 65)
        Me.Label16.TabIndex = 146
        Me.Label16.Text = "نتیجه آزمون"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnexit
        '
        Me.btnexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.btnexit.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnexit.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnexit.ForeColor = System.Drawing.Color.White
        Me.btnexit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexit.Location = New System.Drawing.Point(0, 164)
        Me.btnexit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnexit.Size = New System.Drawing.Size(81, 39)
        Me.btnexit.TabIndex = 147
        Me.btnexit.Text = "خروج"
        Me.btnexit.UseVisualStyleBackColor = False
        '
        'Picstar1
        '
        Me.Picstar1.Location = New System.Drawing.Point(577, 220)
        Me.Picstar1.Name = "Picstar1"
        Me.Picstar1.Size = New System.Drawing.Size(37, 36)
        Me.Picstar1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar1.TabIndex = 151
        Me.Picstar1.TabStop = False
        Me.Picstar1.Visible = False
        '
        'Picstar2
        '
        Me.Picstar2.Location = New System.Drawing.Point(577, 174)
        Me.Picstar2.Name = "Picstar2"
        Me.Picstar2.Size = New System.Drawing.Size(37, 36)
        Me.Picstar2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar2.TabIndex = 150
        Me.Picstar2.TabStop = False
        Me.Picstar2.Visible = False
        '
        'Picstar4
        '
        Me.Picstar4.Location = New System.Drawing.Point(577, 91)
        Me.Picstar4.Name = "Picstar4"
        Me.Picstar4.Size = New System.Drawing.Size(37, 36)
        Me.Picstar4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar4.TabIndex = 148
        Me.Picstar4.TabStop = False
        Me.Picstar4.Visible = False
        '
        'Picstar3
        '
        Me.Picstar3.Location = New System.Drawing.Point(577, 133)
        Me.Picstar3.Name = "Picstar3"
        Me.Picstar3.Size = New System.Drawing.Size(37, 36)
        Me.Picstar3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar3.TabIndex = 149
        Me.Picstar3.TabStop = False
        Me.Picstar3.Visible = False
        '
        'Picoff_star
        '
        Me.Picoff_star.Location = New System.Drawing.Point(534, 91)
        Me.Picoff_star.Name = "Picoff_star"
        Me.Picoff_star.Size = New System.Drawing.Size(37, 36)
        Me.Picoff_star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picoff_star.TabIndex = 154
        Me.Picoff_star.TabStop = False
        Me.Picoff_star.Visible = False
        '
        'Pichalf_star
        '
        Me.Pichalf_star.Location = New System.Drawing.Point(534, 133)
        Me.Pichalf_star.Name = "Pichalf_star"
        Me.Pichalf_star.Size = New System.Drawing.Size(37, 36)
        Me.Pichalf_star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pichalf_star.TabIndex = 153
        Me.Pichalf_star.TabStop = False
        Me.Pichalf_star.Visible = False
        '
        'Picfull_star
        '
        Me.Picfull_star.Location = New System.Drawing.Point(534, 185)
        Me.Picfull_star.Name = "Picfull_star"
        Me.Picfull_star.Size = New System.Drawing.Size(37, 36)
        Me.Picfull_star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picfull_star.TabIndex = 152
        Me.Picfull_star.TabStop = False
        Me.Picfull_star.Visible = False
        '
        'title
        '
        Me.title.AutoSize = True
        Me.title.BackColor = System.Drawing.Color.Transparent
        Me.title.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.title.ForeColor = System.Drawing.Color.Green
        Me.title.Location = New System.Drawing.Point(377, 185)
        Me.title.Name = "title"
        Me.title.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.title.Size = New System.Drawing.Size(142, 25)
        Me.title.TabIndex = 155
        Me.title.Text = " تعداد پاسخ های صحیح :"
        Me.title.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.title.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tehran Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(377, 223)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(140, 25)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "تعداد پاسخ های اشتباه :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(304, 25)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "نمره دریافتی بر حسب 100 نمره :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.UseCompatibleTextRendering = True
        Me.Label1.Visible = False
        '
        'Txtid_test
        '
        Me.Txtid_test.Location = New System.Drawing.Point(12, 12)
        Me.Txtid_test.Name = "Txtid_test"
        Me.Txtid_test.Size = New System.Drawing.Size(55, 20)
        Me.Txtid_test.TabIndex = 159
        Me.Txtid_test.Visible = False
        '
        'TxtIdFactor
        '
        Me.TxtIdFactor.Location = New System.Drawing.Point(336, 107)
        Me.TxtIdFactor.Name = "TxtIdFactor"
        Me.TxtIdFactor.Size = New System.Drawing.Size(100, 20)
        Me.TxtIdFactor.TabIndex = 159
        Me.TxtIdFactor.Visible = False
        '
        'TxtExamStartToken
        '
        Me.TxtExamStartToken.Location = New System.Drawing.Point(336, 133)
        Me.TxtExamStartToken.Name = "TxtExamStartToken"
        Me.TxtExamStartToken.Size = New System.Drawing.Size(100, 20)
        Me.TxtExamStartToken.TabIndex = 159
        Me.TxtExamStartToken.Visible = False
        '
        'LblAccepted_rejected_status
        '
        Me.LblAccepted_rejected_status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAccepted_rejected_status.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAccepted_rejected_status.Location = New System.Drawing.Point(0, 97)
        Me.LblAccepted_rejected_status.Name = "LblAccepted_rejected_status"
        Me.LblAccepted_rejected_status.Size = New System.Drawing.Size(370, 67)
        Me.LblAccepted_rejected_status.TabIndex = 160
        Me.LblAccepted_rejected_status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAccepted_rejected_status.UseCompatibleTextRendering = True
        '
        'Lblmessage
        '
        Me.Lblmessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lblmessage.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lblmessage.Location = New System.Drawing.Point(0, 65)
        Me.Lblmessage.Name = "Lblmessage"
        Me.Lblmessage.Size = New System.Drawing.Size(370, 32)
        Me.Lblmessage.TabIndex = 161
        Me.Lblmessage.Text = "پیش آزمون"
        Me.Lblmessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblmessage.UseCompatibleTextRendering = True
        '
        'Frmresualt_az_amali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(370, 203)
        Me.ControlBox = False
        Me.Controls.Add(Me.Txtnomreh)
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.LblAccepted_rejected_status)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lblmessage)
        Me.Controls.Add(Me.Txtid_test)
        Me.Controls.Add(Me.TxtExamStartToken)
        Me.Controls.Add(Me.TxtIdFactor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.title)
        Me.Controls.Add(Me.Picoff_star)
        Me.Controls.Add(Me.Pichalf_star)
        Me.Controls.Add(Me.Picfull_star)
        Me.Controls.Add(Me.Picstar1)
        Me.Controls.Add(Me.Picstar2)
        Me.Controls.Add(Me.Picstar4)
        Me.Controls.Add(Me.Picstar3)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Txtfalse_q)
        Me.Controls.Add(Me.Txtright_q)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frmresualt_az_amali"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "نتیجه آزمون"
        CType(Me.Picstar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picstar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picstar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picstar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picoff_star, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pichalf_star, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picfull_star, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txtright_q As System.Windows.Forms.TextBox
    Friend WithEvents Txtfalse_q As System.Windows.Forms.TextBox
    Friend WithEvents Txtnomreh As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents Picstar1 As System.Windows.Forms.PictureBox
    Friend WithEvents Picstar2 As System.Windows.Forms.PictureBox
    Friend WithEvents Picstar4 As System.Windows.Forms.PictureBox
    Friend WithEvents Picstar3 As System.Windows.Forms.PictureBox
    Friend WithEvents Picoff_star As System.Windows.Forms.PictureBox
    Friend WithEvents Pichalf_star As System.Windows.Forms.PictureBox
    Friend WithEvents Picfull_star As System.Windows.Forms.PictureBox
    Private WithEvents title As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txtid_test As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdFactor As System.Windows.Forms.TextBox
    Friend WithEvents TxtExamStartToken As System.Windows.Forms.TextBox
    Friend WithEvents LblAccepted_rejected_status As System.Windows.Forms.Label
    Friend WithEvents Lblmessage As System.Windows.Forms.Label
End Class
