Imports System.Reflection
Imports Microsoft.Office.Interop

Public Class PracticalTests

    ''' <summary>A private field of the exam form: the application the candidate works in.</summary>
    Private Shared Function Field(exam As Frmaz_amali, name As String) As Object
        ' GetField returns Nothing for a name that is not a private instance field of Frmaz_amali,
        ' and GetValue then throws, so a renamed field fails the test at once.
        Return GetType(Frmaz_amali).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(exam)
    End Function

    ''' <summary>The candidate's right answer to an Excel question, done in the exam's sheet.</summary>
    Private Shared Sub DoExcel(exam As Frmaz_amali, code As String)
        Dim sh = CType(Field(exam, "shXL"), Excel.Worksheet)
        Select Case code
            Case "313"
                sh.Range("D5").Value = ""
                sh.Range("D10").Value = "آزمون ساز هنرجو"
            Case "314" : sh.Range("F5").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            Case "315" : sh.Range("H5:H10").MergeCells = True
            Case "316" : sh.Range("B2").Font.Underline = Excel.XlUnderlineStyle.xlUnderlineStyleSingle
            Case "317" : sh.Range("B2").Orientation = 45
            Case "318" : sh.PageSetup.OddAndEvenPagesHeaderFooter = True
            Case "319" : sh.PageSetup.DifferentFirstPageHeaderFooter = True
            Case "320" : sh.PageSetup.BlackAndWhite = True
            Case Else
                ' Each entry is code, cell and formula split at spaces, so no formula may hold a
                ' space; for 302 the split gives E2 and =SQRT(25), and E2 gets that formula. A
                ' code not in the table makes First throw InvalidOperationException.
                Dim f = {"301 H2 =ROUND(H1,1)", "302 E2 =SQRT(25)", "303 H20 =SUM(J5,G7,K10,H13)", "304 M11 =MAX(M1:M10)",
                         "305 K23 =COUNTIF(K15:K22,"">10"")", "306 F23 =COUNTIF(F15:F22,"""")", "307 L15 =LEFT(L14,9)", "308 L15 =MID(L14,14,9)",
                         "309 B2 =IF(MOD(B1,2)=0,""Even"",""Odd"")", "310 C5 =2+2", "311 A3 =A1^A2", "312 B2 =PI()*B1^2"}.
                    Select(Function(x) x.Split(" "c)).First(Function(x) x(0) = code)
                sh.Range(f(1)).Formula = f(2)
        End Select
    End Sub

    <Fact>
    Public Sub A_practical_pretest_grades_the_work_in_Excel_with_review_and_scores_it()
        Dim pretests = CInt(Service.Student("0012345678")("pretests"))
        ' With no questions for the skill (Windows), no exam starts and no pretest is counted.
        Dim windows = Service.Data()("practical").Where(Function(q) CInt(q("id_skill")) = 1).ToList()
        Dim refusal As String = Nothing
        ' The skill-1 questions are changed in place in the data Service.Data gives; the Finally
        ' puts id_skill back even if the run throws, so the second run and other tests still find
        ' them.
        windows.ForEach(Sub(q) q("id_skill") = 0)
        Try
            Call Service.StartPretest(0, 1).
                Answer(DialogResult.OK, Sub(text) refusal = text).
                OnForm(Of Frm_main)(Sub(main) main.Close()).
                Run(30)
        Finally
            windows.ForEach(Sub(q) q("id_skill") = 1)
        End Try
        Assert.Equal("کاربر گرامی مشکلی به وجود آمده لطفاً مجدد تلاش کنید", refusal)
        Assert.Equal(pretests, CInt(Service.Student("0012345678")("pretests")))
        Dim codes As New List(Of String), fonts As New List(Of Single), places As New List(Of String)
        Dim score As String = Nothing, verdict As String = Nothing, saved As String = Nothing
        Call Service.StartPretest(2, 1).
            OnForm(Of Frmaz_amali)(Sub(exam)
                                       ' A key down as the message loop hands it to the focused control.
                                       For Each key In {Keys.Up, Keys.Up, Keys.Down}
                                           ' Up, Up, Down must give sizes 10, 11 and 10; each size
                                           ' is read straight after its key.
                                           exam.Button1.PreProcessMessage(Message.Create(exam.Button1.Handle, &H100, New IntPtr(key), IntPtr.Zero))
                                           fonts.Add(exam.Txtmatnques.Font.Size)
                                       Next
                                       ' Position as zero-based index, one-based number and code:
                                       ' after Previous at row 12 it reads 11, 12 and codes(11).
                                       Dim shown = Function() exam.Txtquestion_number.Text & " " & exam.Txtnum_question.Text & " " & exam.txtnum.Text
                                       ' Rows 0 to 18 walk the first 19 questions; with the code
                                       ' read after the loop, codes holds 20, which must all
                                       ' differ.
                                       For row = 0 To 18
                                           Dim code = exam.txtnum.Text
                                           codes.Add(code)
                                           ' Rows 3 and 7 are marked for review, rows 10 to 14 and the last left undone.
                                           If row = 3 OrElse row = 7 Then GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(exam.Check_review, {EventArgs.Empty})
                                           ' Worked at the first pass: rows 0 to 2, 4 to 6, 8, 9
                                           ' and 15 to 18, twelve in all; the last question,
                                           ' reached after the loop, is never worked.
                                           If row <> 3 AndAlso row <> 7 AndAlso (row < 10 OrElse row > 14) Then DoExcel(exam, code)
                                           ' Previous then Button1 brings the form back to row 12,
                                           ' so the Button1 after this block still moves it to row
                                           ' 13 and the loop stays in step with the form.
                                           If row = 12 Then
                                               exam.BtnPrevious_question.PerformClick()
                                               places.Add(shown())
                                               exam.Button1.PerformClick()
                                           End If
                                           exam.Button1.PerformClick()
                                       Next
                                       codes.Add(exam.txtnum.Text)
                                       places.Add(shown())
                                       places.Add(exam.Btnnext_sel_rev.Enabled)
                                       ' The review: the marked questions in turn, done right this time.
                                       exam.Btnnext_sel_rev.PerformClick()
                                       places.Add(shown())
                                       DoExcel(exam, exam.txtnum.Text)
                                       exam.Btnnext_sel_rev.PerformClick()
                                       places.Add(shown())
                                       DoExcel(exam, exam.txtnum.Text)
                                       exam.Btnpre_sel_rev.PerformClick()
                                       places.Add(shown())
                                       exam.Btnexit.PerformClick()
                                   End Sub).
            Answer(DialogResult.Yes).
            OnForm(Of Frmresualt_az_amali)(Sub(result)
                                               score = result.Txtnomreh.Text
                                               verdict = result.LblAccepted_rejected_status.Text
                                               saved = result.Lblmessage.Text
                                               result.btnexit.PerformClick()
                                           End Sub).
            OnForm(Of Frm_main)(Sub(main) main.Close()).
            Run(90)
        Assert.Equal({10.0F, 11.0F, 10.0F}, fonts)
        Assert.Equal(20, codes.Distinct().Count())
        Assert.Equal({"11 12 " & codes(11), "19 20 " & codes(19), "True", "3 4 " & codes(3), "7 8 " & codes(7), "3 4 " & codes(3)}, places)
        ' 12 right at the first pass and 2 in the review, of 20: 5 each.
        Assert.Equal("70", score)
        Assert.StartsWith("تبریک ! شما در آزمون قبول شدید", verdict)
        Assert.Equal("نمره با موفقیت ثبت گردید", saved)
        Assert.Equal(pretests - 1, CInt(Service.Student("0012345678")("pretests")))
    End Sub

    <Fact>
    Public Sub The_final_exam_resumes_at_its_first_unseen_question_and_charges_the_centre_once()
        ' The first centre and the second test record are read and changed directly in the service
        ' data; only Score and status are put back at the end.
        Dim centre = Service.Data()("centers")(0), record = Service.Data()("tests")(1)
        Dim charge = CInt(centre("charge")), starts = record.Value(Of Integer)("starts")
        Dim first As String = Nothing, charged As Integer, score As String = Nothing
        Call New Script().
            Do(Sub()
                   id_student = 1
                   test_center_id = 1
                   pretest = True
                   Dim info = MyProject.Forms.FrmTest_information
                   info.TxtExamID.Text = 2
                   info.Txtstandard.Text = "اکسل"
                   info.Txtstandardid.Text = 3
                   info.TxtNumber_questions.Text = 5
                   info.Show()
                   info.BtnStart_test.PerformClick()
               End Sub).
            OnForm(Of Frmaz_amali)(Sub(exam)
                                       ' Read as the exam opens: code 303 as question 3 of 5 shows
                                       ' the exam starts past the first two questions.
                                       first = exam.txtnum.Text & " " & exam.Txtnum_question.Text & "/" & exam.Txtall_question.Text
                                       ' Read while the exam is open and again after the run: both
                                       ' equal to charge - 1 shows the centre is charged on
                                       ' starting and not again on exit.
                                       charged = CInt(centre("charge"))
                                       For Each code In {"303", "304"}
                                           DoExcel(exam, code)
                                           exam.Button1.PerformClick()
                                       Next
                                       ' 305 is worked but Button1 is not pressed after it; the
                                       ' score of 60, three right of five at 20 each, needs that
                                       ' work counted on exit.
                                       DoExcel(exam, "305")
                                       exam.Btnexit.PerformClick()
                                   End Sub).
            Answer(DialogResult.Yes).
            OnForm(Of Frmresualt_az_amali)(Sub(result)
                                               score = result.Txtnomreh.Text
                                               result.btnexit.PerformClick()
                                           End Sub).
            OnForm(Of Frm_main)(Sub(main) main.Close()).
            Run(60)
        ' The stored score is kept, then the record's Score and status are cleared before the
        ' asserts, so a failing assert still leaves the record ready for later runs.
        Dim saved = record("Score")
        record("Score") = Nothing
        record("status") = ""
        Assert.Equal("303 3/5", first)
        Assert.Equal(charge - 1, charged)
        Assert.Equal(charge - 1, CInt(centre("charge")))
        Assert.Equal(starts + 1, record.Value(Of Integer)("starts"))
        Assert.Equal("60", score)
        Assert.Equal(60.0, CDbl(saved))
    End Sub

    ''' <summary>The candidate's work on one question of each application: wrong first, then right.</summary>
    Private Shared Sub Work(exam As Frmaz_amali, code As String, right As Boolean)
        Select Case code
            Case "101"
                ' Right and wrong differ only in the IconSpacing value written under the current
                ' user's desktop metrics.
                Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics", "IconSpacing", If(right, "-1155", "-1140"))
            Case "203"
                ' Tables(1) is the first table of the active document of the exam's Word; both
                ' passes set the same double outside border, and only the right one also colours
                ' the inside lines red.
                Dim borders = CType(Field(exam, "WordApp"), Word.Application).ActiveDocument.Tables(1).Borders
                borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleDouble
                borders.OutsideLineWidth = Word.WdLineWidth.wdLineWidth300pt
                If right Then borders.InsideColor = Word.WdColor.wdColorRed
            Case "304"
                ' The wrong formula stops at M9 instead of DoExcel's M1:M10.
                If right Then DoExcel(exam, code) Else CType(Field(exam, "shXL"), Excel.Worksheet).Range("M11").Formula = "=MAX(M1:M9)"
            Case "402"
                Dim app As New Access.Application
                app.OpenCurrentDatabase("c:\access\test.accdb")
                app.DoCmd.OpenForm("Form1", Access.AcFormView.acDesign)
                If right Then
                    ' The right pass runs after the wrong one in the same test, so Cmbgender is
                    ' the control the wrong pass created; only its RowSourceType changes.
                    app.Forms("Form1").Controls("Cmbgender").Properties("RowSourceType").Value = "Value List"
                Else
                    Dim combo = app.CreateControl("Form1", CType(111, Access.AcControlType))
                    combo.Name = "Cmbgender"
                    combo.Properties("RowSource").Value = """male"";""female"""
                    combo.Properties("RowSourceType").Value = "Table/Query"
                End If
                app.DoCmd.Close(Access.AcObjectType.acForm, "Form1", Access.AcCloseSave.acSaveYes)
            Case "502"
                Dim mail = CType(New Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Outlook.OlDefaultFolders.olFolderDrafts).Items.Add(), Outlook.MailItem)
                mail.To = "admin@mail.example"
                mail.BCC = "test@mail.example"
                mail.Subject = "درخواست وام"
                ' Both passes fill the same recipients and subject; only the right one sets high
                ' importance.
                If right Then mail.Importance = Outlook.OlImportance.olImportanceHigh
            Case "601"
                ' The wrong pass leaves the presentation as it was; the right one adds a
                ' title-only slide at position 2.
                If right Then CType(Field(exam, "oPres"), PowerPoint.Presentation).Slides.Add(2, PowerPoint.PpSlideLayout.ppLayoutTitleOnly)
        End Select
    End Sub

    <Theory>
    <InlineData(1, "101")>
    <InlineData(2, "203")>
    <InlineData(3, "304")>
    <InlineData(4, "402")>
    <InlineData(5, "502")>
    <InlineData(6, "601")>
    Public Sub Check_ans_marks_a_right_answer_and_only_counts_a_wrong_one(skill As Integer, code As String)
        Dim marks As New List(Of String)
        Dim exam As Frmaz_amali = Nothing
        ' Outlook's exam starts from an empty contacts folder, a contact group in it or not.
        Dim contacts = New Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Outlook.OlDefaultFolders.olFolderContacts).Items
        ' A contact and a contact group are added only for Outlook's skill; the final assertion
        ' needs the exam to leave the folder empty.
        If skill = 5 Then contacts.Add() : contacts.Add(Outlook.OlItemType.olDistributionListItem)
        Call New Script().
            Do(Sub()
                   pretest = True
                   exam = New Frmaz_amali()
                   exam.Txtid_skill.Text = skill
                   exam.Txtdares.Text = skill
                   exam.TxtNum_questions.Text = 20
                   exam.Txttime_test.Text = 30
                   exam.Show()
                   ' Cells(1) holds the question code and Cells(3) the correct-answer mark, in the
                   ' column order of the server stub's Prac; First throws if the skill has no
                   ' question with this code.
                   Dim row = exam.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = code)
                   For Each done In {False, True}
                       ' The question shown as the program shows it, then graded by the next button.
                       exam.Txtquestion_number.Text = row.Index
                       exam.txtnum.Text = code
                       ' preparation_question is private, so it is found by name and called by
                       ' reflection before Work; renaming it breaks the test.
                       GetType(Frmaz_amali).GetMethod("preparation_question", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(exam, Nothing)
                       Work(exam, code, done)
                       exam.Button1.PerformClick()
                       ' After the wrong pass the mark, right count and wrong count must read 0 0
                       ' 1, and after the right pass 1 1 1: the mark and right count rise, and the
                       ' earlier wrong count is not taken back.
                       marks.Add(Val(row.Cells(3).Value) & " " & rightqu_a & " " & falsequ_a)
                   Next
                   exam.Close()
               End Sub).
            Run(30)
        Assert.Equal({"0 0 1", "1 1 1"}, marks)
        Assert.Equal(0, contacts.Count)
    End Sub
End Class
