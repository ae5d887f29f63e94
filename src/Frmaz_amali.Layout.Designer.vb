Partial Class Frmaz_amali
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmaz_amali))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Txtdares = New System.Windows.Forms.TextBox
        Me.txtnum = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbltime = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Btnexit = New System.Windows.Forms.Button
        Me.Pg1 = New System.Windows.Forms.ProgressBar
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Picstar4 = New System.Windows.Forms.PictureBox
        Me.Picstar1 = New System.Windows.Forms.PictureBox
        Me.Picstar3 = New System.Windows.Forms.PictureBox
        Me.Picstar2 = New System.Windows.Forms.PictureBox
        Me.Picoff_star = New System.Windows.Forms.PictureBox
        Me.Pichalf_star = New System.Windows.Forms.PictureBox
        Me.Picfull_star = New System.Windows.Forms.PictureBox
        Me.TextBox2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Check_review = New System.Windows.Forms.CheckBox
        Me.BtnPrevious_question = New System.Windows.Forms.Button
        Me.BtnRebuilding = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btnnext_sel_rev = New System.Windows.Forms.Button
        Me.Btnpre_sel_rev = New System.Windows.Forms.Button
        Me.Txtall_question = New System.Windows.Forms.Label
        Me.Txtnum_question = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Txttime = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Txtquestion = New System.Windows.Forms.TextBox
        Me.TxtExamStartToken = New System.Windows.Forms.TextBox
        Me.Txtmessage = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TxtGoToRecord = New System.Windows.Forms.TextBox
        Me.Txtmale_Female = New System.Windows.Forms.TextBox
        Me.txtPage_num = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Txtmoharat = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Btnminimize = New System.Windows.Forms.Button
        Me.TxtScore = New System.Windows.Forms.TextBox
        Me.Btnhelp = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txtrowcount = New System.Windows.Forms.TextBox
        Me.Txtstandard_id = New System.Windows.Forms.TextBox
        Me.Txtid_test = New System.Windows.Forms.TextBox
        Me.TxtIdFactor = New System.Windows.Forms.TextBox
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TxtNum_questions = New System.Windows.Forms.TextBox
        Me.Txtid_skill = New System.Windows.Forms.TextBox
        Me.Txtquestion_number = New System.Windows.Forms.TextBox
        Me.Grid_review_q = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Txtquestion_number_reviw = New System.Windows.Forms.TextBox
        Me.Txttime_test = New System.Windows.Forms.TextBox
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.TxtQuestion_level = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Txtmatnques = New System.Windows.Forms.Label
        CType(Me.Picstar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picstar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picstar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picstar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picoff_star, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pichalf_star, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picfull_star, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_review_q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(396, 33)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 46)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "سوال بعدی"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Txtdares
        '
        Me.Txtdares.BackColor = System.Drawing.Color.White
        Me.Txtdares.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtdares.Enabled = False
        Me.Txtdares.Font = New System.Drawing.Font("B Nazanin", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtdares.Location = New System.Drawing.Point(231, 117)
        Me.Txtdares.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtdares.Name = "Txtdares"
        Me.Txtdares.ReadOnly = True
        Me.Txtdares.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtdares.Size = New System.Drawing.Size(143, 33)
        Me.Txtdares.TabIndex = 2
        Me.Txtdares.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txtdares.Visible = False
        '
        'txtnum
        '
        Me.txtnum.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnum.Location = New System.Drawing.Point(111, 162)
        Me.txtnum.Margin = New System.Windows.Forms.Padding(4)
        Me.txtnum.Name = "txtnum"
        Me.txtnum.ReadOnly = True
        Me.txtnum.Size = New System.Drawing.Size(80, 36)
        Me.txtnum.TabIndex = 3
        Me.txtnum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtnum.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(577, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(56, 30)
        Me.Label2.TabIndex = 20001
        Me.Label2.Text = "سوال :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(489, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(32, 30)
        Me.Label3.TabIndex = 20002
        Me.Label3.Text = "از :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltime
        '
        Me.lbltime.BackColor = System.Drawing.Color.White
        Me.lbltime.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltime.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbltime.Location = New System.Drawing.Point(0, 0)
        Me.lbltime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbltime.Name = "lbltime"
        Me.lbltime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbltime.Size = New System.Drawing.Size(180, 33)
        Me.lbltime.TabIndex = 20005
        Me.lbltime.Text = "زمان باقیمانده"
        Me.lbltime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Btnexit
        '
        Me.Btnexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.Btnexit.Dock = System.Windows.Forms.DockStyle.Left
        Me.Btnexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btnexit.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Btnexit.ForeColor = System.Drawing.Color.White
        Me.Btnexit.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btnexit.Location = New System.Drawing.Point(0, 33)
        Me.Btnexit.Margin = New System.Windows.Forms.Padding(4)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(123, 46)
        Me.Btnexit.TabIndex = 20009
        Me.Btnexit.Text = "پایان آزمون"
        Me.Btnexit.UseVisualStyleBackColor = False
        '
        'Pg1
        '
        Me.Pg1.BackColor = System.Drawing.Color.White
        Me.Pg1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pg1.Location = New System.Drawing.Point(0, 65)
        Me.Pg1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pg1.Name = "Pg1"
        Me.Pg1.Size = New System.Drawing.Size(180, 12)
        Me.Pg1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pg1.TabIndex = 20010
        Me.Pg1.Tag = ""
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(375, 127)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(132, 22)
        Me.TextBox1.TabIndex = 20011
        Me.TextBox1.Visible = False
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 32)
        Me.Label11.TabIndex = 20012
        Me.Label11.Text = "0%"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Turquoise
        Me.Label4.Font = New System.Drawing.Font("Khandevane", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(76, 194)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(268, 34)
        Me.Label4.TabIndex = 20015
        Me.Label4.Text = "نمره"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'Picstar4
        '
        Me.Picstar4.BackColor = System.Drawing.Color.Transparent
        Me.Picstar4.Location = New System.Drawing.Point(213, 201)
        Me.Picstar4.Margin = New System.Windows.Forms.Padding(4)
        Me.Picstar4.Name = "Picstar4"
        Me.Picstar4.Size = New System.Drawing.Size(45, 33)
        Me.Picstar4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar4.TabIndex = 20016
        Me.Picstar4.TabStop = False
        Me.Picstar4.Visible = False
        '
        'Picstar1
        '
        Me.Picstar1.BackColor = System.Drawing.Color.Transparent
        Me.Picstar1.Location = New System.Drawing.Point(77, 201)
        Me.Picstar1.Margin = New System.Windows.Forms.Padding(4)
        Me.Picstar1.Name = "Picstar1"
        Me.Picstar1.Size = New System.Drawing.Size(45, 33)
        Me.Picstar1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar1.TabIndex = 20019
        Me.Picstar1.TabStop = False
        Me.Picstar1.Visible = False
        '
        'Picstar3
        '
        Me.Picstar3.BackColor = System.Drawing.Color.Transparent
        Me.Picstar3.Location = New System.Drawing.Point(168, 201)
        Me.Picstar3.Margin = New System.Windows.Forms.Padding(4)
        Me.Picstar3.Name = "Picstar3"
        Me.Picstar3.Size = New System.Drawing.Size(45, 33)
        Me.Picstar3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar3.TabIndex = 20017
        Me.Picstar3.TabStop = False
        Me.Picstar3.Visible = False
        '
        'Picstar2
        '
        Me.Picstar2.BackColor = System.Drawing.Color.Transparent
        Me.Picstar2.Location = New System.Drawing.Point(123, 201)
        Me.Picstar2.Margin = New System.Windows.Forms.Padding(4)
        Me.Picstar2.Name = "Picstar2"
        Me.Picstar2.Size = New System.Drawing.Size(45, 33)
        Me.Picstar2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picstar2.TabIndex = 20018
        Me.Picstar2.TabStop = False
        Me.Picstar2.Visible = False
        '
        'Picoff_star
        '
        Me.Picoff_star.Location = New System.Drawing.Point(347, 117)
        Me.Picoff_star.Margin = New System.Windows.Forms.Padding(4)
        Me.Picoff_star.Name = "Picoff_star"
        Me.Picoff_star.Size = New System.Drawing.Size(49, 44)
        Me.Picoff_star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picoff_star.TabIndex = 20022
        Me.Picoff_star.TabStop = False
        Me.Picoff_star.Visible = False
        '
        'Pichalf_star
        '
        Me.Pichalf_star.Location = New System.Drawing.Point(289, 117)
        Me.Pichalf_star.Margin = New System.Windows.Forms.Padding(4)
        Me.Pichalf_star.Name = "Pichalf_star"
        Me.Pichalf_star.Size = New System.Drawing.Size(49, 44)
        Me.Pichalf_star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pichalf_star.TabIndex = 20021
        Me.Pichalf_star.TabStop = False
        Me.Pichalf_star.Visible = False
        '
        'Picfull_star
        '
        Me.Picfull_star.Location = New System.Drawing.Point(232, 117)
        Me.Picfull_star.Margin = New System.Windows.Forms.Padding(4)
        Me.Picfull_star.Name = "Picfull_star"
        Me.Picfull_star.Size = New System.Drawing.Size(49, 44)
        Me.Picfull_star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picfull_star.TabIndex = 20020
        Me.Picfull_star.TabStop = False
        Me.Picfull_star.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Khandevane", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(541, 212)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(135, 33)
        Me.TextBox2.TabIndex = 20016
        Me.TextBox2.Text = "85"
        Me.TextBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox2.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Check_review)
        Me.Panel2.Controls.Add(Me.BtnPrevious_question)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.BtnRebuilding)
        Me.Panel2.Controls.Add(Me.Btnexit)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 289)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(819, 81)
        Me.Panel2.TabIndex = 20025
        '
        'Check_review
        '
        Me.Check_review.AutoSize = True
        Me.Check_review.BackColor = System.Drawing.Color.Transparent
        Me.Check_review.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Check_review.Font = New System.Drawing.Font("B Nazanin", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Check_review.ForeColor = System.Drawing.Color.Red
        Me.Check_review.Location = New System.Drawing.Point(123, 33)
        Me.Check_review.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_review.Name = "Check_review"
        Me.Check_review.Size = New System.Drawing.Size(165, 46)
        Me.Check_review.TabIndex = 20048
        Me.Check_review.Text = "بعداً پاسخ میدهم"
        Me.Check_review.UseCompatibleTextRendering = True
        Me.Check_review.UseVisualStyleBackColor = False
        '
        'BtnPrevious_question
        '
        Me.BtnPrevious_question.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.BtnPrevious_question.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPrevious_question.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrevious_question.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPrevious_question.ForeColor = System.Drawing.Color.White
        Me.BtnPrevious_question.Location = New System.Drawing.Point(288, 33)
        Me.BtnPrevious_question.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPrevious_question.Name = "BtnPrevious_question"
        Me.BtnPrevious_question.Size = New System.Drawing.Size(108, 46)
        Me.BtnPrevious_question.TabIndex = 20045
        Me.BtnPrevious_question.Text = "سوال قبلی"
        Me.BtnPrevious_question.UseCompatibleTextRendering = True
        Me.BtnPrevious_question.UseVisualStyleBackColor = False
        '
        'BtnRebuilding
        '
        Me.BtnRebuilding.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.BtnRebuilding.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRebuilding.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRebuilding.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnRebuilding.ForeColor = System.Drawing.Color.White
        Me.BtnRebuilding.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRebuilding.Location = New System.Drawing.Point(504, 33)
        Me.BtnRebuilding.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRebuilding.Name = "BtnRebuilding"
        Me.BtnRebuilding.Size = New System.Drawing.Size(131, 46)
        Me.BtnRebuilding.TabIndex = 20041
        Me.BtnRebuilding.Text = "بازسازی سوال"
        Me.BtnRebuilding.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Btnnext_sel_rev)
        Me.Panel3.Controls.Add(Me.Btnpre_sel_rev)
        Me.Panel3.Controls.Add(Me.Txtall_question)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Txtnum_question)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(635, 33)
        Me.Panel3.TabIndex = 20024
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(106, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(142, 36)
        Me.Label1.TabIndex = 20042
        Me.Label1.Text = "مرور سوالات انتخابی"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Btnnext_sel_rev
        '
        Me.Btnnext_sel_rev.BackColor = System.Drawing.Color.White
        Me.Btnnext_sel_rev.Dock = System.Windows.Forms.DockStyle.Left
        Me.Btnnext_sel_rev.Enabled = False
        Me.Btnnext_sel_rev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnnext_sel_rev.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnnext_sel_rev.Location = New System.Drawing.Point(53, 0)
        Me.Btnnext_sel_rev.Margin = New System.Windows.Forms.Padding(4)
        Me.Btnnext_sel_rev.Name = "Btnnext_sel_rev"
        Me.Btnnext_sel_rev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnnext_sel_rev.Size = New System.Drawing.Size(53, 31)
        Me.Btnnext_sel_rev.TabIndex = 0
        Me.Btnnext_sel_rev.Text = ">"
        Me.Btnnext_sel_rev.UseVisualStyleBackColor = False
        '
        'Btnpre_sel_rev
        '
        Me.Btnpre_sel_rev.BackColor = System.Drawing.Color.White
        Me.Btnpre_sel_rev.Dock = System.Windows.Forms.DockStyle.Left
        Me.Btnpre_sel_rev.Enabled = False
        Me.Btnpre_sel_rev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnpre_sel_rev.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnpre_sel_rev.Location = New System.Drawing.Point(0, 0)
        Me.Btnpre_sel_rev.Margin = New System.Windows.Forms.Padding(4)
        Me.Btnpre_sel_rev.Name = "Btnpre_sel_rev"
        Me.Btnpre_sel_rev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnpre_sel_rev.Size = New System.Drawing.Size(53, 31)
        Me.Btnpre_sel_rev.TabIndex = 0
        Me.Btnpre_sel_rev.Text = "<"
        Me.Btnpre_sel_rev.UseVisualStyleBackColor = False
        '
        'Txtall_question
        '
        Me.Txtall_question.Dock = System.Windows.Forms.DockStyle.Right
        Me.Txtall_question.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Txtall_question.Location = New System.Drawing.Point(404, 0)
        Me.Txtall_question.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txtall_question.Name = "Txtall_question"
        Me.Txtall_question.Size = New System.Drawing.Size(85, 31)
        Me.Txtall_question.TabIndex = 20041
        Me.Txtall_question.Text = "0"
        Me.Txtall_question.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txtnum_question
        '
        Me.Txtnum_question.Dock = System.Windows.Forms.DockStyle.Right
        Me.Txtnum_question.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Txtnum_question.Location = New System.Drawing.Point(521, 0)
        Me.Txtnum_question.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txtnum_question.Name = "Txtnum_question"
        Me.Txtnum_question.Size = New System.Drawing.Size(56, 31)
        Me.Txtnum_question.TabIndex = 20041
        Me.Txtnum_question.Text = "0"
        Me.Txtnum_question.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Pg1)
        Me.Panel4.Controls.Add(Me.lbltime)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.Panel4.Location = New System.Drawing.Point(635, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(182, 79)
        Me.Panel4.TabIndex = 20025
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Txttime)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 33)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(180, 32)
        Me.Panel5.TabIndex = 20011
        '
        'Txttime
        '
        Me.Txttime.Dock = System.Windows.Forms.DockStyle.Right
        Me.Txttime.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Txttime.ForeColor = System.Drawing.Color.Red
        Me.Txttime.Location = New System.Drawing.Point(68, 0)
        Me.Txttime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txttime.Name = "Txttime"
        Me.Txttime.Size = New System.Drawing.Size(112, 32)
        Me.Txttime.TabIndex = 20041
        Me.Txttime.Text = "0"
        Me.Txttime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(197, 102)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(96, 31)
        Me.Label5.TabIndex = 20002
        Me.Label5.Text = "کد سوال :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        'Txtquestion
        '
        Me.Txtquestion.Location = New System.Drawing.Point(49, 240)
        Me.Txtquestion.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtquestion.Multiline = True
        Me.Txtquestion.Name = "Txtquestion"
        Me.Txtquestion.Size = New System.Drawing.Size(151, 27)
        Me.Txtquestion.TabIndex = 20035
        Me.Txtquestion.Visible = False
        '
        'TxtExamStartToken
        '
        Me.TxtExamStartToken.Location = New System.Drawing.Point(309, 241)
        Me.TxtExamStartToken.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExamStartToken.Name = "TxtExamStartToken"
        Me.TxtExamStartToken.Size = New System.Drawing.Size(96, 22)
        Me.TxtExamStartToken.TabIndex = 20026
        Me.TxtExamStartToken.Visible = False
        '
        'Txtmessage
        '
        Me.Txtmessage.Location = New System.Drawing.Point(205, 241)
        Me.Txtmessage.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtmessage.Name = "Txtmessage"
        Me.Txtmessage.Size = New System.Drawing.Size(95, 22)
        Me.Txtmessage.TabIndex = 20026
        Me.Txtmessage.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(63, 81)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(159, 116)
        Me.ListBox1.TabIndex = 20026
        Me.ListBox1.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(9, 209)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(92, 22)
        Me.RichTextBox1.TabIndex = 20027
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(168, 226)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(132, 22)
        Me.TextBox3.TabIndex = 20028
        Me.TextBox3.Visible = False
        '
        'TxtGoToRecord
        '
        Me.TxtGoToRecord.Location = New System.Drawing.Point(111, 194)
        Me.TxtGoToRecord.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGoToRecord.Name = "TxtGoToRecord"
        Me.TxtGoToRecord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtGoToRecord.Size = New System.Drawing.Size(189, 22)
        Me.TxtGoToRecord.TabIndex = 20029
        Me.TxtGoToRecord.Text = "    Action =""GoToRecord"""
        Me.TxtGoToRecord.Visible = False
        '
        'Txtmale_Female
        '
        Me.Txtmale_Female.Location = New System.Drawing.Point(148, 137)
        Me.Txtmale_Female.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtmale_Female.Name = "Txtmale_Female"
        Me.Txtmale_Female.Size = New System.Drawing.Size(132, 22)
        Me.Txtmale_Female.TabIndex = 20034
        Me.Txtmale_Female.Text = """male"";""female"""
        Me.Txtmale_Female.Visible = False
        '
        'txtPage_num
        '
        Me.txtPage_num.Location = New System.Drawing.Point(27, 226)
        Me.txtPage_num.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPage_num.Name = "txtPage_num"
        Me.txtPage_num.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPage_num.Size = New System.Drawing.Size(132, 22)
        Me.txtPage_num.TabIndex = 20013
        Me.txtPage_num.Text = "=""Page "" & [Page]"
        Me.txtPage_num.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Txtmoharat)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Btnminimize)
        Me.Panel1.Controls.Add(Me.TxtScore)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(819, 73)
        Me.Panel1.TabIndex = 20005
        '
        'Txtmoharat
        '
        Me.Txtmoharat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtmoharat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtmoharat.Location = New System.Drawing.Point(56, 0)
        Me.Txtmoharat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txtmoharat.Name = "Txtmoharat"
        Me.Txtmoharat.Size = New System.Drawing.Size(648, 71)
        Me.Txtmoharat.TabIndex = 20024
        Me.Txtmoharat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Image = My.Resources.Resources.Untitled111
        Me.PictureBox2.Location = New System.Drawing.Point(704, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(113, 71)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 20025
        Me.PictureBox2.TabStop = False
        '
        'Btnminimize
        '
        Me.Btnminimize.Dock = System.Windows.Forms.DockStyle.Left
        Me.Btnminimize.FlatAppearance.BorderSize = 0
        Me.Btnminimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btnminimize.Image = My.Resources.Resources.minimize
        Me.Btnminimize.Location = New System.Drawing.Point(0, 0)
        Me.Btnminimize.Margin = New System.Windows.Forms.Padding(4)
        Me.Btnminimize.Name = "Btnminimize"
        Me.Btnminimize.Size = New System.Drawing.Size(56, 71)
        Me.Btnminimize.TabIndex = 20035
        Me.Btnminimize.UseVisualStyleBackColor = True
        '
        'TxtScore
        '
        Me.TxtScore.Location = New System.Drawing.Point(127, 26)
        Me.TxtScore.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtScore.Name = "TxtScore"
        Me.TxtScore.Size = New System.Drawing.Size(132, 22)
        Me.TxtScore.TabIndex = 20047
        Me.TxtScore.Visible = False
        '
        'Btnhelp
        '
        Me.Btnhelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btnhelp.Image = My.Resources.Resources.question
        Me.Btnhelp.Location = New System.Drawing.Point(141, 206)
        Me.Btnhelp.Margin = New System.Windows.Forms.Padding(4)
        Me.Btnhelp.Name = "Btnhelp"
        Me.Btnhelp.Size = New System.Drawing.Size(56, 39)
        Me.Btnhelp.TabIndex = 20036
        Me.Btnhelp.UseVisualStyleBackColor = True
        Me.Btnhelp.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Khandevane", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(49, 110)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 39)
        Me.Button2.TabIndex = 20035
        Me.Button2.Text = "ثبت مشکل در سوال"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Txtrowcount
        '
        Me.Txtrowcount.Location = New System.Drawing.Point(205, 209)
        Me.Txtrowcount.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtrowcount.Name = "Txtrowcount"
        Me.Txtrowcount.Size = New System.Drawing.Size(132, 22)
        Me.Txtrowcount.TabIndex = 20036
        Me.Txtrowcount.Visible = False
        '
        'Txtstandard_id
        '
        Me.Txtstandard_id.Location = New System.Drawing.Point(205, 169)
        Me.Txtstandard_id.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtstandard_id.Name = "Txtstandard_id"
        Me.Txtstandard_id.Size = New System.Drawing.Size(132, 22)
        Me.Txtstandard_id.TabIndex = 20037
        Me.Txtstandard_id.Visible = False
        '
        'Txtid_test
        '
        Me.Txtid_test.Location = New System.Drawing.Point(263, 172)
        Me.Txtid_test.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtid_test.Name = "Txtid_test"
        Me.Txtid_test.Size = New System.Drawing.Size(132, 22)
        Me.Txtid_test.TabIndex = 20038
        Me.Txtid_test.Visible = False
        '
        'TxtIdFactor
        '
        Me.TxtIdFactor.Location = New System.Drawing.Point(347, 166)
        Me.TxtIdFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtIdFactor.Name = "TxtIdFactor"
        Me.TxtIdFactor.Size = New System.Drawing.Size(73, 22)
        Me.TxtIdFactor.TabIndex = 20040
        Me.TxtIdFactor.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 5000
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(400, 207)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 20041
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(400, 169)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(132, 22)
        Me.TextBox4.TabIndex = 20042
        Me.TextBox4.Visible = False
        '
        'TxtNum_questions
        '
        Me.TxtNum_questions.Location = New System.Drawing.Point(543, 132)
        Me.TxtNum_questions.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNum_questions.Name = "TxtNum_questions"
        Me.TxtNum_questions.Size = New System.Drawing.Size(132, 22)
        Me.TxtNum_questions.TabIndex = 20043
        Me.TxtNum_questions.Visible = False
        '
        'Txtid_skill
        '
        Me.Txtid_skill.Location = New System.Drawing.Point(543, 169)
        Me.Txtid_skill.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtid_skill.Name = "Txtid_skill"
        Me.Txtid_skill.Size = New System.Drawing.Size(132, 22)
        Me.Txtid_skill.TabIndex = 20043
        Me.Txtid_skill.Visible = False
        '
        'Txtquestion_number
        '
        Me.Txtquestion_number.BackColor = System.Drawing.Color.YellowGreen
        Me.Txtquestion_number.Location = New System.Drawing.Point(404, 100)
        Me.Txtquestion_number.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtquestion_number.Name = "Txtquestion_number"
        Me.Txtquestion_number.Size = New System.Drawing.Size(132, 22)
        Me.Txtquestion_number.TabIndex = 20044
        Me.Txtquestion_number.Visible = False
        '
        'Grid_review_q
        '
        Me.Grid_review_q.AllowUserToAddRows = False
        Me.Grid_review_q.AllowUserToDeleteRows = False
        Me.Grid_review_q.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_review_q.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column6})
        Me.Grid_review_q.Location = New System.Drawing.Point(63, 169)
        Me.Grid_review_q.Margin = New System.Windows.Forms.Padding(4)
        Me.Grid_review_q.Name = "Grid_review_q"
        Me.Grid_review_q.ReadOnly = True
        Me.Grid_review_q.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Grid_review_q.Size = New System.Drawing.Size(291, 87)
        Me.Grid_review_q.TabIndex = 20048
        Me.Grid_review_q.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "question_number"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Question"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Txtquestion_number_reviw
        '
        Me.Txtquestion_number_reviw.BackColor = System.Drawing.Color.Yellow
        Me.Txtquestion_number_reviw.Location = New System.Drawing.Point(367, 257)
        Me.Txtquestion_number_reviw.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtquestion_number_reviw.Name = "Txtquestion_number_reviw"
        Me.Txtquestion_number_reviw.Size = New System.Drawing.Size(132, 22)
        Me.Txtquestion_number_reviw.TabIndex = 20049
        Me.Txtquestion_number_reviw.Text = "0"
        Me.Txtquestion_number_reviw.Visible = False
        '
        'Txttime_test
        '
        Me.Txttime_test.Location = New System.Drawing.Point(677, 84)
        Me.Txttime_test.Margin = New System.Windows.Forms.Padding(4)
        Me.Txttime_test.Name = "Txttime_test"
        Me.Txttime_test.Size = New System.Drawing.Size(132, 22)
        Me.Txttime_test.TabIndex = 20050
        Me.Txttime_test.Visible = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TrackBar1.Location = New System.Drawing.Point(763, 73)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.RightToLeftLayout = True
        Me.TrackBar1.Size = New System.Drawing.Size(56, 216)
        Me.TrackBar1.TabIndex = 20052
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'TxtQuestion_level
        '
        Me.TxtQuestion_level.Location = New System.Drawing.Point(447, 172)
        Me.TxtQuestion_level.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtQuestion_level.Name = "TxtQuestion_level"
        Me.TxtQuestion_level.Size = New System.Drawing.Size(132, 22)
        Me.TxtQuestion_level.TabIndex = 20053
        Me.TxtQuestion_level.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column8})
        Me.DataGridView1.Location = New System.Drawing.Point(63, 137)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DataGridView1.Size = New System.Drawing.Size(675, 142)
        Me.DataGridView1.TabIndex = 20040
        Me.DataGridView1.Visible = False
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "id"
        Me.Column7.HeaderText = "id"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Question_code"
        Me.Column1.HeaderText = "Question_code"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Question"
        Me.Column2.HeaderText = "Question"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "Correct_answer"
        Me.Column3.HeaderText = "Correct_answer"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Wrong_answer"
        Me.Column4.HeaderText = "Wrong_answer"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "review"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "See_question"
        Me.Column8.HeaderText = "See_question"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Txtmatnques
        '
        Me.Txtmatnques.BackColor = System.Drawing.SystemColors.Control
        Me.Txtmatnques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtmatnques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtmatnques.Location = New System.Drawing.Point(0, 73)
        Me.Txtmatnques.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txtmatnques.Name = "Txtmatnques"
        Me.Txtmatnques.Size = New System.Drawing.Size(763, 216)
        Me.Txtmatnques.TabIndex = 20048
        Me.Txtmatnques.UseCompatibleTextRendering = True
        '
        'Frmaz_amali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(819, 370)
        Me.ControlBox = False
        Me.Controls.Add(Me.Txtmatnques)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Txttime_test)
        Me.Controls.Add(Me.Txtquestion_number_reviw)
        Me.Controls.Add(Me.Grid_review_q)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Txtid_skill)
        Me.Controls.Add(Me.TxtNum_questions)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Btnhelp)
        Me.Controls.Add(Me.Txtquestion)
        Me.Controls.Add(Me.TxtIdFactor)
        Me.Controls.Add(Me.Txtmessage)
        Me.Controls.Add(Me.TxtExamStartToken)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Picstar4)
        Me.Controls.Add(Me.Picstar3)
        Me.Controls.Add(Me.Picstar2)
        Me.Controls.Add(Me.Picstar1)
        Me.Controls.Add(Me.Txtstandard_id)
        Me.Controls.Add(Me.Txtrowcount)
        Me.Controls.Add(Me.Txtdares)
        Me.Controls.Add(Me.txtPage_num)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Txtmale_Female)
        Me.Controls.Add(Me.TxtGoToRecord)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Picoff_star)
        Me.Controls.Add(Me.Pichalf_star)
        Me.Controls.Add(Me.Picfull_star)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TxtQuestion_level)
        Me.Controls.Add(Me.Txtid_test)
        Me.Controls.Add(Me.txtnum)
        Me.Controls.Add(Me.Txtquestion_number)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Frmaz_amali"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "آزمونساز هنرجو"
        Me.TopMost = True
        CType(Me.Picstar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picstar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picstar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picstar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picoff_star, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pichalf_star, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picfull_star, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_review_q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
