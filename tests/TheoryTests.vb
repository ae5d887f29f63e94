Imports System.Reflection

''' <summary>
''' Checks scoring, verdict text, saving and the countdown of the theory exam by driving the real
''' forms through Script on its UI thread. Each step stores what it sees in locals captured by its
''' lambda, and the asserts run only after Run returns, when every step has finished or failed. The
''' first test also reads the stub service's student record before and after the run, so it can see
''' what the program's post changed.
''' </summary>
Public Class TheoryTests

    <Fact>
    Public Sub A_theory_pretest_is_scored_by_its_right_answers_and_counted()
        ' Read before the run so the final assert can compare against it, and this call also
        ' starts the stub service that the program posts to.
        Dim pretests = CInt(Service.Student("0012345678")("pretests"))
        Dim score As String = Nothing, verdict As String = Nothing, saved As String = Nothing, back As Boolean
        Call Service.StartPretest(6, 0).
            OnForm(Of Azmoonfrm)(Sub(exam)
                                     Dim options = {exam.op1, exam.op2, exam.op3, exam.op4}
                                     For row As Integer = 0 To 19
                                         ' Column 6 holds the right option as 1 to 4, so right - 1
                                         ' is its index in options.
                                         Dim right = CInt(exam.Grid_Question.Rows(row).Cells(6).Value)
                                         ' 13 right answers, 5 wrong ones and 2 left unanswered.
                                         If row < 13 Then options(right - 1).PerformClick()
                                         ' right Mod 4 is the index of the next option around,
                                         ' never the right one: for example right 2 clicks op3 and
                                         ' right 4 wraps to op1.
                                         If row >= 13 AndAlso row < 18 Then options(right Mod 4).PerformClick()
                                         exam.Butnextans.PerformClick()
                                     Next
                                     ' Ending the test opens a confirmation message box, which the
                                     ' following Answer step accepts with Yes.
                                     exam.BtnEnd_test.PerformClick()
                                 End Sub).
            Answer(DialogResult.Yes).
            OnForm(Of Frmresualt_az_amali)(Sub(result)
                                               score = result.Txtnomreh.Text
                                               verdict = result.LblAccepted_rejected_status.Text
                                               saved = result.Lblmessage.Text
                                               result.btnexit.PerformClick()
                                           End Sub).
            OnForm(Of Frm_main)(Sub(main)
                                    ' Read once the result window has closed, to check that the
                                    ' main window was enabled again.
                                    back = main.Enabled
                                    main.Close()
                                End Sub).
            Run(60)
        Assert.True(back)
        ' 13 right answers out of 20 questions give 13 × 100 / 20 = 65.
        Assert.Equal("65", score)
        Assert.StartsWith("تبریک ! شما در آزمون قبول شدید", verdict)
        Assert.Equal("نمره با موفقیت ثبت گردید", saved)
        ' The post that saves the score lowers this student's pretest count in the stub data by
        ' one.
        Assert.Equal(pretests - 1, CInt(Service.Student("0012345678")("pretests")))
    End Sub

    <Fact>
    Public Sub The_passing_mark_itself_passes_and_a_score_below_it_fails()
        Dim verdicts As New List(Of String)
        Dim script As New Script()
        ' 60 equals the passing mark and 55 is below it. Each iteration's lambda captures its own
        ' score.
        For Each score In {"60", "55"}
            script.Do(Sub()
                          passing_mark = 60
                          MyProject.Forms.Frmresualt_az_amali.Txtnomreh.Text = score
                          MyProject.Forms.Frmresualt_az_amali.Show()
                          ' The verdict is read straight after Show, so it must already be set by
                          ' the time Show returns.
                          verdicts.Add(MyProject.Forms.Frmresualt_az_amali.LblAccepted_rejected_status.Text)
                          MyProject.Forms.Frmresualt_az_amali.Close()
                      End Sub)
        Next
        ' With the exam service out of reach, the result says the score was not saved.
        Dim saving As String = Nothing
        script.Do(Sub()
                      Dim proxy = Net.WebRequest.DefaultWebProxy
                      ' Sends requests to a different loopback proxy instead of the stub, so
                      ' saving fails. The Finally block restores the old proxy for later steps.
                      Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
                      Try
                          MyProject.Forms.Frmresualt_az_amali.Show()
                          saving = MyProject.Forms.Frmresualt_az_amali.Lblmessage.Text
                          MyProject.Forms.Frmresualt_az_amali.Close()
                      Finally
                          Net.WebRequest.DefaultWebProxy = proxy
                      End Try
                  End Sub)
        script.Run(30)
        Assert.StartsWith("تبریک ! شما در آزمون قبول شدید", verdicts(0))
        Assert.StartsWith("متاسفم ! شما در آزمون رد شدید", verdicts(1))
        Assert.Equal("خطا در ثبت نمره", saving)
    End Sub

    <Fact>
    Public Sub When_the_time_runs_out_the_next_button_turns_off()
        Dim shown As String = Nothing, enabled As Boolean = True
        Call New Script().
            Do(Sub()
                   pretest = True
                   MyProject.Forms.Azmoonfrm.Txtid_skill.Text = 7
                   MyProject.Forms.Azmoonfrm.TxtNum_questions.Text = 20
                   MyProject.Forms.Azmoonfrm.Txttime_test.Text = 30
                   MyProject.Forms.Azmoonfrm.Show()
                   For Each name In {"minute", "sec"}
                       ' These fields are non-public, so they are set through reflection. Zero
                       ' minutes and one second make the countdown reach "0:0" soon, which the
                       ' next step waits for.
                       GetType(Azmoonfrm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(MyProject.Forms.Azmoonfrm, If(name = "sec", 1, 0))
                   Next
               End Sub).
            Wait(Function() MyProject.Forms.Azmoonfrm.Txttime.Text = "0:0",
                 Sub()
                     shown = MyProject.Forms.Azmoonfrm.Txttime.Text
                     ' Clicking Next once time is up should leave the button disabled, as the
                     ' final assert expects.
                     MyProject.Forms.Azmoonfrm.Butnextans.PerformClick()
                     enabled = MyProject.Forms.Azmoonfrm.Butnextans.Enabled
                 End Sub).
            Run(30)
        Assert.Equal("0:0", shown)
        Assert.False(enabled)
    End Sub
End Class
