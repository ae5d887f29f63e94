<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStudent_exam_history_Theoretical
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Txtid_test = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Btnexport_excel = New System.Windows.Forms.Button()
        Me.TxtTest_type = New System.Windows.Forms.TextBox()
        Me.Txtid_skill = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtWrong_answer = New System.Windows.Forms.TextBox()
        Me.TxtCorrect_answer = New System.Windows.Forms.TextBox()
        Me.Txtscore = New System.Windows.Forms.TextBox()
        Me.Txtfull_name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txtselected_skill = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txttype_test = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txtdate_test = New System.Windows.Forms.TextBox()
        Me.Txttime_test = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(4, 36)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1543, 395)
        Me.DataGridView1.TabIndex = 0
        '
        'Column4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.HeaderText = "ردیف"
        Me.Column4.MinimumWidth = 6
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 50
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column1.DataPropertyName = "Question"
        Me.Column1.HeaderText = "سوال"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "op1"
        Me.Column2.HeaderText = "گزینه 1"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 125
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "op2"
        Me.Column3.HeaderText = "گزینه 2"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 125
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "op3"
        Me.Column5.HeaderText = "گزینه 3"
        Me.Column5.MinimumWidth = 6
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 125
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "op4"
        Me.Column6.HeaderText = "گزینه 4"
        Me.Column6.MinimumWidth = 6
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 125
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column7.DataPropertyName = "correct_ans"
        Me.Column7.HeaderText = "پاسخ صحیح"
        Me.Column7.MinimumWidth = 6
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 127
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column8.DataPropertyName = "User_Ans"
        Me.Column8.HeaderText = "پاسخ فراگیر"
        Me.Column8.MinimumWidth = 6
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 126
        '
        'Txtid_test
        '
        Me.Txtid_test.Location = New System.Drawing.Point(549, 234)
        Me.Txtid_test.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtid_test.Name = "Txtid_test"
        Me.Txtid_test.Size = New System.Drawing.Size(132, 39)
        Me.Txtid_test.TabIndex = 1
        Me.Txtid_test.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.CadetBlue
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(1551, 44)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "جزئیات آزمون"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.UseCompatibleTextRendering = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Txtid_test)
        Me.GroupBox1.Controls.Add(Me.TxtTest_type)
        Me.GroupBox1.Controls.Add(Me.Txtid_skill)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 179)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(1551, 488)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "سوالات"
        Me.GroupBox1.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Btnexport_excel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 431)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1543, 53)
        Me.Panel1.TabIndex = 3
        '
        'Btnexport_excel
        '
        Me.Btnexport_excel.Dock = System.Windows.Forms.DockStyle.Left
        Me.Btnexport_excel.Location = New System.Drawing.Point(0, 0)
        Me.Btnexport_excel.Margin = New System.Windows.Forms.Padding(4)
        Me.Btnexport_excel.Name = "Btnexport_excel"
        Me.Btnexport_excel.Size = New System.Drawing.Size(156, 53)
        Me.Btnexport_excel.TabIndex = 7
        Me.Btnexport_excel.Text = "خروجی اکسل"
        Me.Btnexport_excel.UseVisualStyleBackColor = True
        '
        'TxtTest_type
        '
        Me.TxtTest_type.Location = New System.Drawing.Point(597, 311)
        Me.TxtTest_type.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTest_type.Name = "TxtTest_type"
        Me.TxtTest_type.Size = New System.Drawing.Size(132, 39)
        Me.TxtTest_type.TabIndex = 2
        Me.TxtTest_type.Visible = False
        '
        'Txtid_skill
        '
        Me.Txtid_skill.Location = New System.Drawing.Point(597, 359)
        Me.Txtid_skill.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtid_skill.Name = "Txtid_skill"
        Me.Txtid_skill.Size = New System.Drawing.Size(132, 39)
        Me.Txtid_skill.TabIndex = 1
        Me.Txtid_skill.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 44)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox5.Size = New System.Drawing.Size(1551, 135)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "مشخصات آزمون انتخابی"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 8
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.23881!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.76119!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 172.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 196.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 191.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 265.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 173.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 136.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtWrong_answer, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtCorrect_answer, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Txtscore, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Txtfull_name, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Txtselected_skill, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Txttype_test, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Txtdate_test, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Txttime_test, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 6, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 36)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1543, 95)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'TxtWrong_answer
        '
        Me.TxtWrong_answer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtWrong_answer.Enabled = False
        Me.TxtWrong_answer.Location = New System.Drawing.Point(4, 51)
        Me.TxtWrong_answer.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtWrong_answer.Name = "TxtWrong_answer"
        Me.TxtWrong_answer.Size = New System.Drawing.Size(129, 39)
        Me.TxtWrong_answer.TabIndex = 19
        Me.TxtWrong_answer.Text = "0"
        '
        'TxtCorrect_answer
        '
        Me.TxtCorrect_answer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCorrect_answer.Enabled = False
        Me.TxtCorrect_answer.Location = New System.Drawing.Point(4, 4)
        Me.TxtCorrect_answer.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrect_answer.Name = "TxtCorrect_answer"
        Me.TxtCorrect_answer.Size = New System.Drawing.Size(129, 39)
        Me.TxtCorrect_answer.TabIndex = 3
        Me.TxtCorrect_answer.Text = "0"
        '
        'Txtscore
        '
        Me.Txtscore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtscore.Enabled = False
        Me.Txtscore.Location = New System.Drawing.Point(314, 51)
        Me.Txtscore.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtscore.Name = "Txtscore"
        Me.Txtscore.Size = New System.Drawing.Size(257, 39)
        Me.Txtscore.TabIndex = 16
        '
        'Txtfull_name
        '
        Me.Txtfull_name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtfull_name.Enabled = False
        Me.Txtfull_name.Location = New System.Drawing.Point(314, 4)
        Me.Txtfull_name.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtfull_name.Name = "Txtfull_name"
        Me.Txtfull_name.Size = New System.Drawing.Size(257, 39)
        Me.Txtfull_name.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(579, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 47)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "نام و نام خانوادگی :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(966, 47)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 48)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "زمان شروع آزمون :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(1415, 47)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 48)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "تاریخ آزمون :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txtselected_skill
        '
        Me.Txtselected_skill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtselected_skill.Enabled = False
        Me.Txtselected_skill.Location = New System.Drawing.Point(1138, 4)
        Me.Txtselected_skill.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtselected_skill.Name = "Txtselected_skill"
        Me.Txtselected_skill.Size = New System.Drawing.Size(269, 39)
        Me.Txtselected_skill.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(966, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 47)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "نوع آزمون :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txttype_test
        '
        Me.Txttype_test.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txttype_test.Enabled = False
        Me.Txttype_test.Location = New System.Drawing.Point(770, 4)
        Me.Txttype_test.Margin = New System.Windows.Forms.Padding(4)
        Me.Txttype_test.Name = "Txttype_test"
        Me.Txttype_test.Size = New System.Drawing.Size(188, 39)
        Me.Txttype_test.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(1415, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 47)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "مهارت :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txtdate_test
        '
        Me.Txtdate_test.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtdate_test.Enabled = False
        Me.Txtdate_test.Location = New System.Drawing.Point(1138, 51)
        Me.Txtdate_test.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtdate_test.Name = "Txtdate_test"
        Me.Txtdate_test.Size = New System.Drawing.Size(269, 39)
        Me.Txtdate_test.TabIndex = 5
        '
        'Txttime_test
        '
        Me.Txttime_test.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txttime_test.Enabled = False
        Me.Txttime_test.Location = New System.Drawing.Point(770, 51)
        Me.Txttime_test.Margin = New System.Windows.Forms.Padding(4)
        Me.Txttime_test.Name = "Txttime_test"
        Me.Txttime_test.Size = New System.Drawing.Size(188, 39)
        Me.Txttime_test.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(579, 47)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(183, 48)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "نمره :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(141, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 47)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "تعداد پاسخ صحیح :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(141, 47)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 48)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "تعداد پاسخ اشتباه :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmStudent_exam_history_Theoretical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1551, 667)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmStudent_exam_history_Theoretical"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "جزئیات آزمون"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Txtid_test As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Txtid_skill As TextBox
    Friend WithEvents TxtTest_type As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Txtselected_skill As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Txttype_test As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Txtdate_test As TextBox
    Friend WithEvents Txttime_test As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Txtscore As TextBox
    Friend WithEvents Txtfull_name As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtWrong_answer As TextBox
    Friend WithEvents TxtCorrect_answer As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Btnexport_excel As Button
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
End Class
