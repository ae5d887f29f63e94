Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json

Public Class Frmlogin
    ''' <summary>
    ''' On load, every caption control is switched to GDI+ compatible text rendering and then given
    ''' the bold 12-point font from CustomFont.GetInstance. After that, remembered credentials are
    ''' restored and connectivity is checked.
    ''' </summary>
    Private Sub Frmlogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Btnlogin.UseCompatibleTextRendering = True
        Btncancel.UseCompatibleTextRendering = True
        Label1.UseCompatibleTextRendering = True
        Label2.UseCompatibleTextRendering = True
        Chkremember.UseCompatibleTextRendering = True
        Btnlogin.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Btncancel.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label2.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Chkremember.Font = CustomFont.GetInstance(12, FontStyle.Bold)


        ' The saved fields are read only when rem_pass1 is exactly "1", the value Btnlogin_Click
        ' writes while the box is checked. Any other value leaves both text boxes empty and the
        ' box unchecked.
        If GetSetting("Evremex", "setting", "rem_pass1", "") = "1" Then
            Txtusername.Text = GetSetting("Evremex", "setting", "username1", "")
            ' The password is kept encrypted for this Windows user (DPAPI); one kept in plain text
            ' by an earlier version is not read back, and is asked for again.
            Try
                ' The stored text is Base64 of DPAPI-protected UTF-8 bytes, the reverse of what
                ' Btnlogin_Click saves. If it fails to decode or decrypt, the call throws and the
                ' empty Catch leaves the password box blank.
                Txtpassword.Text = Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(GetSetting("Evremex", "setting", "password1", "")), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
            Catch ex As Exception
            End Try

            Chkremember.Checked = True
        Else
            Chkremember.Checked = False
        End If

        ' This is only a warning. The form stays open and a login can still be tried.
        If CheckForInternetConnection() = False Then
            MessageBox.Show("کاربر گرامی سیستم شما به اینترنت متصل نمی باشد لطفاً اتصالات را چک کنید", "عدم اتصال به اینترنت", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Reachability means a plain GET to the portal root returns a response. Any exception counts
    ''' as offline, including the WebException that GetResponse raises for an HTTP error status.
    ''' </summary>
    Function CheckForInternetConnection() As Boolean
        Try
            ' The body is never read. Closing the response only releases the connection.
            Dim response As WebResponse = WebRequest.Create("http://exam-portal.example/").GetResponse()
            response.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends an empty form POST to url and returns True when the reply contains the character "1"
    ''' anywhere. Exceptions are not caught here and reach the caller.
    ''' </summary>
    Function test(ByVal url As String) As Boolean
        Dim request As WebRequest = WebRequest.Create(url)
        request.Method = "POST"
        Dim postData As String = ""

        Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = byteArray.Length
        Dim dataStream As Stream = request.GetRequestStream()
        dataStream.Write(byteArray, 0, byteArray.Length)
        dataStream.Close()
        Dim response As WebResponse = request.GetResponse()
        Console.WriteLine((CType(response, HttpWebResponse)).StatusDescription)
        dataStream = response.GetResponseStream()
        Dim reader As New StreamReader(dataStream)
        Dim responseFromServer As String = reader.ReadToEnd()
        response.Close()
        ' This is a substring test, so replies of "1", "10" or "0,1" all give True.
        If responseFromServer.Contains("1") Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Posts the national code and password from the text boxes as a form body, parses the JSON
    ''' reply, and returns its status field. A status of 0 means rejected, -1 means the request or
    ''' parsing threw, and any other value means accepted.
    ''' </summary>
    Function Login(ByVal url As String, username As String, password As String) As Integer
        Dim result As Integer
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            request.Method = "POST"
            ' EscapeDataString percent-encodes the text, so "a&b" is sent as "a%26b" and cannot
            ' start a separate form field.
            Dim postData As String = "National_Code=" + Uri.EscapeDataString(Txtusername.Text) + "&Password=" + Uri.EscapeDataString(Txtpassword.Text)

            Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = byteArray.Length
            Dim dataStream As Stream = request.GetRequestStream()
            dataStream.Write(byteArray, 0, byteArray.Length)
            dataStream.Close()
            Dim response As WebResponse = request.GetResponse()
            Console.WriteLine((CType(response, HttpWebResponse)).StatusDescription)
            dataStream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()

            Dim dictionary = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(responseFromServer)
            ' If the reply has no status key, the lookup throws and the Catch below turns the
            ' result into -1.
            Dim loginStatus As Integer = CInt(dictionary("status"))
            ' Any non-zero status fills the shared fields that Btnlogin_Click and Frm_main read.
            ' Val reads leading digits, so "12abc" becomes 12 and text with no leading digits
            ' becomes 0.
            If Not loginStatus = 0 Then
                national_code = Txtusername.Text
                id_student = CInt(Val(dictionary("id").ToString))
                student_full_name = dictionary("full_name").ToString
                test_center_id = CInt(Val(dictionary("test_center_id").ToString))
                test_center_name = dictionary("name").ToString
                test_center_charge = CInt(Val(dictionary("charge").ToString))
            End If
            result = loginStatus
        Catch ex As Exception
            ' The error is reported here, so the caller treats -1 as already handled and shows
            ' nothing more.
            MsgBox("کاربر گرامی متاسفانه خطایی رخ داده مجدد تلاش نمایید" & vbNewLine & ex.Message)
            result = -1
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Posts to a separate fixed endpoint with the field text concatenated as typed. It shows the
    ''' request body and the raw reply in message boxes and returns nothing.
    ''' </summary>
    Sub Login2()
        Dim request As WebRequest = WebRequest.Create("http://203.0.113.10:3002/login/")
        request.Method = "POST"
        Dim postData As String = "nationalCode=" + Txtusername.Text + "&password=" + Txtpassword.Text
        MsgBox(postData)
        Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = byteArray.Length
        Dim dataStream As Stream = request.GetRequestStream()
        dataStream.Write(byteArray, 0, byteArray.Length)
        dataStream.Close()
        Dim response As WebResponse = request.GetResponse()
        Console.WriteLine((CType(response, HttpWebResponse)).StatusDescription)
        dataStream = response.GetResponseStream()
        Dim reader As New StreamReader(dataStream)
        Dim responseFromServer As String = reader.ReadToEnd()
        MsgBox(responseFromServer)
        response.Close()

    End Sub

    ''' <summary>
    ''' Uses the same "1"-substring test as test, but goes through WebClient with ASCII encoding.
    ''' When the upload throws, the exception is swallowed and the function ends without a Return,
    ''' so it yields the Boolean default, False.
    ''' </summary>
    Public Function AuthUser(ByVal AuthenticationPage As String) As Boolean
        Try
            Dim wc As New WebClient
            wc.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
            Dim postData As String = ""

            Dim RawResponse As Byte() = wc.UploadData(AuthenticationPage, "POST", System.Text.Encoding.ASCII.GetBytes(postData))
            Dim Feedback As String = System.Text.Encoding.ASCII.GetString(RawResponse)
            If Feedback.Contains("1") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Settings are written before the login attempt, so they persist even if login fails.
    ''' Unchecking resets only the flag to "0"; the earlier username and password entries stay
    ''' stored but are not read on load.
    ''' </summary>
    Private Sub Btnlogin_Click(sender As Object, e As EventArgs) Handles Btnlogin.Click

        If Chkremember.Checked Then
            SaveSetting("Evremex", "setting", "rem_pass1", "1")
            SaveSetting("Evremex", "setting", "username1", Txtusername.Text)
            SaveSetting("Evremex", "setting", "password1", Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(Encoding.UTF8.GetBytes(Txtpassword.Text), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)))
        Else
            SaveSetting("Evremex", "setting", "rem_pass1", "0")
        End If

        Dim result As Integer = Login("https://exam-portal.example/Test_centers/login.php", Txtusername.Text, Txtpassword.Text)

        ' A result of 0 means invalid credentials. A result of -1 was already reported inside
        ' Login, so it falls through silently. Any other value opens the main form.
        If result = 0 Then
            MessageBox.Show("نام کاربری و کلمه عبور شما معتبر نمی باشد", "نامغتبر بودن", MessageBoxButtons.OK, MessageBoxIcon.Error)

        ElseIf result <> -1 Then
            Frm_main.Txtfullname.Text = student_full_name
            Frm_main.Txttest_center.Text = test_center_name
            ' The token shown on the main form is copied from this form's TxtuserToken box, not
            ' taken from the login reply.
            Frm_main.TxtuserToken.Text = TxtuserToken.Text
            ' The form is hidden rather than closed, so its controls stay available while Frm_main
            ' is shown.
            Me.Hide()
            Frm_main.Show()

        End If
    End Sub

    Private Sub Txtusername_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtusername.KeyPress

    End Sub

    Private Sub Btncancel_Click(sender As Object, e As EventArgs) Handles Btncancel.Click
        ' Exit closes every open form and ends the message loop, not just this window.
        Application.Exit()
    End Sub

    Private Sub Txtusername_TextChanged(sender As Object, e As EventArgs) Handles Txtusername.TextChanged

    End Sub
End Class
