' Drives the review mode of a timed question form. Two buttons step through the rows of
' Grid_review_q, where column 0 holds a question number and column 1 holds its displayed number.
' They load that question's text and number from DataGridView1, then call preparation_question or
' check_ans. Both buttons share the Review_next_question and Review_Previous_question flags, the
' text boxes that hold the current indices, and the sec and minute countdown. A track bar sets the
' question's font size, Up and Down keys are routed to it from anywhere on the form, and clicking
' Txtmoharat slides the form in from the right.
Partial Public Class Frmaz_amali
    Inherits System.Windows.Forms.Form

    Private Sub Btnnext_sel_rev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnnext_sel_rev.Click

        Review_next_question = True
        Review_Previous_question = False
        Check_review.Enabled = False
        ' Val turns the index text into a number and gives 0 for empty or non-numeric text. With 5
        ' review rows, indices 0 to 4 pass; an empty grid makes the bound -1, so index 0 fails and
        ' nothing runs.
        If Val(Txtquestion_number_reviw.Text) <= Grid_review_q.RowCount - 1 Then
            exit_test = False
            ' Column 3 of the current question's row in DataGridView1 picks the branch. When it
            ' reads 0, the review position is not advanced: the current review row is reloaded and
            ' check_ans runs instead.
            If Val(DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(3).Value) = 0 Then
                Txtquestion_number.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(0).Value
                Txtnum_question.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(1).Value
                Call check_ans()
            Else
                ' Advances only while not on the last review row: with 5 rows, index 3 becomes 4,
                ' while at 4 it stays put, though the timer check below still runs.
                If Val(Txtquestion_number_reviw.Text) < Grid_review_q.RowCount - 1 Then
                    Txtquestion_number_reviw.Text = Val(Txtquestion_number_reviw.Text) + 1
                    Txtquestion_number.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(0).Value
                    Txtmatnques.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
                    txtnum.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(1).Value
                    ' preparation_question runs after Txtmatnques and txtnum are set, so it sees
                    ' the new question's text and number.
                    Call preparation_question()
                    Txtnum_question.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(1).Value
                End If
                ' Once the countdown reads 0:00, Button1 and BtnPrevious_question are disabled
                ' again on every review step.
                If sec = 0 And minute = 0 Then
                    Button1.Enabled = False
                    BtnPrevious_question.Enabled = False
                End If
            End If
        End If

    End Sub


    Private Sub Btnpre_sel_rev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnpre_sel_rev.Click
        Review_next_question = False
        Review_Previous_question = True
        Check_review.Enabled = False
        ' The guard here only checks for a non-negative index and not the upper bound. Any
        ' exception raised inside the Try block, such as from a row lookup, is caught and ignored.
        If Val(Txtquestion_number_reviw.Text) >= 0 Then
            exit_test = False
            Try
                If Val(DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(3).Value) = 0 Then

                    Txtquestion_number.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(0).Value
                    Txtnum_question.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(1).Value

                    ' check_ans is skipped when the loaded question number is 0 or not numeric.
                    If Val(Txtquestion_number.Text) > 0 Then
                        Call check_ans()
                    End If
                Else
                    ' Steps back only above index 0: index 1 becomes 0, and index 0 stays 0.
                    If Val(Txtquestion_number_reviw.Text) > 0 Then
                        Txtquestion_number_reviw.Text = Val(Txtquestion_number_reviw.Text) - 1
                        Txtquestion_number.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(0).Value
                        Txtmatnques.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
                        txtnum.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(1).Value
                        Call preparation_question()
                        Txtnum_question.Text = Grid_review_q.Rows(Val(Txtquestion_number_reviw.Text)).Cells(1).Value
                    End If
                    If sec = 0 And minute = 0 Then
                        Button1.Enabled = False
                        BtnPrevious_question.Enabled = False
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Txtmatnques.UseCompatibleTextRendering = True
        ' The font size is 9 plus the track bar value, so value 0 gives 9 and value 3 gives 12.
        Txtmatnques.Font = CustomFont.GetInstance(9 + TrackBar1.Value, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' No Handles clause, so ProcessCmdKey calls it. Up raises the value by one up to Maximum, Down
    ''' lowers it by one but not below 0. TrackBar1_Scroll is called by hand because setting Value
    ''' in code does not raise Scroll.
    ''' </summary>
    Private Sub Txtmatnques_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Then
            If TrackBar1.Value < TrackBar1.Maximum Then
                TrackBar1.Value += 1
                TrackBar1_Scroll(Me, Nothing)
            End If
        End If
        If e.KeyCode = Keys.Down Then
            If TrackBar1.Value > 0 Then
                TrackBar1.Value -= 1
                TrackBar1_Scroll(Me, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The question is a Label, which takes no keys: Up and Down reach it from the form, whatever control
    ''' has the focus, instead of moving the focus or the track bar.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Only plain Up and Down are taken. With a modifier such as Shift, keyData differs and the
        ' key falls through to the base handling.
        If keyData <> Keys.Up AndAlso keyData <> Keys.Down Then Return MyBase.ProcessCmdKey(msg, keyData)
        Txtmatnques_KeyDown(Me, New KeyEventArgs(keyData))
        Return True
    End Function

    Private Sub Txtmoharat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txtmoharat.Click
        Dim posw, posh As Integer
        posw = Screen.PrimaryScreen.WorkingArea.Width
        ' This vertical position puts the form's bottom edge on the bottom of the primary screen's
        ' working area.
        posh = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        ' Starting just past the right edge, the form moves left one pixel per pass until its
        ' right edge meets the working area's right edge. With a 1920-wide area and a 400-wide
        ' form, it stops at x = 1520 after 400 moves.
        While posw <> Screen.PrimaryScreen.WorkingArea.Width - Me.Width
            posw = posw - 1
            Me.Location = New Point(posw, posh)
        End While
    End Sub


End Class
