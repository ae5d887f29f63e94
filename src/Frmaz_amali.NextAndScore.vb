' Steps through test questions held in DataGridView1 rows, indexed by Txtquestion_number. A Next
' click passes a row whose column 3 is 0 to check_ans, otherwise loads the following row, and
' locks navigation once minute and sec both reach zero. Check_answer_questions turns rows marked 1
' in column 3 into a percentage score.
Partial Public Class Frmaz_amali
    Inherits System.Windows.Forms.Form

    Dim d As Date
    Dim minute As Integer
    Dim sec As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        exit_test = False
        Check_review.Checked = False
        Review_next_question = False
        Review_Previous_question = False
        Try
            ' A row whose column 3 is 0 goes to check_ans instead of advancing.
            If Val(DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(3).Value) = 0 Then
                check_ans()
                If sec = 0 And minute = 0 Then
                    Button1.Enabled = False
                    BtnPrevious_question.Enabled = False
                End If
            Else
                ' Stops at the last row, so Next on the final question only runs the checks below.
                If Val(Txtquestion_number.Text) < DataGridView1.RowCount - 1 Then
                    Txtquestion_number.Text = Val(Txtquestion_number.Text) + 1
                    Txtmatnques.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
                    txtnum.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(1).Value
                    preparation_question()
                    Txtnum_question.Text += 1
                End If
                If sec = 0 And minute = 0 Then
                    Button1.Enabled = False
                    BtnPrevious_question.Enabled = False
                End If
            End If
            If Val(Txtnum_question.Text) = Val(Txtall_question.Text) Then
                Btnnext_sel_rev.Enabled = True
                Btnpre_sel_rev.Enabled = True
            End If
            Dim i As Integer = 0
            For i = 0 To Grid_review_q.Rows.Count - 1
                ' The review box is ticked only when the shown question number is listed in
                ' Grid_review_q's first column.
                If Grid_review_q.Rows(i).Cells(0).Value = Val(Txtquestion_number.Text) Then
                    Check_review.Checked = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            modAdo.LogError(ex)
        End Try

    End Sub
    Private Sub Check_answer_questions()
        Dim i As Integer
        Dim tr_ans As Integer = 0
        Dim score As Double
        For i = 0 To DataGridView1.RowCount - 1
            If DataGridView1.Rows(i).Cells(3).Value = 1 Then
                tr_ans += 1
            End If
        Next
        ' Each question carries an equal share of 100; with 20 questions and 15 rows marked 1, 5
        ' times 15 gives 75.
        score = 100 / Val(Txtall_question.Text)
        TxtScore.Text = score * tr_ans
    End Sub

End Class
