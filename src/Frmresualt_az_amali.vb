Imports Newtonsoft.Json
Public Class Frmresualt_az_amali
    Private Sub Frmresualt_az_amali_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Switches these controls to GDI+ text drawing; the three font-bearing controls set here
        ' are also given the custom font below.
        Label16.UseCompatibleTextRendering = True
        Label1.UseCompatibleTextRendering = True
        btnexit.UseCompatibleTextRendering = True

        Label16.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Lblmessage.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtnomreh.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        btnexit.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        LblAccepted_rejected_status.Font = CustomFont.GetInstance(12, FontStyle.Bold)

        ' Holds the status text sent to the server; each branch below assigns it.
        Dim accepted_rejected As String = ""
        ' Val reads only the leading number in the text and gives 0 for empty or non-numeric text,
        ' so such a score fails. A score equal to passing_mark passes: with passing_mark 10, "10"
        ' passes, "9.5" fails and "abc" fails.
        If Val(Txtnomreh.Text) >= GlobalVariables.passing_mark Then
            LblAccepted_rejected_status.Text = "تبریک ! شما در آزمون قبول شدید" & vbCrLf &
                                               " نمره شما :" & Txtnomreh.Text
            LblAccepted_rejected_status.ForeColor = Color.Green
            accepted_rejected = "قبول شده اید"
        Else
            LblAccepted_rejected_status.Text = "متاسفم ! شما در آزمون رد شدید" & vbCrLf &
                                               " نمره شما :" & Txtnomreh.Text
            LblAccepted_rejected_status.ForeColor = Color.Red
            accepted_rejected = "رد شده اید"
        End If

        ' The score is posted from Load, so it is recorded once per load of this form.
        ' CInt(Val(...)) rounds the id, so "12.6" sends 13 and non-numeric text sends 0.
        Call Record_test_result("http://exam-results.example/Test_centers/Save_score.php", CInt(Val(Txtid_test.Text)), Txtnomreh.Text, accepted_rejected)
    End Sub
    ''' <summary>
    ''' Shows success only when the reply body, trimmed, is exactly "1". Any other reply, or any
    ''' exception such as a network failure, shows the same error text.
    ''' </summary>
    Function Record_test_result(url As String, id_test As Integer, Score As String, status As String) As Object
        Try
            Using client As New System.Net.WebClient()
                client.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
                ' UrlEncode percent-encodes non-ASCII status text as UTF-8 bytes, so the ASCII
                ' encoding below loses nothing.
                Dim postString As String = String.Format("id_test={0}&Score={1}&status={2}", System.Web.HttpUtility.UrlEncode(CStr(id_test)), System.Web.HttpUtility.UrlEncode(Score), System.Web.HttpUtility.UrlEncode(status))

                ' Blocks the UI thread until the server replies. An HTTP error status raises a
                ' WebException, which the Catch below handles.
                Dim postData() As Byte = client.UploadData(url, "POST", System.Text.Encoding.ASCII.GetBytes(postString))
                Dim response As String = System.Text.Encoding.ASCII.GetString(postData)
                If response.Trim() = "1" Then
                    Lblmessage.Text = "نمره با موفقیت ثبت گردید"
                Else
                    Lblmessage.Text = "خطا در ثبت نمره"
                End If
            End Using
        Catch ex As Exception
            Lblmessage.Text = "خطا در ثبت نمره"
        End Try

    End Function

    Function saveExam(ByVal url As String, ByVal ExamID As Integer, ByVal IdFactor As Integer, ByVal score As String, ByVal ExamStartToken As String, ByVal userToken As String) As Object
        Dim Request As System.Net.WebRequest
        Request = System.Net.WebRequest.Create(url)

        Request.Method = "POST"
        ' The "name:value" overload splits the header at the colon.
        Request.Headers.Add("authorization:" + userToken)

        Dim Data As String
        ' ExamID and IdFactor are integers, so only score and the token need escaping.
        Data = "ExamID=" & ExamID & "&IdFactor=" & IdFactor & "&score=" & Uri.EscapeDataString(score) & "&ExamStartToken=" & Uri.EscapeDataString(ExamStartToken)

        Dim bytedata() As Byte = System.Text.Encoding.UTF8.GetBytes(Data)
        Request.ContentType = "application/x-www-form-urlencoded"
        ' Must equal the UTF-8 byte count written below, not the character count.
        Request.ContentLength = bytedata.Length
        Dim stream = Request.GetRequestStream()
        stream.Write(bytedata, 0, bytedata.Length)
        stream.Close()

        Dim Response As System.Net.WebResponse = Request.GetResponse()
        ' The cast assumes the URL uses HTTP or HTTPS.
        Console.WriteLine((CType(Response, System.Net.HttpWebResponse)).StatusDescription)
        stream = Response.GetResponseStream()
        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(stream)
        Dim rJson As String = sr.ReadToEnd()
        Response.Close()

        ' A reply missing "status" or "message" throws here, and nothing in this method catches
        ' it.
        Dim result As Dictionary(Of String, Object) = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(rJson)
        Dim status As Integer = CInt(result("status"))
        Lblmessage.Text = CStr(result("message"))
    End Function

    Private Sub btnexit_Click(sender As Object, e As EventArgs) Handles btnexit.Click
        rightqu_a = 0
        falsequ_a = 0
        ' Closed before it is disposed: a modal form disposed first leaves the forms it disabled
        ' disabled (Mono).
        Me.Close()
        MyBase.Dispose()
        ' My.Forms creates the main form's default instance if it does not exist.
        My.Forms.Frm_main.Show()
    End Sub
End Class
