Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json

''' <summary>
''' Runs a timed multiple-choice test in a form. It downloads questions into Grid_Question. The grid
''' doubles as answer storage: cell 1 holds the question text, cells 2 to 5 the four options, cell 6
''' the value compared against the choice when scoring, cell 7 the chosen option number 1 to 4, and
''' cell 8 the review flag. Txtquestion_number is the zero-based row being shown, and
''' Txtnum_question is its one-based display counterpart.
''' </summary>
Public Class Azmoonfrm


    Dim DB As SqlClient.SqlConnection
    Dim Dc As New SqlCommand
    Dim Da As New SqlDataAdapter
    Dim Ds As New DataSet
    Dim Nextb As Long
    Dim PrevB As Long
    Dim TotalC As Long
    Dim con As New SqlConnection
    Dim dAdapt As SqlDataAdapter
    Dim dSet As DataSet
    Dim a As Integer = 0
    Dim bb As Integer
    Dim dBind As New BindingSource
    Dim editstate As Boolean
    Dim imgName As String
    Dim daImage As SqlDataAdapter
    Dim dsImage As DataSet
    Dim count As Integer
    Dim code_student As Integer
    Dim SQL, SQL1, SQL2, SQL3, SQL4, SQL5, SQL6 As String
    Dim male_str As String
    Dim female_str As String
    Dim shoghel_str As String
    Dim bikar_str As String
    Dim daneshjoo_str As String
    Dim nonNumberEntered As Boolean
    Dim code_pardakhet As String
    Dim d As Date
    Dim num1 As Integer = 0
    ''' <summary>
    ''' The countdown state that Timer1 decrements and shows in Txttime; getMyQuestion seeds it from
    ''' Txttime_test.
    ''' </summary>
    Dim minute, sec As Integer
    Dim sec_question As Integer
    Dim counter_qu As Integer = 0
    Dim nomreh As Integer = 0
    Dim next_clickas As Boolean = False
    Dim critical As Integer = 0
    Dim start_az As Boolean = False
    Dim t As Integer = 0
    Dim pos, pos_first As Integer
    Dim right_ans, false_ans, no_ans As Boolean
    Dim c As Integer = 0
    Dim counter As Integer = 0
    Dim ms As Long = 0


    ''' <summary>
    ''' Applies the custom fonts, then loads questions at once. Txtid_skill, TxtNum_questions and
    ''' Txtid_test must already be filled before the form is shown, because their Val results are
    ''' what get sent, and Val of empty text is 0.
    ''' </summary>
    Private Sub Azmoonfrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label16.Font = CustomFont.GetInstance(35, FontStyle.Bold)
        op1.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        op2.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        op3.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        op4.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        lbltime.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        Txttime.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        Label11.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        Butnextans.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        BtnPrevious_question.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        BtnEnd_test.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        GroupBox1.UseCompatibleTextRendering = True
        GroupBox1.Font = CustomFont.GetInstance(15, FontStyle.Bold)
        Label2.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label3.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label14.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtskill.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtnum_question.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtall_question.Font = CustomFont.GetInstance(12, FontStyle.Bold)

        getMyQuestion("http://exam-portal.example/Test_centers/Get_theoretical_questions.php", Val(Txtid_skill.Text), Val(TxtNum_questions.Text))
    End Sub


    ''' <summary>
    ''' Posts the skill id and question count as a form body and reads the whole response as JSON.
    ''' It deserializes that JSON into a DataTable bound to the grid, then shows the first question
    ''' and starts both timers. Any exception along the way, including one from the charge or count
    ''' updates, ends in the Catch block.
    ''' </summary>
    Public Function getMyQuestion(url As String, id_skill As Integer, Num_questions As Integer) As Integer
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            request.Method = "POST"
            ' Both values are integers, so no URL encoding is needed; for example, skill 12 and 20
            ' questions give "id_skill=12&Num_questions=20".
            Dim postData As String = "id_skill=" & id_skill & "&Num_questions=" & Num_questions
            Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
            request.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength is set from the encoded byte count, not the string length, and before
            ' GetRequestStream is opened.
            request.ContentLength = byteArray.Length
            Dim dataStream As Stream = request.GetRequestStream()
            dataStream.Write(byteArray, 0, byteArray.Length)
            dataStream.Close()
            Dim response As WebResponse = request.GetResponse()
            Console.WriteLine(DirectCast(response, HttpWebResponse).StatusDescription)
            dataStream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()
            ' Columns come from the designer rather than the JSON, and every handler reads cells
            ' by index, so the designer column order must match the layout listed above.
            Grid_Question.AutoGenerateColumns = False
            Grid_Question.DataSource = JsonConvert.DeserializeObject(Of DataTable)(responseFromServer)
            ' These counters are updated only after the questions have downloaded and parsed. A
            ' pretest updates only the pretest count; otherwise the center charge and the test
            ' count are both updated.
            If Not GlobalVariables.pretest Then
                GlobalVariables.update_test_center_charge("http://exam-portal.example/Test_centers/admin/update_test_center_charge.php")
                GlobalVariables.update_Num_test("http://exam-portal.example/Test_centers/update_Num_test.php", Val(Txtid_test.Text))

            Else
                GlobalVariables.update_pretest_count("http://exam-portal.example/Test_centers/student/update_pretest_count.php")
            End If

            ' If the server returns no rows, Rows(0) throws here, and the form falls into the
            ' Catch path instead of starting the test.
            TxtQuestion.Text = Grid_Question.Rows(0).Cells(1).Value
            op1.Text = Grid_Question.Rows(0).Cells(2).Value
            op2.Text = Grid_Question.Rows(0).Cells(3).Value
            op3.Text = Grid_Question.Rows(0).Cells(4).Value
            op4.Text = Grid_Question.Rows(0).Cells(5).Value
            Txtquestion_number.Text = 0
            Txtall_question.Text = Val(TxtNum_questions.Text)
            ' One second is taken off the duration for the first display; for example, a
            ' Txttime_test of 30 gives minute 29 and sec 59.
            minute = Val(Txttime_test.Text) - 1
            sec = 59
            Timer1.Enabled = True
            Label11.Text = "0%"
            ' The total duration in milliseconds: 30 minutes gives 1,800,000. It becomes the
            ' progress bar maximum and the value Timer2 stops at.
            Txtms.Text = Convert.ToInt32(Txttime_test.Text) * 60000
            Timer2.Enabled = True
            Pg1.Maximum = Val(Txtms.Text)
        Catch ex As Exception
            GlobalVariables.ins_log("http://exam-portal.example/Test_centers/admin/ins_log.php", GlobalVariables.test_center_id, ex.Message)
            MessageBox.Show("کاربر گرامی مشکلی به وجود آمده لطفاً با پشتیبان تماس بگیرید", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
            Frm_main.Show()
        End Try
    End Function


    ''' <summary>
    ''' Each tick adds 1000 to both t and the bar, so the bar tracks elapsed time when ticks are one
    ''' second apart. Txtms is a multiple of 60000, so t lands on it exactly and the timer stops.
    ''' For example, 450 ticks of a 1,800,000 test show 450000*100/1800000 = 25%.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        If t = Val(Txtms.Text) Then
            Timer2.Enabled = False
        Else
            t += 1000

            Pg1.Value += 1000
            Label11.Text = Int(Pg1.Value * 100 / Val(Txtms.Text)).ToString & "%"
        End If

    End Sub


    ''' <summary>
    ''' Counts down one second per tick. When sec reaches 0 while minutes remain, sec is reloaded
    ''' and a minute is taken. At 0 and 0 nothing changes, so the display stays there. Values are
    ''' not zero-padded, so seven seconds past five minutes shows as "5:7".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If sec > 0 Then
            If Not (minute < 0) Then
                sec -= 1
            End If
        End If

        If sec = 0 And minute > 0 Then
            sec = 60
            minute -= 1
        End If
        Txttime.Text = minute.ToString & ":" & sec.ToString

        If sec = 0 And minute = 0 Then

        End If


    End Sub


    ''' <summary>
    ''' Walks the control tree recursively, so radio buttons inside group boxes are cleared too.
    ''' Setting Checked in code raises CheckedChanged, whose handlers are empty, but not Click, so
    ''' clearing never erases a saved answer in cell 7.
    ''' </summary>
    Private Sub resetAllControls(ByVal container As Control)

        For Each ctrl As Control In container.Controls

            If TypeOf ctrl Is RadioButton Then
                DirectCast(ctrl, RadioButton).Checked = False
            End If

            If ctrl.Controls.Count > 0 Then resetAllControls(ctrl)
        Next

    End Sub


    ''' <summary>
    ''' The guard keeps the index below RowCount - 1, so the last question is the furthest this
    ''' button reaches. After moving, it clears every radio button and re-checks the option saved in
    ''' cell 7. A value other than 1 to 4 leaves all options unchecked.
    ''' </summary>
    Private Sub Butnextans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butnextans.Click
        If Val(Txtquestion_number.Text) < Grid_Question.RowCount - 1 Then
            Txtquestion_number.Text = Val(Txtquestion_number.Text) + 1

            TxtQuestion.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(1).Value
            op1.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
            op2.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(3).Value
            op3.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(4).Value
            op4.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(5).Value

            resetAllControls(Me)

            Select Case Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value
                Case 1
                    op1.Checked = True
                Case 2
                    op2.Checked = True
                Case 3
                    op3.Checked = True
                Case 4
                    op4.Checked = True
            End Select

            ' Text is converted to a number, incremented and written back, keeping the one-based
            ' counter in step with the zero-based index.
            Txtnum_question.Text += 1

        End If
        ' The expired-time check runs only when this button is clicked, not when the countdown
        ' reaches zero.
        If (sec = 0 And minute = 0) Then
            Butnextans.Enabled = False
        End If

    End Sub

    Private Sub op1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op1.CheckedChanged

    End Sub

    Private Sub op2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op2.CheckedChanged

    End Sub

    Private Sub op3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op3.CheckedChanged

    End Sub

    Private Sub op4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op4.CheckedChanged

    End Sub

    ''' <summary>
    ''' Stores the review flag as 1 or 0 in cell 8 of whichever row is current when the box changes.
    ''' </summary>
    Private Sub Check_review_CheckedChanged(sender As Object, e As EventArgs) Handles Check_review.CheckedChanged
        If Check_review.Checked = True Then
            Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(8).Value = 1
        Else
            Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(8).Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Mirrors Butnextans in reverse; at index 0 nothing changes.
    ''' </summary>
    Private Sub BtnPrevious_question_Click(sender As Object, e As EventArgs) Handles BtnPrevious_question.Click

        If Val(Txtquestion_number.Text) > 0 Then
            Txtquestion_number.Text = Val(Txtquestion_number.Text) - 1

            TxtQuestion.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(1).Value
            op1.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
            op2.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(3).Value
            op3.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(4).Value
            op4.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(5).Value


            resetAllControls(Me)

            Select Case Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value
                Case 1
                    op1.Checked = True
                Case 2
                    op2.Checked = True
                Case 3
                    op3.Checked = True
                Case 4
                    op4.Checked = True
            End Select

            Txtnum_question.Text -= 1
        End If
    End Sub
    ''' <summary>
    ''' Jumps to the first question. It clears only the four option buttons, not the whole form,
    ''' before restoring the saved choice from cell 7.
    ''' </summary>
    Private Sub Btnfilrt_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnfilrt_all.Click

        TxtQuestion.Text = Grid_Question.Rows(0).Cells(1).Value
        op1.Text = Grid_Question.Rows(0).Cells(2).Value
        op2.Text = Grid_Question.Rows(0).Cells(3).Value
        op3.Text = Grid_Question.Rows(0).Cells(4).Value
        op4.Text = Grid_Question.Rows(0).Cells(5).Value
        Txtquestion_number.Text = 0
        Txtnum_question.Text = 1
        op1.Checked = False
        op2.Checked = False
        op3.Checked = False
        op4.Checked = False

        Select Case Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value
            Case 1
                op1.Checked = True
            Case 2
                op2.Checked = True
            Case 3
                op3.Checked = True
            Case 4
                op4.Checked = True

        End Select

    End Sub


    ''' <summary>
    ''' Unlike Butnextans, the selection is cleared and restored even when already on the last row,
    ''' so a click there just reloads the saved answer.
    ''' </summary>
    Private Sub Btnnext_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnnext_all.Click
        If Val(Txtquestion_number.Text) < Grid_Question.RowCount - 1 Then
            Txtquestion_number.Text = Val(Txtquestion_number.Text) + 1

            TxtQuestion.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(1).Value
            op1.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
            op2.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(3).Value
            op3.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(4).Value
            op4.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(5).Value

            Txtnum_question.Text += 1

        End If

        op1.Checked = False
        op2.Checked = False
        op3.Checked = False
        op4.Checked = False

        Select Case Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value
            Case 1
                op1.Checked = True
            Case 2
                op2.Checked = True
            Case 3
                op3.Checked = True
            Case 4
                op4.Checked = True
        End Select


    End Sub

    ''' <summary>
    ''' Steps back one question, clearing only the four options before restoring cell 7.
    ''' </summary>
    Private Sub Btnpre_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnpre_all.Click

        If Val(Txtquestion_number.Text) > 0 Then
            Txtquestion_number.Text = Val(Txtquestion_number.Text) - 1

            TxtQuestion.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(1).Value
            op1.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
            op2.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(3).Value
            op3.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(4).Value
            op4.Text = Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(5).Value


            op1.Checked = False
            op2.Checked = False
            op3.Checked = False
            op4.Checked = False

            Select Case Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value
                Case 1
                    op1.Checked = True
                Case 2
                    op2.Checked = True
                Case 3
                    op3.Checked = True
                Case 4
                    op4.Checked = True
            End Select


            Txtnum_question.Text -= 1
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the last row; with 20 rows, the index becomes 19 and the displayed number 20.
    ''' </summary>
    Private Sub Btnlast_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnlast_all.Click

        Dim last_row As Integer = Grid_Question.RowCount - 1
        TxtQuestion.Text = Grid_Question.Rows(last_row).Cells(1).Value
        op1.Text = Grid_Question.Rows(last_row).Cells(2).Value
        op2.Text = Grid_Question.Rows(last_row).Cells(3).Value
        op3.Text = Grid_Question.Rows(last_row).Cells(4).Value
        op4.Text = Grid_Question.Rows(last_row).Cells(5).Value
        Txtquestion_number.Text = last_row
        Txtnum_question.Text = last_row + 1

        op1.Checked = False
        op2.Checked = False
        op3.Checked = False
        op4.Checked = False

        Select Case Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value
            Case 1
                op1.Checked = True
            Case 2
                op2.Checked = True
            Case 3
                op3.Checked = True
            Case 4
                op4.Checked = True
        End Select


    End Sub

    ''' <summary>
    ''' Counts rows whose chosen option in cell 7 equals cell 6, then scales the count to 100. It
    ''' divides by Txtall_question, not the grid row count. For example, 17 right out of 20 gives 5
    ''' * 17 = 85.
    ''' </summary>
    Private Sub Check_answer_questions()
        Dim i As Integer
        Dim num_right_ans As Integer = 0
        For i = 0 To Grid_Question.RowCount - 1
            If Grid_Question.Rows(i).Cells(6).Value = Grid_Question.Rows(i).Cells(7).Value Then
                num_right_ans += 1
            End If
        Next i

        TxtScore.Text = (100 / Val(Txtall_question.Text)) * num_right_ans


    End Sub
    ''' <summary>
    ''' Nothing happens unless the user answers Yes. Timer3 is enabled before the status form is
    ''' shown, so Timer3's tick handler is what closes the status form and opens the result form.
    ''' </summary>
    Private Sub BtnEnd_test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnd_test.Click


        Dim answer As DialogResult = MessageBox.Show("آیا مطمئن به خروج و پایان آزمون هستید؟", "خروج", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = DialogResult.Yes Then

            Check_answer_questions()

            ' The score is rounded to two places; for example, 7 right out of 9 gives 77.777...
            ' and becomes 77.78.
            Frmresualt_az_amali.Txtnomreh.Text = Math.Round(Convert.ToDouble(TxtScore.Text), 2)
            Frmresualt_az_amali.Txtid_test.Text = Txtid_test.Text
            Timer3.Enabled = True
            frmStatus.ShowDialog("لطفاً اندکی صبر نمایید...")
            Me.Hide()

        End If

    End Sub


    ''' <summary>
    ''' Only user clicks reach these handlers, so this is where the chosen option number is written
    ''' into cell 7 of the current row.
    ''' </summary>
    Private Sub op1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op1.Click
        Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value = 1

    End Sub

    Private Sub op2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op2.Click
        Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value = 2

    End Sub

    Private Sub op3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op3.Click
        Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value = 3

    End Sub
    Private Sub op4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op4.Click
        Grid_Question.Rows(Val(Txtquestion_number.Text)).Cells(7).Value = 4

    End Sub

    ''' <summary>
    ''' Disposes this form, closes the status form and opens the result form. The Finally block
    ''' repeats the disposal and the status close, so both run even when showing the result fails.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Try

            Me.Dispose() 'After 5 seconds this will occur.
            Me.Close()
            Timer3.Enabled = False

            frmStatus.Close()
            Frmresualt_az_amali.ShowDialog()


        Catch ex As Exception
            Me.Dispose()
            Me.Close()
            frmStatus.Close()
        Finally

            Me.Dispose()
            Me.Close()
            frmStatus.Close()

        End Try

    End Sub
End Class
