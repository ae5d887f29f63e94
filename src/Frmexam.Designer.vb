<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmexam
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.standardID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.question = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Txtid_test = New System.Windows.Forms.TextBox()
        Me.Txtstandard_id = New System.Windows.Forms.TextBox()
        Me.Txtrowcount = New System.Windows.Forms.TextBox()
        Me.Txtquestion = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.standardID, Me.code, Me.question})
        Me.DataGridView1.Location = New System.Drawing.Point(33, 191)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DataGridView1.Size = New System.Drawing.Size(216, 81)
        Me.DataGridView1.TabIndex = 20040
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        '
        'standardID
        '
        Me.standardID.DataPropertyName = "standardID"
        Me.standardID.HeaderText = "standardID"
        Me.standardID.Name = "standardID"
        Me.standardID.ReadOnly = True
        '
        'code
        '
        Me.code.DataPropertyName = "code"
        Me.code.HeaderText = "code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'question
        '
        Me.question.DataPropertyName = "question"
        Me.question.HeaderText = "question"
        Me.question.Name = "question"
        Me.question.ReadOnly = True
        '
        'Txtid_test
        '
        Me.Txtid_test.Location = New System.Drawing.Point(262, 192)
        Me.Txtid_test.Name = "Txtid_test"
        Me.Txtid_test.Size = New System.Drawing.Size(100, 20)
        Me.Txtid_test.TabIndex = 20043
        '
        'Txtstandard_id
        '
        Me.Txtstandard_id.Location = New System.Drawing.Point(262, 218)
        Me.Txtstandard_id.Name = "Txtstandard_id"
        Me.Txtstandard_id.Size = New System.Drawing.Size(100, 20)
        Me.Txtstandard_id.TabIndex = 20042
        '
        'Txtrowcount
        '
        Me.Txtrowcount.Location = New System.Drawing.Point(262, 244)
        Me.Txtrowcount.Name = "Txtrowcount"
        Me.Txtrowcount.Size = New System.Drawing.Size(100, 20)
        Me.Txtrowcount.TabIndex = 20041
        '
        'Txtquestion
        '
        Me.Txtquestion.Location = New System.Drawing.Point(368, 192)
        Me.Txtquestion.Multiline = True
        Me.Txtquestion.Name = "Txtquestion"
        Me.Txtquestion.Size = New System.Drawing.Size(61, 53)
        Me.Txtquestion.TabIndex = 20044
        '
        'Frmexam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 294)
        Me.Controls.Add(Me.Txtquestion)
        Me.Controls.Add(Me.Txtid_test)
        Me.Controls.Add(Me.Txtstandard_id)
        Me.Controls.Add(Me.Txtrowcount)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Frmexam"
        Me.Text = "Frmexam"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents standardID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents question As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Txtid_test As System.Windows.Forms.TextBox
    Friend WithEvents Txtstandard_id As System.Windows.Forms.TextBox
    Friend WithEvents Txtrowcount As System.Windows.Forms.TextBox
    Friend WithEvents Txtquestion As System.Windows.Forms.TextBox
End Class
