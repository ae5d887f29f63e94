' The replacement for the exam service, for running and testing the program here: an HTTP proxy on 127.0.0.1 that answers every request itself.
Public Module Server
    Public D As JObject
    Dim Cert As X509Certificate2
    ReadOnly Rnd As New Random
    Public ReadOnly Lock As New Object

    ' Args: port, data file, pfx file (empty password).
    Sub Main(args() As String)
        Start(CInt(args(0)), args(1), args(2))
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Console.Out.Flush()
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ' Answers on 127.0.0.1:port from the data file, on threads of its own; the tests start it in their process.
    Public Sub Start(port As Integer, dataFile As String, pfxFile As String)
        D = JObject.Parse(File.ReadAllText(dataFile, Encoding.UTF8))
        Cert = New X509Certificate2(pfxFile, "")
        Dim lis As New TcpListener(IPAddress.Loopback, port)
        lis.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim t As New Thread(AddressOf Serve)
                                         t.IsBackground = True
                                         t.Start(lis.AcceptTcpClient())
                                     Loop
                                 End Sub)
        accept.IsBackground = True
        accept.Start()
    End Sub

    Private Function ReadLine(s As Stream) As String
        Dim b As New List(Of Byte)
        Do
            Dim c = s.ReadByte()
            If c < 0 AndAlso b.Count = 0 Then Return Nothing
            ' A bare LF also ends a line and a CR anywhere in it is dropped, which is more lenient
            ' than HTTP's CRLF line ends.
            If c < 0 OrElse c = 10 Then Exit Do
            If c <> 13 Then b.Add(CByte(c))
        Loop
        Return Encoding.UTF8.GetString(b.ToArray())
    End Function

    Private Function ReadHead(s As Stream, ByRef h As Dictionary(Of String, String)) As String()
        Dim first = ReadLine(s)
        If first Is Nothing Then Throw New IOException("no request")
        h = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Do
            Dim l = ReadLine(s)
            If String.IsNullOrEmpty(l) Then Exit Do
            Dim i = l.IndexOf(":"c)
            ' A header sent twice keeps only its last value, whereas HTTP treats repeated fields
            ' of most kinds as one comma-joined list.
            If i > 0 Then h(l.Substring(0, i).Trim()) = l.Substring(i + 1).Trim()
        Loop
        Return first.Split(" "c)
    End Function

    Private Sub Send(s As Stream, text As String)
        Dim b = Encoding.UTF8.GetBytes(text)
        s.Write(b, 0, b.Length)
        s.Flush()
    End Sub

    ' One request per connection: CONNECT opens a TLS tunnel and the request inside it is read; every answer closes.
    Private Sub Serve(o As Object)
        Dim c = CType(o, TcpClient)
        Try
            Dim s As Stream = c.GetStream()
            Dim h As Dictionary(Of String, String) = Nothing
            Dim req = ReadHead(s, h)
            Dim target = req(1)
            If req(0) = "CONNECT" Then
                Send(s, "HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                ' The stub ends the TLS itself with the certificate from the pfx file and offers
                ' TLS 1.2 alone, so the client must trust that certificate; a real proxy passes
                ' the tunnel's bytes through to the target host instead.
                Dim ssl As New SslStream(s, False)
                ssl.AuthenticateAsServer(Cert, False, SslProtocols.Tls12, False)
                s = ssl
                req = ReadHead(s, h)
                target = "https://" & target.Split(":"c)(0) & req(1)
            ElseIf target.StartsWith("/") Then
                target = "http://" & If(h.ContainsKey("Host"), h("Host"), "localhost") & target
            End If
            If h.ContainsKey("Expect") AndAlso h("Expect").ToLower().Contains("100-continue") Then Send(s, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
            ' Only a body with Content-Length is read; a chunked body, which HTTP/1.1 allows,
            ' reaches Answer empty.
            Dim n = If(h.ContainsKey("Content-Length"), CInt(h("Content-Length")), 0), body(n - 1) As Byte, got = 0
            While got < n
                Dim r = s.Read(body, got, n - got)
                If r <= 0 Then Exit While
                got += r
            End While
            Dim u As New Uri(target)
            Dim f = HttpUtility.ParseQueryString(Encoding.UTF8.GetString(body, 0, got))
            f.Add(HttpUtility.ParseQueryString(u.Query))
            Dim ans As String
            SyncLock Lock
                ans = Answer(u, f)
            End SyncLock
            Console.WriteLine(req(0) & " " & target & " -> " & If(ans.Length > 60, ans.Substring(0, 60) & "...", ans))
            Dim b = Encoding.UTF8.GetBytes(ans)
            Send(s, "HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Length: " & b.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            s.Write(b, 0, b.Length)
            s.Flush()
            s.Close()
        Catch ex As Exception
            Console.WriteLine("error: " & ex.Message)
        Finally
            c.Close()
        End Try
    End Sub

    Private Function I(f As NameValueCollection, k As String) As Integer
        Return CInt(Val(f(k)))
    End Function

    Private Function Num(s As String, ByRef v As Double) As Boolean
        Return s IsNot Nothing AndAlso Double.TryParse(s.Replace(","c, "."c), NumberStyles.Float, CultureInfo.InvariantCulture, v)
    End Function

    Private Function Find(list As String, id As Integer) As JToken
        Return D(list).FirstOrDefault(Function(x) CInt(x("id")) = id)
    End Function

    Private Function NextId(list As String) As Integer
        Return D(list).Select(Function(x) CInt(x("id"))).DefaultIfEmpty(0).Max() + 1
    End Function

    Private Function Pick(x As JToken, ParamArray k() As String) As JObject
        Dim o As New JObject
        For Each n In k
            o(n) = x(n)
        Next
        Return o
    End Function

    Private Function Arr(items As IEnumerable(Of JObject)) As String
        Return New JArray(items.ToArray()).ToString(Formatting.None)
    End Function

    Private Function Draw(items As IEnumerable(Of JToken), n As Integer) As List(Of JToken)
        Return items.OrderBy(Function(x) Rnd.Next()).Take(Math.Max(n, 0)).ToList()
    End Function

    Private Function Student(code As String, pass As String) As JToken
        Return D("students").FirstOrDefault(Function(x) CStr(x("National_Code")) = code AndAlso code <> "" AndAlso CStr(x("Password")) = pass)
    End Function

    ' A practical question as Frmaz_amali's grid binds it: id, Question_code, Question, Correct_answer, Wrong_answer, See_question.
    Private Function Prac(x As JToken, seen As Integer) As JObject
        Dim o = Pick(x, "id", "Question_code", "Question")
        o("Correct_answer") = 0
        o("Wrong_answer") = 0
        o("See_question") = seen
        Return o
    End Function

    Private Function PracOf(skill As Integer, level As Integer) As IEnumerable(Of JToken)
        Return D("practical").Where(Function(x) CInt(x("id_skill")) = skill AndAlso (level = 0 OrElse CInt(x("level")) = level))
    End Function

    Private Function Answer(u As Uri, f As NameValueCollection) As String
        Dim p = u.AbsolutePath.Trim("/"c).ToLowerInvariant()
        ' The activation server's place: a licence server, so its stand-in always refuses.
        If u.Host = "activation.example" OrElse p.StartsWith("test/") Then Return "0"
        Select Case p
            Case "test_centers/login.php"
                Dim st = Student(f("National_Code"), f("Password"))
                If st Is Nothing Then Return "{""status"":0}"
                Dim ce = Find("centers", CInt(st("test_center_id")))
                Return New JObject(New JProperty("status", 1), New JProperty("id", st("id")), New JProperty("full_name", st("full_name")),
                    New JProperty("test_center_id", st("test_center_id")), New JProperty("name", ce("name")), New JProperty("charge", ce("charge"))).ToString(Formatting.None)
            Case "login"
                Dim st = Student(f("nationalCode"), f("password"))
                Return If(st Is Nothing, "{""status"":0}", New JObject(New JProperty("status", 1), New JProperty("message", st("full_name"))).ToString(Formatting.None))
            Case "test_centers/get_theoretical_questions.php"
                Return Arr(Draw(D("theory").Where(Function(x) CInt(x("id_skill")) = I(f, "id_skill")), I(f, "Num_questions")).Select(Function(x) Pick(x, "id", "Question", "op1", "op2", "op3", "op4", "correct_ans")))
            Case "test_centers/getmyquestion.php"
                Return Arr(Draw(PracOf(I(f, "id_skill"), I(f, "Question_level")), I(f, "Num_questions")).Select(Function(x) Prac(x, 0)))
            Case "test_centers/getfinal_exam_questions.php"
                ' The set is drawn on the test's first call and kept, with the stored See_question marks.
                Dim t = Find("tests", I(f, "id_test"))
                If t Is Nothing OrElse CStr(t("type")) <> "practical" Then Return "[]"
                If t("questions") Is Nothing Then
                    t("questions") = New JArray(Draw(PracOf(CInt(t("id_skill")), I(f, "Question_level")), CInt(t("Num_questions"))).Select(Function(x) New JObject(New JProperty("id", x("id")), New JProperty("See_question", 0))).ToArray())
                End If
                Return Arr(t("questions").Select(Function(q) Prac(Find("practical", CInt(q("id"))), CInt(q("See_question")))))
            Case "test_centers/admin/update_test_center_charge.php"
                Dim ce = Find("centers", I(f, "test_center_id"))
                If ce Is Nothing Then Return "0"
                ce("charge") = Math.Max(0, CInt(ce("charge")) - 1)
            Case "test_centers/update_num_test.php"
                Dim t = Find("tests", I(f, "id_test"))
                If t Is Nothing Then Return "0"
                t("starts") = t.Value(Of Integer)("starts") + 1
            Case "test_centers/student/update_pretest_count.php"
                Dim st = Find("students", I(f, "id_student"))
                If st Is Nothing Then Return "0"
                st("pretests") = Math.Max(0, CInt(st("pretests")) - 1)
            Case "test_centers/admin/ins_log.php"
                Dim ce = Find("centers", I(f, "test_center_id"))
                If ce Is Nothing Then Return "0"
                If ce("log") Is Nothing Then ce("log") = New JArray
                CType(ce("log"), JArray).Add(f("message"))
                Console.WriteLine("log " & I(f, "test_center_id") & ": " & f("message"))
            Case "test_centers/save_score.php"
                Dim id, sc As Double
                If Not Num(f("id_test"), id) OrElse Not Num(f("Score"), sc) Then Return "0"
                Dim t = Find("tests", CInt(id))
                If t IsNot Nothing Then
                    t("Score") = sc
                    If f("status") IsNot Nothing Then t("status") = f("status")
                End If
            Case "test_centers/admin/student_test_record.php"
                Dim rows = D("tests").Where(Function(x) CInt(x("test_center_id")) = I(f, "test_center_id") AndAlso CInt(x("id_student")) = I(f, "id_student")).ToList()
                If rows.Count = 0 Then Return "{""status"":0}"
                Return Arr(rows.Select(Function(x) New JObject(New JProperty("id", x("id")), New JProperty("id_skill", x("id_skill")),
                    New JProperty("skill", Find("skills", CInt(x("id_skill")))("name")), New JProperty("Test_type", If(CStr(x("type")) = "theory", "تئوری", "عملی")),
                    New JProperty("Test_date", x("date")), New JProperty("Num_questions", x("Num_questions")),
                    New JProperty("Score", If(x("Score") Is Nothing OrElse x("Score").Type = JTokenType.Null, "", CDbl(x("Score")).ToString(CultureInfo.InvariantCulture))),
                    New JProperty("Accepted_rejected", If(CStr(x("status")), "")))))
            Case "test_centers/student/gettheoretical_questions_pretest_review.php"
                Dim t = Find("tests", I(f, "Id_Exam_Pretest"))
                If t Is Nothing OrElse t("questions") Is Nothing OrElse CStr(t("type")) <> "theory" Then Return "[]"
                Return Arr(t("questions").Select(Function(q)
                                                     Dim o = Pick(Find("theory", CInt(q("id"))), "Question", "op1", "op2", "op3", "op4", "correct_ans")
                                                     o("User_Ans") = q("User_Ans")
                                                     Return o
                                                 End Function))
            Case "test_centers/ins_q.php"
                Dim sk As Double, code As Integer
                If Not Num(f("id_skill"), sk) Then Return "0"
                Dim o As New JObject(New JProperty("id", NextId("practical")), New JProperty("id_skill", CInt(sk)))
                If Integer.TryParse(f("Question_code"), code) Then o("Question_code") = code Else o("Question_code") = f("Question_code")
                o("Question") = f("Question")
                o("level") = 1
                CType(D("practical"), JArray).Add(o)
            Case "test_centers/ins_q2.php"
                Dim sk As Double
                If Not Num(f("id_skill"), sk) Then Return "0"
                Dim o As New JObject(New JProperty("id", NextId("theory")), New JProperty("id_skill", CInt(sk)))
                For Each k In {"Question", "op1", "op2", "op3", "op4"}
                    o(k) = f(k)
                Next
                o("correct_ans") = I(f, "correct_ans")
                CType(D("theory"), JArray).Add(o)
            Case "getmyquestionicdl"
                ' Frmexam drops the 7 characters after the first ("data": ) and the two rows its split makes of the rest.
                Dim q = D("icdl").Where(Function(x) CInt(x("standardID")) = I(f, "standard")).Select(Function(x) Pick(x, "id", "standardID", "code", "question"))
                Return New JObject(New JProperty("data", New JArray(q.ToArray())), New JProperty("status", 1)).ToString(Formatting.None)
        End Select
        Return "1"
    End Function
End Module
