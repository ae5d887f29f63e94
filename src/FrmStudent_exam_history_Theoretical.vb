' Loads a student's theoretical pretest review from a web service, shows one grid row per
' question, tallies right and wrong answers, and can export the grid to an Excel worksheet. Load
' sets the fonts, then passes the id in Txtid_test to Get_pretest_review. That method posts the id
' and binds the returned JSON table to DataGridView1. The export handler reads that bound grid
' plus the skill, test type, name and date text boxes. Txtid_test must already hold the exam id
' when the form loads.
Imports System.IO
Imports System.Net
Imports System.Data
Imports Excel = Microsoft.Office.Interop.Excel
Imports Newtonsoft.Json
Public Class FrmStudent_exam_history_Theoretical

    ''' <summary>
    ''' The export handler also calls Dispose after a successful export, so this handler is not the
    ''' only place the form is released.
    ''' </summary>
    Private Sub FrmStudent_exam_history_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FrmStudent_exam_history_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GroupBox1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label3.Font = CustomFont.GetInstance(14, FontStyle.Bold)
        DataGridView1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Btnexport_excel.Font = CustomFont.GetInstance(12, FontStyle.Bold)

        ' Val turns an empty or non-numeric id into 0, and that 0 is still posted as the exam id.
        Get_pretest_review("https://exams.example/Test_centers/student/GetTheoretical_questions_Pretest_review.php", Val(Txtid_test.Text))
    End Sub

    ''' <summary>
    ''' Sends the id as a form-urlencoded POST and reads the whole reply as text, which must be a
    ''' JSON array that Newtonsoft can turn into a DataTable. No value is assigned, so the function
    ''' returns Nothing. Request errors and parse errors both end in the same message box.
    ''' </summary>
    Public Function Get_pretest_review(ByVal url As String, ByVal Id_Exam_Pretest As Integer)
        Try

            'Start reading a Json File
            Dim request As WebRequest = WebRequest.Create(url)
            request.Method = "POST"
            Dim postData As String
            ' For id 57 the body is "Id_Exam_Pretest=57". A plain integer needs no URL encoding.
            postData = "Id_Exam_Pretest=" & Id_Exam_Pretest
            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(postData)
            request.ContentType = "application/x-www-form-urlencoded"
            ' The length is the UTF-8 byte count and has to be set before GetRequestStream opens
            ' the body.
            request.ContentLength = byteArray.Length
            Dim dataStream As Stream = request.GetRequestStream()
            dataStream.Write(byteArray, 0, byteArray.Length)
            dataStream.Close()
            Dim response As WebResponse = request.GetResponse()
            Console.WriteLine(CType(response, HttpWebResponse).StatusDescription)
            dataStream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()
            Try
                ' With auto-generation off, the grid keeps its predefined columns instead of
                ' adding one per JSON field, so the fixed cell indexes below refer to those
                ' columns.
                DataGridView1.AutoGenerateColumns = False
                ' A parse or binding error is caught by the inner Try, which shows the same message
                ' as a request error.
                DataGridView1.DataSource = JsonConvert.DeserializeObject(Of DataTable)(responseFromServer)
                Dim i As Integer

                ' Each row gets height 40 and a 1-based number written into column 0. The counters
                ' are added to whatever the text boxes already hold and are never reset, so a
                ' second call doubles the totals.
                For i = 0 To DataGridView1.RowCount - 1
                    'کد مربوط به ارتفاع ردیفها
                    DataGridView1.Rows(i).Height = 40
                    'ایجاد شماره ردیف
                    DataGridView1.Rows.Item(i).Cells(0).Value = i + 1


                    'شمارش اشتباه و درست
                    If Val(DataGridView1.Rows(i).Cells(6).Value) = Val(DataGridView1.Rows(i).Cells(7).Value) Then
                        ' Columns 6 and 7 are compared through Val, so "3" and 3 match and the row
                        ' turns green. An empty cell and 0 also match, because Val of empty text
                        ' is 0.
                        TxtCorrect_answer.Text = Val(TxtCorrect_answer.Text) + 1
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
                    Else
                        TxtWrong_answer.Text = Val(TxtWrong_answer.Text) + 1
                    End If

                Next
            Catch ex As Exception
                MessageBox.Show("کاربر گرامی متاسفانه خطایی رخ داده لطفاً مجدد امتحان نمایید", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Catch ex As Exception
            MessageBox.Show("کاربر گرامی متاسفانه خطایی رخ داده لطفاً مجدد امتحان نمایید", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

    End Sub
    ''' <summary>
    ''' Sends a GET to the site root. Any exception, including a WebException raised for an error
    ''' HTTP status, yields False.
    ''' </summary>
    Function IsConnectionAvailable() As Boolean
        Dim objUrl As New System.Uri("https://exams.example")
        '··· Check for URL 
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            'Check if there is connection ··· 
            objResp = objWebReq.GetResponse
            objResp.Close()
            objResp = Nothing
            Return True
        Catch ex As Exception
            objResp = Nothing
            objWebReq = Nothing
            Return False

        End Try
    End Function
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub Btnexport_excel_Click(sender As Object, e As EventArgs) Handles Btnexport_excel.Click


        If MessageBox.Show("کاربر گرامی آیا مطمئن به تهیه خروجی هستید ؟", "تهیه خروجی", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Count minus one is at least zero only when the grid has one or more rows.
            If DataGridView1.Rows.Count - 1 >= 0 Then

                'At the beginning of the process
                frmStatus.Show("لطفاً صبر نمایید ...")
                'Setting the wait cursor
                Cursor.Current = Cursors.WaitCursor

                'Declare 
                Dim RowCount As Short
                ' The Short counters limit the export to 32767 rows or columns. A larger RowCount
                ' overflows on assignment, and the Catch below handles it.
                Dim ColumnCount As Short
                Dim I As Short
                Dim J As Short
                Dim K As Short
                'Launching Excel library
                Dim objApp_Excel As Excel.Application = New Excel.Application
                Dim objBooks As Excel.Workbook
                Dim objSheets As Excel.Worksheet
                Try
                    objBooks = objApp_Excel.Workbooks.Add()
                    objSheets = objBooks.Worksheets(1)
                    Dim skills As String
                    Dim type_test As String
                    Dim name As String
                    skills = Txtselected_skill.Text & "-"
                    type_test = Txttype_test.Text
                    name = Txtfull_name.Text

                    'Check name of sheet
                    If Len(skills & type_test) > 31 Then
                        objSheets.Name = Microsoft.VisualBasic.Left(skills, 31)
                    Else
                        objSheets.Name = skills & type_test
                    End If


                    RowCount = Me.DataGridView1.RowCount
                    ' This holds the last column index, not a count, so the loops below run
                    ' through it inclusively.
                    ColumnCount = Me.DataGridView1.Columns.Count - 1
                    With objSheets
                        .DisplayRightToLeft = True
                        .Cells.Select()
                        .Cells.Delete()
                        ' Row 1 holds the merged title across A:H, row 2 the headers, and data
                        ' starts at row 3.
                        .Range("A1:H1").MergeCells = True
                        .Range("A1").Value = skills & type_test & "-" & name & "-" & Txtdate_test.Text  'اسم گزارش
                        .Range("A1").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                        .Range("A1").VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
                        .Range("A1").Interior.Color = ColorTranslator.ToOle(System.Drawing.Color.LightGray)
                        .Range("A1").Font.Bold = True
                        'Headers export
                        'نام ستونها
                        For K = 0 To ColumnCount
                            ' Excel cells are 1-based, so grid column K goes to sheet column K+1.
                            .Cells(2, K + 1).Value = Me.DataGridView1.Columns.Item(K).HeaderText
                        Next
                        'Export داده ها
                        For I = 0 To RowCount - 1
                            For J = 0 To ColumnCount
                                .Cells(I + 3, J + 1).value = DataGridView1.Rows(I).Cells(J).Value
                            Next
                        Next
                    End With

                    'At the end of the process
                    Me.Enabled = True
                    ' Make the Excel file visible after it has been created
                    objApp_Excel.Visible = True
                    ' Excel is left open and visible for the user. Only the reference is dropped,
                    ' and this code never saves the workbook.
                    objSheets = Nothing
                    'At the end of the process
                    frmStatus.Close()
                    MessageBox.Show("عملیات تهیه خروجی با موفقیت انجام شد", "تهیه خروجی", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The Finally block still runs after this, so frmStatus.Close and the
                    ' re-enable run a second time on the disposed form.
                    Me.Dispose()

                Catch ex As System.Exception
                    MessageBox.Show("متاسفانه خطایی رخ داده" + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' On failure the hidden Excel instance is shut down so it does not linger.
                    objApp_Excel.Quit()
                Finally
                    'Restoring the cursor and releasing the objects
                    Cursor.Current = Cursors.Default
                    ' This runs on success and failure alike, restoring the cursor and status form
                    ' whatever the outcome.
                    objApp_Excel = Nothing
                    '-----------------------------------------------------
                    frmStatus.Close()
                    Me.Enabled = True

                End Try
            Else
                ' Shown when the grid has no rows, so no Excel instance is started.
                MessageBox.Show("موردی برای خروجی گرفتن وجود ندارد", "عدم وجود رکورد", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else


        End If

    End Sub


End Class
