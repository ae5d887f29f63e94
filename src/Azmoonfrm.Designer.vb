<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Azmoonfrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Azmoonfrm))
        Me.Txtdares = New System.Windows.Forms.ComboBox()
        Me.Txtcode_dares = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txttime_test = New System.Windows.Forms.TextBox()
        Me.Txtid_test = New System.Windows.Forms.TextBox()
        Me.Txtquestion_number = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Btnnext_all = New System.Windows.Forms.Button()
        Me.Btnfilrt_all = New System.Windows.Forms.Button()
        Me.Btnpre_all = New System.Windows.Forms.Button()
        Me.Btnlast_all = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Btnpre_sel_rev = New System.Windows.Forms.Button()
        Me.Btnnext_sel_rev = New System.Windows.Forms.Button()
        Me.Btnlast_sel_rev = New System.Windows.Forms.Button()
        Me.Btnfirst_sel_rev = New System.Windows.Forms.Button()
        Me.Txtms = New System.Windows.Forms.TextBox()
        Me.Check_review = New System.Windows.Forms.CheckBox()
        Me.TxtNum_questions = New System.Windows.Forms.TextBox()
        Me.Txtid_skill = New System.Windows.Forms.TextBox()
        Me.Grid_Question = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtQuestion = New System.Windows.Forms.RichTextBox()
        Me.op1 = New System.Windows.Forms.RadioButton()
        Me.op2 = New System.Windows.Forms.RadioButton()
        Me.op3 = New System.Windows.Forms.RadioButton()
        Me.op4 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtScore = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Txttime = New System.Windows.Forms.Label()
        Me.lbltime = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Pg1 = New System.Windows.Forms.ProgressBar()
        Me.Butnextans = New System.Windows.Forms.Button()
        Me.BtnPrevious_question = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BtnEnd_test = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Txtall_question = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txtnum_question = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txtskill = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Grid_Question, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txtdares
        '
        Me.Txtdares.BackColor = System.Drawing.Color.White
        Me.Txtdares.Enabled = False
        Me.Txtdares.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtdares.FormattingEnabled = True
        Me.Txtdares.Location = New System.Drawing.Point(393, 46)
        Me.Txtdares.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtdares.Name = "Txtdares"
        Me.Txtdares.Size = New System.Drawing.Size(256, 33)
        Me.Txtdares.TabIndex = 0
        Me.Txtdares.Visible = False
        '
        'Txtcode_dares
        '
        Me.Txtcode_dares.Location = New System.Drawing.Point(184, 43)
        Me.Txtcode_dares.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtcode_dares.Name = "Txtcode_dares"
        Me.Txtcode_dares.Size = New System.Drawing.Size(132, 22)
        Me.Txtcode_dares.TabIndex = 156
        Me.Txtcode_dares.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1505, 110)
        Me.Panel2.TabIndex = 157
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Khandevane", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Transparent
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1505, 110)
        Me.Label16.TabIndex = 144
        Me.Label16.Text = "آزمون تئوری"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.UseCompatibleTextRendering = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Txttime_test)
        Me.GroupBox1.Controls.Add(Me.Txtid_test)
        Me.GroupBox1.Controls.Add(Me.Txtquestion_number)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.Txtms)
        Me.GroupBox1.Controls.Add(Me.Check_review)
        Me.GroupBox1.Controls.Add(Me.TxtNum_questions)
        Me.GroupBox1.Controls.Add(Me.Txtid_skill)
        Me.GroupBox1.Controls.Add(Me.Grid_Question)
        Me.GroupBox1.Controls.Add(Me.TxtQuestion)
        Me.GroupBox1.Controls.Add(Me.op1)
        Me.GroupBox1.Controls.Add(Me.op2)
        Me.GroupBox1.Controls.Add(Me.op3)
        Me.GroupBox1.Controls.Add(Me.op4)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 110)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1505, 695)
        Me.GroupBox1.TabIndex = 190
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "سوال"
        Me.GroupBox1.UseCompatibleTextRendering = True
        '
        'Txttime_test
        '
        Me.Txttime_test.Location = New System.Drawing.Point(555, 117)
        Me.Txttime_test.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txttime_test.Name = "Txttime_test"
        Me.Txttime_test.Size = New System.Drawing.Size(132, 30)
        Me.Txttime_test.TabIndex = 196
        Me.Txttime_test.Visible = False
        '
        'Txtid_test
        '
        Me.Txtid_test.Location = New System.Drawing.Point(607, 384)
        Me.Txtid_test.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtid_test.Name = "Txtid_test"
        Me.Txtid_test.Size = New System.Drawing.Size(132, 30)
        Me.Txtid_test.TabIndex = 195
        Me.Txtid_test.Visible = False
        '
        'Txtquestion_number
        '
        Me.Txtquestion_number.Location = New System.Drawing.Point(352, 519)
        Me.Txtquestion_number.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtquestion_number.Name = "Txtquestion_number"
        Me.Txtquestion_number.Size = New System.Drawing.Size(132, 30)
        Me.Txtquestion_number.TabIndex = 194
        Me.Txtquestion_number.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GroupBox5.Controls.Add(Me.Btnnext_all)
        Me.GroupBox5.Controls.Add(Me.Btnfilrt_all)
        Me.GroupBox5.Controls.Add(Me.Btnpre_all)
        Me.GroupBox5.Controls.Add(Me.Btnlast_all)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(273, 441)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(241, 71)
        Me.GroupBox5.TabIndex = 182
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "مرور تمام سوالات از ابتدا"
        Me.GroupBox5.Visible = False
        '
        'Btnnext_all
        '
        Me.Btnnext_all.BackColor = System.Drawing.Color.White
        Me.Btnnext_all.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnnext_all.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnnext_all.Location = New System.Drawing.Point(120, 26)
        Me.Btnnext_all.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnnext_all.Name = "Btnnext_all"
        Me.Btnnext_all.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnnext_all.Size = New System.Drawing.Size(53, 41)
        Me.Btnnext_all.TabIndex = 3
        Me.Btnnext_all.Text = ">"
        Me.Btnnext_all.UseVisualStyleBackColor = False
        '
        'Btnfilrt_all
        '
        Me.Btnfilrt_all.BackColor = System.Drawing.Color.White
        Me.Btnfilrt_all.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnfilrt_all.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnfilrt_all.Location = New System.Drawing.Point(8, 26)
        Me.Btnfilrt_all.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnfilrt_all.Name = "Btnfilrt_all"
        Me.Btnfilrt_all.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnfilrt_all.Size = New System.Drawing.Size(53, 41)
        Me.Btnfilrt_all.TabIndex = 2
        Me.Btnfilrt_all.Text = "|<"
        Me.Btnfilrt_all.UseVisualStyleBackColor = False
        '
        'Btnpre_all
        '
        Me.Btnpre_all.BackColor = System.Drawing.Color.White
        Me.Btnpre_all.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnpre_all.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnpre_all.Location = New System.Drawing.Point(65, 26)
        Me.Btnpre_all.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnpre_all.Name = "Btnpre_all"
        Me.Btnpre_all.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnpre_all.Size = New System.Drawing.Size(53, 41)
        Me.Btnpre_all.TabIndex = 4
        Me.Btnpre_all.Text = "<"
        Me.Btnpre_all.UseVisualStyleBackColor = False
        '
        'Btnlast_all
        '
        Me.Btnlast_all.BackColor = System.Drawing.Color.White
        Me.Btnlast_all.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnlast_all.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnlast_all.Location = New System.Drawing.Point(179, 26)
        Me.Btnlast_all.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnlast_all.Name = "Btnlast_all"
        Me.Btnlast_all.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnlast_all.Size = New System.Drawing.Size(53, 41)
        Me.Btnlast_all.TabIndex = 1
        Me.Btnlast_all.Text = ">|"
        Me.Btnlast_all.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GroupBox4.Controls.Add(Me.Btnpre_sel_rev)
        Me.GroupBox4.Controls.Add(Me.Btnnext_sel_rev)
        Me.GroupBox4.Controls.Add(Me.Btnlast_sel_rev)
        Me.GroupBox4.Controls.Add(Me.Btnfirst_sel_rev)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(16, 441)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(249, 71)
        Me.GroupBox4.TabIndex = 181
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "مرور سوالات انتخابی"
        Me.GroupBox4.Visible = False
        '
        'Btnpre_sel_rev
        '
        Me.Btnpre_sel_rev.BackColor = System.Drawing.Color.White
        Me.Btnpre_sel_rev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnpre_sel_rev.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnpre_sel_rev.Location = New System.Drawing.Point(65, 26)
        Me.Btnpre_sel_rev.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnpre_sel_rev.Name = "Btnpre_sel_rev"
        Me.Btnpre_sel_rev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnpre_sel_rev.Size = New System.Drawing.Size(53, 41)
        Me.Btnpre_sel_rev.TabIndex = 0
        Me.Btnpre_sel_rev.Text = "<"
        Me.Btnpre_sel_rev.UseVisualStyleBackColor = False
        '
        'Btnnext_sel_rev
        '
        Me.Btnnext_sel_rev.BackColor = System.Drawing.Color.White
        Me.Btnnext_sel_rev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnnext_sel_rev.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnnext_sel_rev.Location = New System.Drawing.Point(127, 26)
        Me.Btnnext_sel_rev.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnnext_sel_rev.Name = "Btnnext_sel_rev"
        Me.Btnnext_sel_rev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnnext_sel_rev.Size = New System.Drawing.Size(53, 41)
        Me.Btnnext_sel_rev.TabIndex = 0
        Me.Btnnext_sel_rev.Text = ">"
        Me.Btnnext_sel_rev.UseVisualStyleBackColor = False
        '
        'Btnlast_sel_rev
        '
        Me.Btnlast_sel_rev.BackColor = System.Drawing.Color.White
        Me.Btnlast_sel_rev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnlast_sel_rev.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnlast_sel_rev.Location = New System.Drawing.Point(184, 26)
        Me.Btnlast_sel_rev.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnlast_sel_rev.Name = "Btnlast_sel_rev"
        Me.Btnlast_sel_rev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnlast_sel_rev.Size = New System.Drawing.Size(53, 41)
        Me.Btnlast_sel_rev.TabIndex = 0
        Me.Btnlast_sel_rev.Text = ">|"
        Me.Btnlast_sel_rev.UseVisualStyleBackColor = False
        '
        'Btnfirst_sel_rev
        '
        Me.Btnfirst_sel_rev.BackColor = System.Drawing.Color.White
        Me.Btnfirst_sel_rev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnfirst_sel_rev.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Btnfirst_sel_rev.Location = New System.Drawing.Point(4, 26)
        Me.Btnfirst_sel_rev.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btnfirst_sel_rev.Name = "Btnfirst_sel_rev"
        Me.Btnfirst_sel_rev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btnfirst_sel_rev.Size = New System.Drawing.Size(53, 41)
        Me.Btnfirst_sel_rev.TabIndex = 0
        Me.Btnfirst_sel_rev.Text = "|<"
        Me.Btnfirst_sel_rev.UseVisualStyleBackColor = False
        '
        'Txtms
        '
        Me.Txtms.Location = New System.Drawing.Point(352, 566)
        Me.Txtms.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtms.Name = "Txtms"
        Me.Txtms.Size = New System.Drawing.Size(132, 30)
        Me.Txtms.TabIndex = 193
        Me.Txtms.Visible = False
        '
        'Check_review
        '
        Me.Check_review.AutoSize = True
        Me.Check_review.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Check_review.Font = New System.Drawing.Font("Khandevane", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Check_review.ForeColor = System.Drawing.Color.Red
        Me.Check_review.Location = New System.Drawing.Point(523, 539)
        Me.Check_review.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Check_review.Name = "Check_review"
        Me.Check_review.Size = New System.Drawing.Size(143, 32)
        Me.Check_review.TabIndex = 188
        Me.Check_review.Text = "بعداً پاسخ میدهم"
        Me.Check_review.UseVisualStyleBackColor = False
        Me.Check_review.Visible = False
        '
        'TxtNum_questions
        '
        Me.TxtNum_questions.Location = New System.Drawing.Point(607, 293)
        Me.TxtNum_questions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNum_questions.Name = "TxtNum_questions"
        Me.TxtNum_questions.Size = New System.Drawing.Size(132, 30)
        Me.TxtNum_questions.TabIndex = 192
        Me.TxtNum_questions.Visible = False
        '
        'Txtid_skill
        '
        Me.Txtid_skill.Location = New System.Drawing.Point(607, 340)
        Me.Txtid_skill.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txtid_skill.Name = "Txtid_skill"
        Me.Txtid_skill.Size = New System.Drawing.Size(132, 30)
        Me.Txtid_skill.TabIndex = 191
        Me.Txtid_skill.Visible = False
        '
        'Grid_Question
        '
        Me.Grid_Question.AllowUserToAddRows = False
        Me.Grid_Question.AllowUserToDeleteRows = False
        Me.Grid_Question.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_Question.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        Me.Grid_Question.Location = New System.Drawing.Point(53, 194)
        Me.Grid_Question.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Grid_Question.Name = "Grid_Question"
        Me.Grid_Question.ReadOnly = True
        Me.Grid_Question.Size = New System.Drawing.Size(1317, 185)
        Me.Grid_Question.TabIndex = 190
        Me.Grid_Question.Visible = False
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "id"
        Me.Column1.HeaderText = "id"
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
        Me.Column3.DataPropertyName = "op1"
        Me.Column3.HeaderText = "op1"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "op2"
        Me.Column4.HeaderText = "op2"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "op3"
        Me.Column5.HeaderText = "op3"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "op4"
        Me.Column6.HeaderText = "op4"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "correct_ans"
        Me.Column7.HeaderText = "correct_ans"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "User_response"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "review"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'TxtQuestion
        '
        Me.TxtQuestion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQuestion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtQuestion.Font = New System.Drawing.Font("B Nazanin", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQuestion.Location = New System.Drawing.Point(4, 64)
        Me.TxtQuestion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtQuestion.Name = "TxtQuestion"
        Me.TxtQuestion.ReadOnly = True
        Me.TxtQuestion.Size = New System.Drawing.Size(1497, 360)
        Me.TxtQuestion.TabIndex = 189
        Me.TxtQuestion.Text = ""
        '
        'op1
        '
        Me.op1.BackColor = System.Drawing.Color.Transparent
        Me.op1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.op1.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.op1.ForeColor = System.Drawing.Color.Black
        Me.op1.Location = New System.Drawing.Point(4, 424)
        Me.op1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.op1.Name = "op1"
        Me.op1.Size = New System.Drawing.Size(1497, 49)
        Me.op1.TabIndex = 24
        Me.op1.UseCompatibleTextRendering = True
        Me.op1.UseVisualStyleBackColor = False
        '
        'op2
        '
        Me.op2.BackColor = System.Drawing.Color.Transparent
        Me.op2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.op2.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.op2.ForeColor = System.Drawing.Color.Black
        Me.op2.Location = New System.Drawing.Point(4, 473)
        Me.op2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.op2.Name = "op2"
        Me.op2.Size = New System.Drawing.Size(1497, 49)
        Me.op2.TabIndex = 25
        Me.op2.UseCompatibleTextRendering = True
        Me.op2.UseVisualStyleBackColor = False
        '
        'op3
        '
        Me.op3.BackColor = System.Drawing.Color.Transparent
        Me.op3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.op3.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.op3.ForeColor = System.Drawing.Color.Black
        Me.op3.Location = New System.Drawing.Point(4, 522)
        Me.op3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.op3.Name = "op3"
        Me.op3.Size = New System.Drawing.Size(1497, 49)
        Me.op3.TabIndex = 26
        Me.op3.UseCompatibleTextRendering = True
        Me.op3.UseVisualStyleBackColor = False
        '
        'op4
        '
        Me.op4.BackColor = System.Drawing.Color.Transparent
        Me.op4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.op4.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.op4.ForeColor = System.Drawing.Color.Black
        Me.op4.Location = New System.Drawing.Point(4, 571)
        Me.op4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.op4.Name = "op4"
        Me.op4.Size = New System.Drawing.Size(1497, 49)
        Me.op4.TabIndex = 27
        Me.op4.UseCompatibleTextRendering = True
        Me.op4.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel1.Controls.Add(Me.TxtScore)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Butnextans)
        Me.Panel1.Controls.Add(Me.BtnPrevious_question)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.BtnEnd_test)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 620)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1497, 71)
        Me.Panel1.TabIndex = 187
        '
        'TxtScore
        '
        Me.TxtScore.Location = New System.Drawing.Point(603, 11)
        Me.TxtScore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtScore.Name = "TxtScore"
        Me.TxtScore.Size = New System.Drawing.Size(132, 30)
        Me.TxtScore.TabIndex = 20046
        Me.TxtScore.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Txttime)
        Me.Panel3.Controls.Add(Me.lbltime)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Pg1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(1004, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(493, 71)
        Me.Panel3.TabIndex = 20045
        '
        'Txttime
        '
        Me.Txttime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txttime.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Txttime.ForeColor = System.Drawing.Color.Red
        Me.Txttime.Location = New System.Drawing.Point(124, 0)
        Me.Txttime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txttime.Name = "Txttime"
        Me.Txttime.Size = New System.Drawing.Size(200, 55)
        Me.Txttime.TabIndex = 20045
        Me.Txttime.Text = "0"
        Me.Txttime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Txttime.UseCompatibleTextRendering = True
        '
        'lbltime
        '
        Me.lbltime.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbltime.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbltime.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbltime.Location = New System.Drawing.Point(324, 0)
        Me.lbltime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbltime.Name = "lbltime"
        Me.lbltime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbltime.Size = New System.Drawing.Size(169, 55)
        Me.lbltime.TabIndex = 20042
        Me.lbltime.Text = "زمان باقیمانده"
        Me.lbltime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltime.UseCompatibleTextRendering = True
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 55)
        Me.Label11.TabIndex = 20044
        Me.Label11.Text = "0%"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.UseCompatibleTextRendering = True
        '
        'Pg1
        '
        Me.Pg1.BackColor = System.Drawing.Color.White
        Me.Pg1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pg1.Location = New System.Drawing.Point(0, 55)
        Me.Pg1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Pg1.Name = "Pg1"
        Me.Pg1.Size = New System.Drawing.Size(493, 16)
        Me.Pg1.TabIndex = 20043
        Me.Pg1.Tag = ""
        '
        'Butnextans
        '
        Me.Butnextans.BackColor = System.Drawing.Color.Transparent
        Me.Butnextans.Dock = System.Windows.Forms.DockStyle.Left
        Me.Butnextans.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Butnextans.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Butnextans.Location = New System.Drawing.Point(397, 0)
        Me.Butnextans.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Butnextans.Name = "Butnextans"
        Me.Butnextans.Size = New System.Drawing.Size(165, 71)
        Me.Butnextans.TabIndex = 28
        Me.Butnextans.Text = "سوال بعدی"
        Me.Butnextans.UseCompatibleTextRendering = True
        Me.Butnextans.UseVisualStyleBackColor = False
        '
        'BtnPrevious_question
        '
        Me.BtnPrevious_question.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPrevious_question.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrevious_question.Location = New System.Drawing.Point(232, 0)
        Me.BtnPrevious_question.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnPrevious_question.Name = "BtnPrevious_question"
        Me.BtnPrevious_question.Size = New System.Drawing.Size(165, 71)
        Me.BtnPrevious_question.TabIndex = 195
        Me.BtnPrevious_question.Text = "سوال قبلی"
        Me.BtnPrevious_question.UseCompatibleTextRendering = True
        Me.BtnPrevious_question.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(447, 22)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 25)
        Me.Label10.TabIndex = 44
        Me.Label10.Visible = False
        '
        'BtnEnd_test
        '
        Me.BtnEnd_test.BackColor = System.Drawing.Color.Aqua
        Me.BtnEnd_test.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnEnd_test.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BtnEnd_test.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEnd_test.Font = New System.Drawing.Font("Khandevane", 14.25!)
        Me.BtnEnd_test.ForeColor = System.Drawing.Color.Red
        Me.BtnEnd_test.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEnd_test.Location = New System.Drawing.Point(0, 0)
        Me.BtnEnd_test.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnEnd_test.Name = "BtnEnd_test"
        Me.BtnEnd_test.Size = New System.Drawing.Size(232, 71)
        Me.BtnEnd_test.TabIndex = 29
        Me.BtnEnd_test.Text = " خروج و پایان آزمون"
        Me.BtnEnd_test.UseCompatibleTextRendering = True
        Me.BtnEnd_test.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Coral
        Me.Panel6.Controls.Add(Me.Txtall_question)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.Txtnum_question)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.Txtskill)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Panel6.Location = New System.Drawing.Point(4, 27)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1497, 37)
        Me.Panel6.TabIndex = 188
        '
        'Txtall_question
        '
        Me.Txtall_question.AutoSize = True
        Me.Txtall_question.Dock = System.Windows.Forms.DockStyle.Right
        Me.Txtall_question.Location = New System.Drawing.Point(1174, 0)
        Me.Txtall_question.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txtall_question.Name = "Txtall_question"
        Me.Txtall_question.Size = New System.Drawing.Size(26, 44)
        Me.Txtall_question.TabIndex = 197
        Me.Txtall_question.Text = "00"
        Me.Txtall_question.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(1200, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 44)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "تعداد کل سوالات :"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Txtnum_question
        '
        Me.Txtnum_question.AutoSize = True
        Me.Txtnum_question.Dock = System.Windows.Forms.DockStyle.Right
        Me.Txtnum_question.Location = New System.Drawing.Point(1361, 0)
        Me.Txtnum_question.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txtnum_question.Name = "Txtnum_question"
        Me.Txtnum_question.Size = New System.Drawing.Size(17, 44)
        Me.Txtnum_question.TabIndex = 196
        Me.Txtnum_question.Text = "1"
        Me.Txtnum_question.UseCompatibleTextRendering = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 44)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "مهارت :"
        Me.Label14.UseCompatibleTextRendering = True
        '
        'Txtskill
        '
        Me.Txtskill.AutoSize = True
        Me.Txtskill.Dock = System.Windows.Forms.DockStyle.Left
        Me.Txtskill.Location = New System.Drawing.Point(0, 0)
        Me.Txtskill.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Txtskill.Name = "Txtskill"
        Me.Txtskill.Size = New System.Drawing.Size(0, 41)
        Me.Txtskill.TabIndex = 196
        Me.Txtskill.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(1378, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 44)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "سوال شماره :"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 5000
        '
        'Azmoonfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(1505, 805)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Txtcode_dares)
        Me.Controls.Add(Me.Txtdares)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "Azmoonfrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "آزمون ساز هنرجو"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Grid_Question, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txtdares As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Txtcode_dares As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents op4 As System.Windows.Forms.RadioButton
    Friend WithEvents op3 As System.Windows.Forms.RadioButton
    Friend WithEvents op2 As System.Windows.Forms.RadioButton
    Friend WithEvents op1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Butnextans As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Btnnext_all As System.Windows.Forms.Button
    Friend WithEvents Btnfilrt_all As System.Windows.Forms.Button
    Friend WithEvents Btnpre_all As System.Windows.Forms.Button
    Friend WithEvents Btnlast_all As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Btnpre_sel_rev As System.Windows.Forms.Button
    Friend WithEvents Btnnext_sel_rev As System.Windows.Forms.Button
    Friend WithEvents Btnlast_sel_rev As System.Windows.Forms.Button
    Friend WithEvents Btnfirst_sel_rev As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnEnd_test As System.Windows.Forms.Button
    Friend WithEvents Check_review As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtQuestion As System.Windows.Forms.RichTextBox
    Friend WithEvents Grid_Question As System.Windows.Forms.DataGridView
    Friend WithEvents Txtid_skill As System.Windows.Forms.TextBox
    Friend WithEvents TxtNum_questions As System.Windows.Forms.TextBox
    Friend WithEvents Txttime As System.Windows.Forms.Label
    Friend WithEvents Pg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbltime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Txtms As System.Windows.Forms.TextBox
    Friend WithEvents Txtquestion_number As System.Windows.Forms.TextBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnPrevious_question As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TxtScore As System.Windows.Forms.TextBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Txtid_test As System.Windows.Forms.TextBox
    Friend WithEvents Txtskill As System.Windows.Forms.Label
    Friend WithEvents Txtall_question As System.Windows.Forms.Label
    Friend WithEvents Txtnum_question As System.Windows.Forms.Label
    Friend WithEvents Txttime_test As System.Windows.Forms.TextBox
End Class
