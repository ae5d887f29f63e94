<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class test
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TxtGoToRecord = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.txtPage_num = New System.Windows.Forms.TextBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.RoundButton1 = New Azmoongir.RoundButton()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(108, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(216, 0)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(0, 36)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 28)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(108, 36)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 28)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(216, 36)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 28)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(0, 71)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 28)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(216, 222)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(308, 272)
        Me.RichTextBox1.TabIndex = 7
        Me.RichTextBox1.Text = ""
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(108, 71)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 28)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(0, 107)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 28)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(108, 107)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 28)
        Me.Button10.TabIndex = 10
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(216, 107)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 28)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(216, 71)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 28)
        Me.Button12.TabIndex = 12
        Me.Button12.Text = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(425, 69)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 28)
        Me.Button13.TabIndex = 13
        Me.Button13.Text = "open acc"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(0, 143)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 28)
        Me.Button14.TabIndex = 14
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(108, 143)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 28)
        Me.Button15.TabIndex = 15
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(0, 359)
        Me.RichTextBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(207, 134)
        Me.RichTextBox2.TabIndex = 16
        Me.RichTextBox2.Text = "Begin" & Global.Microsoft.VisualBasic.ChrW(10) & "  Action=""GoToRecord""" & Global.Microsoft.VisualBasic.ChrW(10) & "  Argument=""-1""" & Global.Microsoft.VisualBasic.ChrW(10) & "  Argument=""""" & Global.Microsoft.VisualBasic.ChrW(10) &
    "  Argument=""1""" & Global.Microsoft.VisualBasic.ChrW(10) & "End"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(0, 252)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 28)
        Me.Button16.TabIndex = 17
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(216, 143)
        Me.Button17.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 28)
        Me.Button17.TabIndex = 18
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(341, 39)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(49, 22)
        Me.TextBox1.TabIndex = 19
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(341, 71)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(49, 22)
        Me.TextBox2.TabIndex = 19
        '
        'TxtGoToRecord
        '
        Me.TxtGoToRecord.Location = New System.Drawing.Point(341, 135)
        Me.TxtGoToRecord.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtGoToRecord.Name = "TxtGoToRecord"
        Me.TxtGoToRecord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtGoToRecord.Size = New System.Drawing.Size(183, 22)
        Me.TxtGoToRecord.TabIndex = 20030
        Me.TxtGoToRecord.Text = "    Action =""GoToRecord"""
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(428, 15)
        Me.Button18.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 28)
        Me.Button18.TabIndex = 20031
        Me.Button18.Text = "close acc"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(0, 178)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 28)
        Me.Button19.TabIndex = 20032
        Me.Button19.Text = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(341, 103)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(183, 22)
        Me.TextBox3.TabIndex = 20033
        Me.TextBox3.Text = """male"";""female"""
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(0, 214)
        Me.Button20.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 28)
        Me.Button20.TabIndex = 20034
        Me.Button20.Text = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(108, 178)
        Me.Button21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(100, 28)
        Me.Button21.TabIndex = 20035
        Me.Button21.Text = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(108, 214)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(100, 28)
        Me.Button22.TabIndex = 20036
        Me.Button22.Text = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(108, 252)
        Me.Button23.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(100, 28)
        Me.Button23.TabIndex = 20037
        Me.Button23.Text = "Button23"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'txtPage_num
        '
        Me.txtPage_num.Location = New System.Drawing.Point(216, 182)
        Me.txtPage_num.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPage_num.Name = "txtPage_num"
        Me.txtPage_num.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPage_num.Size = New System.Drawing.Size(99, 22)
        Me.txtPage_num.TabIndex = 20038
        Me.txtPage_num.Text = "=""Page "" & [Page]"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(0, 288)
        Me.Button24.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(100, 28)
        Me.Button24.TabIndex = 20039
        Me.Button24.Text = "Button24"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(108, 288)
        Me.Button25.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(100, 28)
        Me.Button25.TabIndex = 20040
        Me.Button25.Text = "Button25"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(16, 327)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(52, 22)
        Me.TextBox4.TabIndex = 20041
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(77, 327)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(52, 22)
        Me.TextBox5.TabIndex = 20041
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(341, 178)
        Me.Button26.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(184, 28)
        Me.Button26.TabIndex = 20042
        Me.Button26.Text = "Button26"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(569, 15)
        Me.Button27.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(100, 28)
        Me.Button27.TabIndex = 20043
        Me.Button27.Text = "Button27"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(569, 50)
        Me.Button28.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(100, 28)
        Me.Button28.TabIndex = 20044
        Me.Button28.Text = "excel"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(569, 86)
        Me.Button29.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(100, 28)
        Me.Button29.TabIndex = 20045
        Me.Button29.Text = "Button29"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(569, 122)
        Me.Button30.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(100, 28)
        Me.Button30.TabIndex = 20046
        Me.Button30.Text = "Button30"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(569, 158)
        Me.Button31.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(100, 28)
        Me.Button31.TabIndex = 20047
        Me.Button31.Text = "Button31"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(569, 193)
        Me.Button32.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(100, 28)
        Me.Button32.TabIndex = 20048
        Me.Button32.Text = "Button32"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(569, 229)
        Me.Button33.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(100, 28)
        Me.Button33.TabIndex = 20049
        Me.Button33.Text = "Button33"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(569, 265)
        Me.Button34.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(100, 28)
        Me.Button34.TabIndex = 20050
        Me.Button34.Text = "Button34"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(569, 300)
        Me.Button35.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(100, 28)
        Me.Button35.TabIndex = 20051
        Me.Button35.Text = "Button35"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(569, 336)
        Me.Button36.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(100, 28)
        Me.Button36.TabIndex = 20052
        Me.Button36.Text = "Button36"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(569, 372)
        Me.Button37.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(100, 28)
        Me.Button37.TabIndex = 20053
        Me.Button37.Text = "Button37"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(569, 407)
        Me.Button38.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(100, 28)
        Me.Button38.TabIndex = 20054
        Me.Button38.Text = "Button38"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(569, 443)
        Me.Button39.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(100, 28)
        Me.Button39.TabIndex = 20055
        Me.Button39.Text = "Button39"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(677, 15)
        Me.Button40.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(100, 28)
        Me.Button40.TabIndex = 20056
        Me.Button40.Text = "Button40"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(677, 50)
        Me.Button41.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(100, 28)
        Me.Button41.TabIndex = 20057
        Me.Button41.Text = "Button41"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(803, 50)
        Me.Button42.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(100, 28)
        Me.Button42.TabIndex = 20058
        Me.Button42.Text = "Button42"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(803, 15)
        Me.Button43.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(100, 28)
        Me.Button43.TabIndex = 20059
        Me.Button43.Text = "Button43"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(803, 86)
        Me.Button44.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(100, 28)
        Me.Button44.TabIndex = 20060
        Me.Button44.Text = "Button44"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(803, 122)
        Me.Button45.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(100, 28)
        Me.Button45.TabIndex = 20061
        Me.Button45.Text = "Button45"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(803, 158)
        Me.Button46.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(100, 28)
        Me.Button46.TabIndex = 20062
        Me.Button46.Text = "Button46"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(803, 193)
        Me.Button47.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(100, 28)
        Me.Button47.TabIndex = 20063
        Me.Button47.Text = "Button47"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(803, 229)
        Me.Button48.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(100, 28)
        Me.Button48.TabIndex = 20064
        Me.Button48.Text = "Button48"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(803, 265)
        Me.Button49.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(100, 28)
        Me.Button49.TabIndex = 20065
        Me.Button49.Text = "Button49"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(803, 300)
        Me.Button50.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(100, 28)
        Me.Button50.TabIndex = 20066
        Me.Button50.Text = "Button50"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(803, 336)
        Me.Button51.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(100, 28)
        Me.Button51.TabIndex = 20067
        Me.Button51.Text = "Button51"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(803, 372)
        Me.Button52.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(100, 28)
        Me.Button52.TabIndex = 20068
        Me.Button52.Text = "Button52"
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(803, 407)
        Me.Button53.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(100, 28)
        Me.Button53.TabIndex = 20069
        Me.Button53.Text = "Button53"
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(1197, 20)
        Me.Button54.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(100, 28)
        Me.Button54.TabIndex = 20070
        Me.Button54.Text = "Button54"
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.AutoEllipsis = True
        Me.Button55.Location = New System.Drawing.Point(911, 132)
        Me.Button55.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(100, 28)
        Me.Button55.TabIndex = 20071
        Me.Button55.Text = "Button55"
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(803, 443)
        Me.Button56.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(100, 28)
        Me.Button56.TabIndex = 20073
        Me.Button56.Text = "Button56"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(20, 23)
        Me.Button57.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(100, 28)
        Me.Button57.TabIndex = 20074
        Me.Button57.Text = "2+2"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button71)
        Me.GroupBox1.Controls.Add(Me.Button70)
        Me.GroupBox1.Controls.Add(Me.Button69)
        Me.GroupBox1.Controls.Add(Me.Button68)
        Me.GroupBox1.Controls.Add(Me.Button67)
        Me.GroupBox1.Controls.Add(Me.Button66)
        Me.GroupBox1.Controls.Add(Me.Button65)
        Me.GroupBox1.Controls.Add(Me.Button64)
        Me.GroupBox1.Controls.Add(Me.Button63)
        Me.GroupBox1.Controls.Add(Me.Button62)
        Me.GroupBox1.Controls.Add(Me.Button61)
        Me.GroupBox1.Controls.Add(Me.Button60)
        Me.GroupBox1.Controls.Add(Me.Button59)
        Me.GroupBox1.Controls.Add(Me.Button58)
        Me.GroupBox1.Controls.Add(Me.Button57)
        Me.GroupBox1.Location = New System.Drawing.Point(944, 71)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(353, 236)
        Me.GroupBox1.TabIndex = 20075
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "excel"
        '
        'Button71
        '
        Me.Button71.Location = New System.Drawing.Point(236, 95)
        Me.Button71.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(100, 28)
        Me.Button71.TabIndex = 20079
        Me.Button71.Text = "PrintErrors"
        Me.Button71.UseVisualStyleBackColor = True
        '
        'Button70
        '
        Me.Button70.Location = New System.Drawing.Point(236, 59)
        Me.Button70.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(100, 28)
        Me.Button70.TabIndex = 20078
        Me.Button70.Text = "PrintGridlines"
        Me.Button70.UseVisualStyleBackColor = True
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(236, 23)
        Me.Button69.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(100, 28)
        Me.Button69.TabIndex = 20077
        Me.Button69.Text = "BlackAndWhite"
        Me.Button69.UseVisualStyleBackColor = True
        '
        'Button68
        '
        Me.Button68.Location = New System.Drawing.Point(128, 202)
        Me.Button68.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(100, 28)
        Me.Button68.TabIndex = 20076
        Me.Button68.Text = "Orientation"
        Me.Button68.UseVisualStyleBackColor = True
        '
        'Button67
        '
        Me.Button67.Location = New System.Drawing.Point(128, 166)
        Me.Button67.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(100, 28)
        Me.Button67.TabIndex = 20075
        Me.Button67.Text = "FormulaHidden"
        Me.Button67.UseVisualStyleBackColor = True
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(128, 130)
        Me.Button66.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(100, 28)
        Me.Button66.TabIndex = 20074
        Me.Button66.Text = "circle area"
        Me.Button66.UseVisualStyleBackColor = True
        '
        'Button65
        '
        Me.Button65.Location = New System.Drawing.Point(128, 95)
        Me.Button65.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(100, 28)
        Me.Button65.TabIndex = 20074
        Me.Button65.Text = "circle area"
        Me.Button65.UseVisualStyleBackColor = True
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(128, 59)
        Me.Button64.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(100, 28)
        Me.Button64.TabIndex = 20074
        Me.Button64.Text = "wrap"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(128, 23)
        Me.Button63.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(100, 28)
        Me.Button63.TabIndex = 20074
        Me.Button63.Text = "MergeCells"
        Me.Button63.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(20, 201)
        Me.Button62.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(100, 28)
        Me.Button62.TabIndex = 20074
        Me.Button62.Text = "VerticalAlignment"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(20, 166)
        Me.Button61.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(100, 28)
        Me.Button61.TabIndex = 20074
        Me.Button61.Text = "HorizontalAlignment"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(20, 130)
        Me.Button60.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(100, 28)
        Me.Button60.TabIndex = 20074
        Me.Button60.Text = "copy"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(20, 95)
        Me.Button59.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(100, 28)
        Me.Button59.TabIndex = 20074
        Me.Button59.Text = "move"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(20, 59)
        Me.Button58.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(100, 28)
        Me.Button58.TabIndex = 20074
        Me.Button58.Text = "2^2"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'RoundButton1
        '
        Me.RoundButton1.Location = New System.Drawing.Point(911, 180)
        Me.RoundButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RoundButton1.Name = "RoundButton1"
        Me.RoundButton1.Size = New System.Drawing.Size(100, 28)
        Me.RoundButton1.TabIndex = 20072
        Me.RoundButton1.Text = "RoundButton1"
        Me.RoundButton1.UseVisualStyleBackColor = True
        '
        'Button72
        '
        Me.Button72.Location = New System.Drawing.Point(953, 320)
        Me.Button72.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(100, 28)
        Me.Button72.TabIndex = 20076
        Me.Button72.Text = "Button72"
        Me.Button72.UseVisualStyleBackColor = True
        '
        'test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1313, 510)
        Me.Controls.Add(Me.Button72)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button56)
        Me.Controls.Add(Me.RoundButton1)
        Me.Controls.Add(Me.Button55)
        Me.Controls.Add(Me.Button54)
        Me.Controls.Add(Me.Button53)
        Me.Controls.Add(Me.Button52)
        Me.Controls.Add(Me.Button51)
        Me.Controls.Add(Me.Button50)
        Me.Controls.Add(Me.Button49)
        Me.Controls.Add(Me.Button48)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.txtPage_num)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.TxtGoToRecord)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "test"
        Me.Text = "test"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
