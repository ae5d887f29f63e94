Imports System.Web
Imports System.Net
Imports System.Text
Imports System.IO


''' <summary>
''' Form with two buttons that each call a server page and report "active" or "not active" in a
''' message box, plus a trackbar and the arrow keys that change TextBox1's font size.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If AuthUser("http://activation.example/test/tt.php") Then
            MsgBox("active")
        Else
            MsgBox("not active")
        End If
    End Sub
    ''' <summary>
    ''' Posts an empty form-encoded body to the given page. It returns True when the ASCII-decoded
    ''' reply contains the character "1" anywhere, so replies such as "10" or "0 1" also count as
    ''' active. Network or HTTP errors from UploadData are not caught here, so they reach
    ''' Button1_Click.
    ''' </summary>
    Function AuthUser(ByVal AuthenticationPage As String) As Boolean

        Dim objDataCollector As New System.Net.WebClient()
        objDataCollector.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

        ' String.Format("") yields an empty string, so the request body is zero bytes.
        Dim post_data As String = String.Format("")

        Dim resp As Byte() = objDataCollector.UploadData(AuthenticationPage, _
        "POST", _
        System.Text.Encoding.ASCII.GetBytes(post_data))

        ' translate bytes of response to string
        Dim resp2 As String = System.Text.Encoding.ASCII.GetString(resp)
        ' Shows the raw reply before it is checked.
        MsgBox(resp2)
        If (resp2.Contains("1")) Then
            ' access is correct 
            Return True
        Else

            ' access is wrong 
            Return False
        End If
    End Function

    Function test(ByVal url As String) As String
        Dim request As WebRequest = WebRequest.Create(url)
        request.Method = "POST"

        ' Create POST data and convert it to a byte array.
        Dim postData = ""
        Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
        request.ContentType = "Content-type: application/json"

        ' ContentLength has to be set before GetRequestStream is called; with the empty body it is
        ' 0.
        request.ContentLength = byteArray.Length

        ' Get the request stream.
        Dim dataStream As Stream = request.GetRequestStream()

        ' Write the data to the request stream.
        dataStream.Write(byteArray, 0, byteArray.Length)

        ' Close the Stream object.
        dataStream.Close()

        ' GetResponse throws a WebException on a failing HTTP status, and nothing here catches it.
        Dim response As WebResponse = request.GetResponse()
        ' Display the status.
        Console.WriteLine(DirectCast(response, HttpWebResponse).StatusDescription)

        ' Get the stream containing content returned by the server.
        dataStream = response.GetResponseStream()

        ' Open the stream using a StreamReader for easy access.
        Dim reader As StreamReader = New StreamReader(dataStream)

        ' Read the content.
        Dim responseFromServer = reader.ReadToEnd()


        response.Close()
        ' Case-sensitive substring test, so "correct" in lower case would not match.
        If (responseFromServer.Contains("Correct")) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If test("http://activation.example/test/check_soft_active.php") Then
            MsgBox("active")
        Else
            MsgBox("not active")
        End If

    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' Font size is 9 points plus the trackbar position, so a value of 3 gives 12 points.
        TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9 + TrackBar1.Value, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

    ''' <summary>
    ''' Up and Down adjust the trackbar by one. The scroll handler is called directly because
    ''' setting Value in code does not raise Scroll. That handler ignores its arguments, so passing
    ''' Nothing is fine.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Up Then
            If TrackBar1.Value < TrackBar1.Maximum Then
                TrackBar1.Value = TrackBar1.Value + 1
                TrackBar1_Scroll(Me, Nothing)
            End If

        End If
        If e.KeyCode = Keys.Down Then
            If TrackBar1.Value > 0 Then
                TrackBar1.Value = TrackBar1.Value - 1
                TrackBar1_Scroll(Me, Nothing)
            End If
        End If
    End Sub
End Class
