Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Imports PowerPoint = Microsoft.Office.Interop.PowerPoint
Imports Access = Microsoft.Office.Interop.Access
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Runtime.InteropServices
Partial Public Class Frmaz_amali
    Inherits System.Windows.Forms.Form

    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Txtmatnques As System.Windows.Forms.Label

    Private Sub Frmaz_amali_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub close_app()
        Select Case Txtdares.Text
            Case "2"
                Try
                    WordApp.DisplayAlerts = Word.WdAlertLevel.wdAlertsNone
                    WordApp = Nothing
                    ForcewordExit()
                    WordApp.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(WordApp)
                    WordApp = Nothing
                Catch ex As Exception
                    WordApp = Nothing
                Finally
                    GC.Collect()
                End Try
            Case "3"
                Try
                    appXL.DisplayAlerts = False
                    appXL = Nothing
                    ForceExcelExit()
                    appXL.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(appXL)
                    appXL = Nothing
                Catch ex As Exception
                    appXL = Nothing
                Finally
                    GC.Collect()
                End Try
            Case "6"
                Try
                    oPres = Nothing
                    oApp = Nothing
                    ForcePowerpointExit()
                    oApp.DisplayAlerts = 0
                    oPres.Close()
                    oApp.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oApp)
                Catch ex As Exception
                    oPres = Nothing
                    oApp = Nothing
                Finally
                    GC.Collect()
                End Try
            Case "4"
                Try
                    acc = Nothing
                    dbe = Nothing
                    db = Nothing
                    ForceAccessExit()
                    acc.Quit(Access.AcQuitOption.acQuitSaveNone)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(acc)
                    acc = Nothing
                    db.Close()
                Catch ex As Exception
                    acc = Nothing
                Finally
                    GC.Collect()
                End Try
            Case "5"
                otkApp = Nothing
                otkNameSpace = Nothing
                otkMessage = Nothing

                ForceoutlookExit()
        End Select

    End Sub
    ' Shell returns without waiting for taskkill to finish; /F ends every process of that image name.
    Sub ForcewordExit()
        Shell("TASKKILL /F /IM winword.exe", vbHide)
    End Sub
    Sub ForceExcelExit()
        Shell("TASKKILL /F /IM excel.exe", vbHide)
    End Sub
    Sub ForcePowerpointExit()
        Shell("TASKKILL /F /IM powerpnt.exe", vbHide)
    End Sub
    Sub ForceAccessExit()
        Shell("TASKKILL /F /IM msaccess.exe", vbHide)
    End Sub
    Sub ForceoutlookExit()
        Shell("TASKKILL /F /IM outlook.exe", vbHide)
    End Sub
    Private Function ConvertJSONToDataTable(jsonString As String) As DataTable
        Dim dt As New DataTable()

        ' Remove the brackets from the string
        Dim content As String = jsonString.Replace("[", "").Replace("]", "")

        ' Split the string into rows
        Dim rows As String() = content.Split({"}"c}, StringSplitOptions.RemoveEmptyEntries)

        ' Get column headers
        Dim headers As New List(Of String)()
        For Each row In rows
            ' Remove the curly braces from each row
            Dim cleanedRow As String = row.Replace("{", "").Replace("}", "")

            ' Split the row into columns
            Dim columns As String() = cleanedRow.Split({","c}, StringSplitOptions.RemoveEmptyEntries)

            For Each column In columns
                ' Extract column name and value
                Try
                    Dim splitIndex As Integer = column.IndexOf(":")
                    Dim columnName As String = column.Substring(0, splitIndex - 1)
                    Dim columnValue As String = column.Substring(splitIndex + 1)

                    ' Add column to DataTable if not already added
                    If Not headers.Contains(columnName) Then
                        headers.Add(columnName.Replace("""", ""))
                    End If
                Catch ex As Exception
                    Throw New Exception(String.Format("Error Parsing Column Name : {0}", column))
                End Try
            Next

            ' Break out of the loop after finding headers
            Exit For
        Next

        ' Add column headers to DataTable
        For Each header In headers
            dt.Columns.Add(header)
        Next

        ' Add data rows to DataTable
        For Each row In rows
            ' Remove the curly braces from each row
            Dim cleanedRow As String = row.Replace("{", "").Replace("}", "")

            ' Split the row into columns
            Dim columns As String() = cleanedRow.Split({","c}, StringSplitOptions.RemoveEmptyEntries)

            Dim dataRow As DataRow = dt.NewRow()
            For Each column In columns
                ' Extract column name and value
                Try
                    Dim splitIndex As Integer = column.IndexOf(":")
                    Dim columnName As String = column.Substring(0, splitIndex - 1).Replace("""", "")
                    Dim columnValue As String = column.Substring(splitIndex + 1).Replace("""", "")

                    ' Add data to DataRow
                    dataRow(columnName) = columnValue
                Catch ex As Exception
                    ' Skip processing the column if splitIndex is less than or equal to 0
                End Try
            Next

            ' Add DataRow to DataTable
            dt.Rows.Add(dataRow)
        Next

        Return dt
    End Function
    Public Function getMyQuestion(url As String, id_skill As Integer, Num_questions As Integer, Question_level As Integer) As Integer
        Dim request As WebRequest = WebRequest.Create(url)
        ' Set the Method property of the request to POST.
        request.Method = "POST"
        ' Create POST data and convert it to a byte array.
        Dim postData As String = "id_skill=" & id_skill & "&Num_questions=" & Num_questions & "&Question_level=" & Question_level
        Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
        ' Set the ContentType property of the WebRequest.
        request.ContentType = "application/x-www-form-urlencoded"
        ' Set the ContentLength property of the WebRequest.
        request.ContentLength = byteArray.Length
        ' Get the request stream.
        Dim dataStream As Stream = request.GetRequestStream()
        ' Write the data to the request stream.
        dataStream.Write(byteArray, 0, byteArray.Length)
        ' Close the Stream object.
        dataStream.Close()
        ' Get the response.
        Dim response As WebResponse = request.GetResponse()
        ' Display the status.
        Console.WriteLine(CType(response, HttpWebResponse).StatusDescription)
        ' Get the stream containing content returned by the server.
        dataStream = response.GetResponseStream()
        ' Open the stream using a StreamReader for easy access.
        Dim reader As New StreamReader(dataStream)
        ' Read the content.
        Dim responseFromServer As String = reader.ReadToEnd()

        ' Clean up the streams.
        response.Close()

        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = JsonConvert.DeserializeObject(Of DataTable)(responseFromServer)
        If DataGridView1.RowCount = 0 Then
            MessageBox.Show("کاربر گرامی مشکلی به وجود آمده لطفاً مجدد تلاش کنید", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
            Frm_main.Show()
            Exit Function
        End If
        'mark create exam


        If Not pretest Then
            update_test_center_charge("http://exam-portal.example/Test_centers/admin/update_test_center_charge.php")
            update_Num_test("http://exam-portal.example/Test_centers/update_Num_test.php", Val(Txtid_test.Text))
        Else
            update_pretest_count("http://exam-portal.example/Test_centers/student/update_pretest_count.php")
        End If

        Txtall_question.Text = DataGridView1.RowCount
        rightqu_a = 0
        falsequ_a = 0
        Txtmatnques.Text = DataGridView1.Rows(0).Cells(2).Value
        txtnum.Text = DataGridView1.Rows(0).Cells(1).Value

        Txtquestion_number.Text = 0
        Txtnum_question.Text = 1
        minute = Val(Txttime_test.Text) - 1
        sec = 59
        Timer1.Enabled = True
        Label11.Text = "0%"
        Dim total_time_mili_seconds As Long = Convert.ToInt32(Txttime_test.Text) * 60000
        TextBox1.Text = total_time_mili_seconds
        Timer2.Enabled = True

        Pg1.Maximum = Val(TextBox1.Text)
        ToolTip1.AutoPopDelay = 5000
        ToolTip1.InitialDelay = 1000
        ToolTip1.ReshowDelay = 500
        ToolTip1.SetToolTip(Btnhelp, "برای نمایش راه حل پاسخ به سوال کلیک نمایید")
        ToolTip2.SetToolTip(Btnminimize, "برای minimize کردن کادر کلیک کنید")
        Call select_dares()
        Call preparation_question()
    End Function
    Public Function getfinal_exam_questions(url As String, id_test As Integer, id_skill As Integer, Num_questions As Integer, Question_level As Integer) As Integer
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            ' Set the Method property of the request to POST.
            request.Method = "POST"
            ' Create POST data and convert it to a byte array.
            Dim postData As String = "id_test=" & id_test & "&id_skill=" & id_skill & "&Num_questions=" & Num_questions & "&Question_level=" & Question_level
            Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
            ' Set the ContentType property of the WebRequest.
            request.ContentType = "application/x-www-form-urlencoded"
            ' Set the ContentLength property of the WebRequest.
            request.ContentLength = byteArray.Length
            ' Get the request stream.
            Dim dataStream As Stream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()
            ' Get the response.
            Dim response As WebResponse = request.GetResponse()
            ' Display the status.
            Console.WriteLine(CType(response, HttpWebResponse).StatusDescription)
            ' Get the stream containing content returned by the server.
            dataStream = response.GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            Dim reader As New StreamReader(dataStream)
            ' Read the content.
            Dim responseFromServer As String = reader.ReadToEnd()

            ' Clean up the streams.
            response.Close()

            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = JsonConvert.DeserializeObject(Of DataTable)(responseFromServer)
            Txtall_question.Text = Val(TxtNum_questions.Text)
            rightqu_a = 0
            falsequ_a = 0
            'تعیین شماره سوال که پاسخ کاربر ندارد
            Dim i As Integer = 0
            Dim findnot_null As Boolean = False
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells(6).Value = 0 Then
                    Txtmatnques.Text = DataGridView1.Rows(i).Cells(2).Value
                    txtnum.Text = DataGridView1.Rows(i).Cells(1).Value
                    Txtquestion_number.Text = i
                    Txtnum_question.Text = i + 1
                    findnot_null = True
                    Exit For
                End If
            Next
            If findnot_null = False Then
                Txtmatnques.Text = DataGridView1.Rows(0).Cells(2).Value
                txtnum.Text = DataGridView1.Rows(0).Cells(1).Value
                Txtquestion_number.Text = 0
                Txtnum_question.Text = 1
            End If


            minute = Val(Txttime_test.Text) - 1
            sec = 59
            Timer1.Enabled = True
            Label11.Text = "0%"
            Dim total_time_mili_seconds As Long = Convert.ToInt32(Txttime_test.Text) * 60000
            TextBox1.Text = total_time_mili_seconds
            Timer2.Enabled = True

            Pg1.Maximum = Val(TextBox1.Text)
            ToolTip1.AutoPopDelay = 5000
            ToolTip1.InitialDelay = 1000
            ToolTip1.ReshowDelay = 500
            ToolTip1.SetToolTip(Btnhelp, "برای نمایش راه حل پاسخ به سوال کلیک نمایید")
            ToolTip2.SetToolTip(Btnminimize, "برای minimize کردن کادر کلیک کنید")
            Call select_dares()
            Call preparation_question()
            If pretest = False And err = False Then
                update_test_center_charge("http://exam-portal.example/Test_centers/admin/update_test_center_charge.php")
                update_Num_test("http://exam-portal.example/Test_centers/update_Num_test.php", Val(Txtid_test.Text))
            Else
                update_pretest_count("http://exam-portal.example/Test_centers/student/update_pretest_count.php")
            End If
        Catch ex As Exception
            Call LogError(ex)
            ins_log("http://exam-portal.example/Test_centers/admin/ins_log.php", test_center_id, ex.Message)
            MessageBox.Show("کاربر گرامی مشکلی به وجود آمده لطفاً مجدد تلاش کنید", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
            Frm_main.Show()
        End Try
    End Function
    Public Function getMyQuestion000(url As String, ExamID As Integer, IdFactor As Integer, userToken As String, standard As Integer) As Integer
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            ' Set the Method property of the request to POST.
            request.Method = "POST"
            request.Headers.Add("authorization:" & userToken)
            ' Create POST data and convert it to a byte array.
            Dim postData As String = "ExamID=" & ExamID & "&IdFactor=" & IdFactor & "&standard=" & standard
            Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
            ' Set the ContentType property of the WebRequest.
            request.ContentType = "application/x-www-form-urlencoded"
            ' Set the ContentLength property of the WebRequest.
            request.ContentLength = byteArray.Length
            ' Get the request stream.
            Dim dataStream As Stream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()
            ' Get the response.
            Dim response As WebResponse = request.GetResponse()
            ' Display the status.
            Console.WriteLine(CType(response, HttpWebResponse).StatusDescription)
            ' Get the stream containing content returned by the server.
            dataStream = response.GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            Dim reader As New StreamReader(dataStream)
            ' Read the content.
            Dim responseFromServer As String = reader.ReadToEnd()
            ' Display the content.
            Txtquestion.Text = responseFromServer
            ' Clean up the streams.
            response.Close()

            Dim values As Dictionary(Of String, Object) = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(responseFromServer)

            ' Access the elements by their keys
            Dim status As Integer = values("status")


            If status = 1 Then
                Txtmessage.Text = values("message")
                TxtExamStartToken.Text = values("ExamStartToken")

                DataGridView1.AutoGenerateColumns = False
                Dim qu As String = Txtquestion.Text
                Txtquestion.Text = qu
                Dim dataTable As DataTable = ConvertJSONToDataTable(qu)


                DataGridView1.DataSource = dataTable
            Else
                Txtmessage.Text = values("message")

            End If
            getMyQuestion000 = status
        Catch ex As Exception
            Txtmessage.Text = "کاربر گرامی مشکلی برای شروع آزمون وجود دارد" + vbNewLine + "شماره تماس پشتیبان :09000000000"
            MessageBox.Show(ex.Message + vbNewLine + ex.StackTrace, "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    Public Function saveExam(url As String, ExamID As Integer, IdFactor As Integer, score As String, ExamStartToken As String, userToken As String)
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            ' Set the Method property of the request to POST.
            request.Method = "POST"
            request.Headers.Add("authorization:" & userToken)
            ' Create POST data and convert it to a byte array.
            Dim postData As String = "ExamID=" & ExamID & "&IdFactor=" & IdFactor & "&score=" & score & "&ExamStartToken=" & ExamStartToken
            Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
            ' Set the ContentType property of the WebRequest.
            request.ContentType = "application/x-www-form-urlencoded"
            ' Set the ContentLength property of the WebRequest.
            request.ContentLength = byteArray.Length
            ' Get the request stream.
            Dim dataStream As Stream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()
            ' Get the response.
            Dim response As WebResponse = request.GetResponse()
            ' Display the status.
            Console.WriteLine(CType(response, HttpWebResponse).StatusDescription)
            ' Get the stream containing content returned by the server.
            dataStream = response.GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            Dim reader As New StreamReader(dataStream)
            ' Read the content.
            Dim responseFromServer As String = reader.ReadToEnd()
            ' Display the content.
            Txtquestion.Text = responseFromServer
            ' Clean up the streams.
            response.Close()

            Dim values As Dictionary(Of String, Object) = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(responseFromServer)

            ' Access the elements by their keys
            Dim status As Integer = values("status")

            Txtmessage.Text = values("message")

        Catch ex As Exception
            MessageBox.Show(ex.Message + vbNewLine + ex.StackTrace, "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Sub Frmaz_amali_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        i = My.Computer.Screen.WorkingArea.Width
        Dim k As Integer = My.Computer.Screen.WorkingArea.Height - Me.Height
        Do Until i = My.Computer.Screen.WorkingArea.Width - Me.Width
            i = i - 1
        Loop
        Me.Location = New Point(i, k)
        Txtmoharat.UseCompatibleTextRendering = True
        lbltime.UseCompatibleTextRendering = True
        Label2.UseCompatibleTextRendering = True
        Label2.UseCompatibleTextRendering = True
        Label3.UseCompatibleTextRendering = True
        Txtall_question.UseCompatibleTextRendering = True
        Txtnum_question.UseCompatibleTextRendering = True
        Txttime.UseCompatibleTextRendering = True
        Label11.UseCompatibleTextRendering = True
        Btnexit.UseCompatibleTextRendering = True
        Button1.UseCompatibleTextRendering = True
        BtnRebuilding.UseCompatibleTextRendering = True
        BtnPrevious_question.Font = CustomFont.GetInstance(11, FontStyle.Bold)
        BtnRebuilding.Font = CustomFont.GetInstance(11, FontStyle.Bold)
        Button1.Font = CustomFont.GetInstance(11, FontStyle.Bold)
        Btnexit.Font = CustomFont.GetInstance(11, FontStyle.Bold)
        Txtmoharat.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        lbltime.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label2.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label2.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label3.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtall_question.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtnum_question.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txttime.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label11.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Check_review.Font = CustomFont.GetInstance(10, FontStyle.Bold)
        Label1.Font = CustomFont.GetInstance(11, FontStyle.Bold)
        Txtmatnques.UseCompatibleTextRendering = True
        Txtmatnques.Font = CustomFont.GetInstance(12, FontStyle.Bold)

        Dim userToken As String = GetSetting("Evremex", "setting", "userToken", "")

        If pretest Then


            getMyQuestion("http://exam-portal.example/Test_centers/getMyQuestion.php", Val(Txtid_skill.Text), Val(TxtNum_questions.Text), Val(TxtQuestion_level.Text))

        Else
            getfinal_exam_questions("http://exam-portal.example/Test_centers/getfinal_exam_questions.php", Val(Txtid_test.Text), Val(Txtid_skill.Text), Val(TxtNum_questions.Text), Val(TxtQuestion_level.Text))
        End If
    End Sub
    Private Function AddWatermark(ByVal pdocument As Word.Document) As Word.Document

        Dim docSection As Word.Section
        For Each docSection In pdocument.Sections
            With docSection.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)
                Dim aShape1 As Microsoft.Office.Interop.Word.Shape
                With .Shapes
                    aShape1 = .AddTextEffect(
                     Text:="آزمون ساز هنرجو",
                     FontName:="Rockwell Extra Bold",
                     PresetTextEffect:=Microsoft.Office.Core.MsoPresetTextEffect.msoTextEffect1, FontSize:=90, FontBold:=Microsoft.Office.Core.MsoTriState.msoTrue,
                     FontItalic:=Microsoft.Office.Core.MsoTriState.msoFalse, Left:=0, Top:=0)

                End With
                With aShape1
                    .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                    .Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    .Fill.Solid()
                    .Rotation = -45 'چرخش به اندازه درجه_درجه  
                    .Fill.ForeColor.RGB = RGB(204, 204, 204) ' رنگ واترمارک 
                    .RelativeHorizontalPosition = Microsoft.Office.Interop.Word.WdRelativeHorizontalPosition.wdRelativeHorizontalPositionMargin ' واترمارک به موقعیت افقی نسبت به شی_نسبی تعیین شده جا به جا میشود
                    .RelativeVerticalPosition = Microsoft.Office.Interop.Word.WdRelativeVerticalPosition.wdRelativeVerticalPositionMargin 'واترمارک به موقعیت عمودی نسبت به شی_نسبی تعیین شده جا به جا می شود
                    .Left = Microsoft.Office.Interop.Word.WdShapePosition.wdShapeCenter ' واترمارک در شی_نسبی*** تعیین شده با مقدار شی_موقعیت هم ترازقرار می گیرد 
                    .Top = Microsoft.Office.Interop.Word.WdShapePosition.wdShapeCenter 'واترمارک در شی_نسبی تعیین شده با مقدار شی_موقعیت هم ترازقرار می گیرد 
                End With

            End With
        Next docSection


        Return pdocument

    End Function
End Class
