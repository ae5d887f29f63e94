''' <summary>
''' Starts a pretest for the skill shown on this form. The combo box index picks the exam form,
''' whose fields are filled with the skill id and name plus fixed values (test id 0, 20 questions,
''' 30 minutes), while the shared passing_mark and pretest are set to 60 and True. The main and list
''' forms are then hidden and the exam form is shown; index 1 with skill id 7 only shows a message.
''' </summary>
Public Class Frmtype_text

    Private Sub Btnstart_test_Click(sender As System.Object, e As System.EventArgs) Handles Btnstart_test.Click

        If Cmbtype_test.SelectedIndex = 0 Then
            Try
                Azmoonfrm.Txtid_test.Text = 0
                ' Val reads the leading number of the text, so an empty or non-numeric id becomes
                ' 0.
                Azmoonfrm.Txtid_skill.Text = Val(Txtid_skill.Text)
                Azmoonfrm.TxtNum_questions.Text = 20
                Azmoonfrm.Txtskill.Text = Txtskill.Text
                Azmoonfrm.Txttime_test.Text = "30"
                passing_mark = 60
                pretest = True
                Frm_main.Hide()
                Frmpretest_list.Hide()
                Me.Hide()
                ' Not modal: the exam form disposes itself before its result shows, and Mono never
                ' ends the modal loop of a disposed form. The checks below run with index 0 and
                ' match nothing.
                Azmoonfrm.Show()
            Catch ex As Exception
                MessageBox.Show("کاربر گرامی مشکلی به وجود آمده لطفاً با پشتیبان تماس بگیرید", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The main form was hidden above, so it is shown again after a failure.
                Frm_main.Show()
            End Try

        End If
        ' Skill id 7 is excluded here and handled by the message check below.
        If Cmbtype_test.SelectedIndex = 1 And Val(Txtid_skill.Text) <> 7 Then

            Frmaz_amali.Txtid_test.Text = 0
            Frmaz_amali.Txtid_skill.Text = Val(Txtid_skill.Text)
            Frmaz_amali.Txtdares.Text = Val(Txtid_skill.Text)
            Frmaz_amali.TxtNum_questions.Text = 20
            Frmaz_amali.Txtmoharat.Text = "مهارت :" & Txtskill.Text
            Frmaz_amali.Txtall_question.Text = 0
            Frmaz_amali.Txtnum_question.Text = 1
            passing_mark = 60
            Frmaz_amali.Txttime_test.Text = "30"
            pretest = True
            Frm_main.Hide()

            Frmpretest_list.Hide()
            ' Disposed rather than hidden as in the index-0 branch.
            Me.Dispose()
            Frmaz_amali.Show()
        End If

        If Cmbtype_test.SelectedIndex = 1 And Val(Txtid_skill.Text) = 7 Then
            MessageBox.Show("آزمون مفاهیم پایه فن آوری اطلاعات فقط تئوری می باشد", "فقط تئوری", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Cmbtype_test_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbtype_test.KeyPress
        ' Swallows every keystroke so the choice can only be made from the list.
        e.Handled = True
    End Sub

    Private Sub Cmbtype_test_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmbtype_test.SelectedIndexChanged

        Btnstart_test.Enabled = True

    End Sub

    Private Sub Frmtype_text_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Frmtype_text_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Gives the button and all three labels the same 12-point bold font from CustomFont.
        Btnstart_test.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label2.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label3.Font = CustomFont.GetInstance(12, FontStyle.Bold)
    End Sub
End Class
