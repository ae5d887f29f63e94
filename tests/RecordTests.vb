Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Drives the student test record screen after a login, collects what its grid, its Excel export
''' and the screens opened by double-clicks show, and asserts on all of it only after the chain has
''' run.
''' </summary>
Public Class RecordTests

    ''' <summary>
    ''' Reads the first sheet of the first workbook of the last entry in Excel.Application.Started,
    ''' so each call returns the most recent export and not an earlier one.
    ''' </summary>
    Private Shared Function Exported() As Excel.Worksheet
        Return Excel.Application.Started.Last().Workbooks(1).Worksheets(1)
    End Function

    ''' <summary>
    ''' Invokes the grid's protected OnCellDoubleClick for column 1 of the given row, so the form's
    ''' double-click handler runs without a real mouse event.
    ''' </summary>
    Private Shared Sub DoubleClick(grid As DataGridView, row As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(grid, {New DataGridViewCellEventArgs(1, row)})
    End Sub

    <Fact>
    Public Sub The_record_lists_numbers_and_colours_and_a_theory_row_opens_its_review_and_export()
        ' These locals are filled inside the form callbacks and checked only after Run returns.
        Dim numbers As New List(Of Object), colours As New List(Of Color), statuses As New List(Of String)
        Dim counts As String = Nothing, green As Integer, export_title As String = Nothing, review_sheet As String = Nothing
        Dim record_sheet As Excel.Worksheet = Nothing, final_exam As String = Nothing, too_short As New List(Of String)
        Call Service.LogIn(New Script(), "0012345678", "1234").
            OnForm(Of Frm_main)(Sub(main) main.Btntest_record.PerformClick()).
            OnForm(Of FrmStudent_Test_Record)(Sub(record)
                                                  ' For each grid row this records the number cell,
                                                  ' the row's back colour and the status text, plus
                                                  ' any row too short for its text.
                                                  For Each row As DataGridViewRow In record.DataGridView2.Rows
                                                      numbers.Add(row.Cells(0).Value)
                                                      colours.Add(row.DefaultCellStyle.BackColor)
                                                      statuses.Add(CStr(row.Cells(7).Value))
                                                      ' Mono draws a cell's text only where its line fits in the row less the bottom border and 3 pixels of margin
                                                      If row.Height - 4 < row.Cells(2).InheritedStyle.Font.Height Then too_short.Add(row.Height & "<" & row.Cells(2).InheritedStyle.Font.Height)
                                                  Next
                                                  ' Exported is read straight after this click and
                                                  ' before the review's own export, which it would
                                                  ' otherwise return.
                                                  record.Btnexport_excel.PerformClick()
                                                  record_sheet = Exported()
                                                  ' Row 0 is the theory test, so its double-click
                                                  ' opens the theoretical review form handled by the
                                                  ' next step.
                                                  DoubleClick(record.DataGridView2, 0)
                                              End Sub).
            OnForm(Of FrmStudent_exam_history_Theoretical)(Sub(review)
                                                               counts = review.TxtCorrect_answer.Text & "/" & review.TxtWrong_answer.Text
                                                               ' Counts the answer rows the review paints
                                                               ' LightGreen; the expected 3 matches the
                                                               ' correct-answer count in counts.
                                                               green = review.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.DefaultCellStyle.BackColor = Color.LightGreen)
                                                               review.Btnexport_excel.PerformClick()
                                                           End Sub).
            Answer(DialogResult.Yes).
            Answer(DialogResult.OK, Sub(text)
                                        ' Read in the callback of the second box, after the
                                        ' review's export has been confirmed with Yes.
                                        review_sheet = Exported().Name
                                        export_title = CStr(Exported().Range("A1").Value)
                                    End Sub).
            Do(Sub() DoubleClick(MyProject.Forms.FrmStudent_Test_Record.DataGridView2, 1)).
            OnForm(Of FrmTest_information)(Sub(info) final_exam = String.Join("|", info.TxtExamID.Text, info.Txtstandard.Text, info.Txtstandardid.Text, info.TxtNumber_questions.Text)).
            Run(60)
        ' The numbers are boxed cell values, so they are compared as an Object array of Integers.
        Assert.Equal(New Object() {1, 2, 3}, numbers.ToArray())
        Assert.Equal({Color.LightGreen, Color.LightGreen, Color.Red}, colours.ToArray())
        Assert.Equal("رد شده اید", statuses(2))
        Assert.Empty(too_short)
        Assert.Equal("علی رضایی", record_sheet.Name)
        Assert.True(record_sheet.DisplayRightToLeft)
        Assert.Equal("مهارت", CStr(record_sheet.Cells(1, 3).Value))
        Assert.Equal("تئوری", CStr(record_sheet.Cells(2, 4).Value))
        ' Filled from the test information form that the double-click on the second row opens, its
        ' four fields joined with "|".
        Assert.Equal("2|اکسل|3|5", final_exam)
        Assert.Equal("3/2", counts)
        Assert.Equal(3, green)
        ' The sheet name ends at a hyphen, while A1 goes on past the student's name, hence
        ' StartsWith below.
        Assert.Equal("مفاهیم پایه فناوری اطلاعات-", review_sheet)
        Assert.StartsWith("مفاهیم پایه فناوری اطلاعات-تئوری-علی رضایی-", export_title)
    End Sub

    <Fact>
    Public Sub A_student_without_tests_has_an_empty_record_and_nothing_to_export()
        ' Starts at -1 so that a step which never ran cannot pass as an empty grid.
        Dim rows As Integer = -1, message As String = Nothing
        Call Service.LogIn(New Script(), "0087654321", "5678").
            OnForm(Of Frm_main)(Sub(main) main.Btntest_record.PerformClick()).
            OnForm(Of FrmStudent_Test_Record)(Sub(record)
                                                  rows = record.DataGridView2.Rows.Count
                                                  ' With no rows, the export click raises a single OK
                                                  ' box instead of a sheet, and its text is kept.
                                                  record.Btnexport_excel.PerformClick()
                                              End Sub).
            Answer(DialogResult.OK, Sub(text) message = text).
            Run(30)
        Assert.Equal(0, rows)
        Assert.Equal("موردی برای خروجی گرفتن وجود ندارد", message)
    End Sub
End Class
