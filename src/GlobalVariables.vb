Imports System.Net

''' <summary>
''' What the login fills and the exams share, and the posts that tell the exam service of an exam.
''' </summary>
Public Module GlobalVariables
    Public national_code As String = ""
    Public id_student As Integer
    Public student_full_name As String = ""
    Public test_center_id As Integer
    Public test_center_name As String = ""
    Public test_center_charge As Integer
    Public pretest As Boolean
    Public passing_mark As Integer = 60
    Public rightqu_a As Integer
    ''' <summary>
    ''' Fault count; each failed check in the test form adds one to it.
    ''' </summary>
    Public falsequ_a As Integer
    Public strEVersion As String = ""

    Public Function update_test_center_charge(url As String) As Boolean
        Return post_to_service(url, String.Format("test_center_id={0}", test_center_id))
    End Function

    Public Function update_Num_test(url As String, id_test As Integer) As Boolean
        Return post_to_service(url, String.Format("id_test={0}", id_test))
    End Function

    Public Function update_pretest_count(url As String) As Boolean
        Return post_to_service(url, String.Format("id_student={0}", id_student))
    End Function

    Public Function ins_log(url As String, test_center_id As Integer, message As String) As Boolean
        ' Only message is URL-encoded, since the two ids are integers; an & or = in the message
        ' would otherwise start a new field.
        Return post_to_service(url, String.Format("test_center_id={0}&id_student={1}&message={2}", test_center_id, id_student, System.Web.HttpUtility.UrlEncode(message)))
    End Function

    ''' <summary>
    ''' Every update posts here and gets back only True or False; any exception, from a bad URL to a
    ''' network failure, becomes False.
    ''' </summary>
    Private Function post_to_service(url As String, postString As String) As Boolean
        Try
            Dim client As New WebClient()
            ' This header makes the server read the body as form fields, such as id_test=5.
            client.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
            Dim postData() As Byte = client.UploadData(url, "POST", System.Text.Encoding.UTF8.GetBytes(postString))
            ' Any "1" in the reply counts as success, so "1", "10" and "0,1" all give True.
            Return System.Text.Encoding.UTF8.GetString(postData).Contains("1")
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
