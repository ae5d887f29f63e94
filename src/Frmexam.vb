Imports System.Web.Script.Serialization
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.Web.HttpUtility
Imports System.Net
Imports System.IO
Imports Newtonsoft.Json.Linq
''' <summary>
''' A form that asks a web service for exam questions and shows them as rows of a grid. On load it
''' reads a stored user token and the standard and test numbers from two text boxes, then calls
''' getMyQuestion. getMyQuestion posts these values, puts the raw reply in Txtquestion and trims it.
''' It then hands the reply to ConvertJSONToDataTable, whose DataTable becomes the grid's data
''' source. The parser splits the text on braces, commas and colons rather than using a JSON
''' library. It therefore assumes flat objects whose names and values hold no colons.
''' </summary>
Public Class Frmexam

    Private Sub Frmexam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim userToken As String
        ' GetSetting returns the empty default when nothing has been saved yet, so the request is
        ' then sent with an empty authorization value.
        userToken = GetSetting("Evremex", "setting", "userToken", "")
        getMyQuestion("http://203.0.113.10:3002/getMyQuestionIcdl", Val(Txtstandard_id.Text), Val(Txtid_test.Text), userToken)
        ' Each pair of lines stores the last row's index (RowCount - 1) in Txtrowcount and removes
        ' that row, so the last two grid rows are dropped.
        Txtrowcount.Text = DataGridView1.RowCount - 1
        DataGridView1.Rows.RemoveAt(Val(Txtrowcount.Text))
        Txtrowcount.Text = DataGridView1.RowCount - 1
        DataGridView1.Rows.RemoveAt(Val(Txtrowcount.Text))

    End Sub

    Function getMyQuestion(url As String, standard_id As Integer, exam_id As Integer, userToken As String)
        Dim request As WebRequest
        request = WebRequest.Create(url)
        request.Method = "POST"
        request.Headers.Add("authorization:" + userToken)

        ' Both values are integers, so the form body needs no escaping.
        Dim postData As String = "standard=" & standard_id & "&exam=" & exam_id
        Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(postData)
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = byteArray.Length
        Dim dataStream As Stream = request.GetRequestStream()
        dataStream.Write(byteArray, 0, byteArray.Length)
        dataStream.Close()

        Dim response As WebResponse = request.GetResponse()
        Console.WriteLine(CType(response, HttpWebResponse).StatusDescription)

        dataStream = response.GetResponseStream()
        Dim reader As New StreamReader(dataStream)
        Dim responseFromServer As String = reader.ReadToEnd()
        Txtquestion.Text = responseFromServer

        response.Close()

        DataGridView1.AutoGenerateColumns = False
        Dim trimmedJson As String
        ' Remove(1, 7) keeps the first character and drops the next seven, so "X1234567[...]"
        ' becomes "X[...]".
        trimmedJson = Txtquestion.Text.Remove(1, 7)
        Txtquestion.Text = trimmedJson
        ' With AutoGenerateColumns off, only columns already defined on the grid are shown.
        DataGridView1.DataSource = ConvertJSONToDataTable(trimmedJson)
        Return Nothing
    End Function
    Private Function ConvertJSONToDataTable(ByVal jsonString As String) As DataTable
        Dim dt As DataTable = New DataTable()
        ' After the brackets go, "{a:1},{b:2}" splits into "{a:1", ",{b:2" and a trailing empty
        ' piece.
        Dim jsonStringArray = jsonString.Replace("[", "").Replace("]", "").Split("}")
        Dim ColumnsName As List(Of String) = New List(Of String)()

        For Each jSA As String In jsonStringArray
            Dim jsonStringData = jSA.Replace("{", "").Replace("}", "").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)

            For Each ColumnsData As String In jsonStringData

                Try
                    Dim idx As Integer = ColumnsData.IndexOf(":")
                    ' A piece with no colon is the rest of a value that held a comma: no column.
                    If idx < 0 Then Continue For
                    ' idx - 1 also drops the character just before the colon, so for "\"id\":5"
                    ' (idx 4) the name is "\"id", which becomes "id" once the quotes are removed.
                    Dim ColumnsName_Str As String = ColumnsData.Substring(0, idx - 1)
                    Dim ColumnsValue_Str As String = ColumnsData.Substring(idx + 1)

                    If Not ColumnsName.Contains(ColumnsName_Str) Then
                        ColumnsName.Add(ColumnsName_Str.Replace("""", ""))
                    End If

                Catch ex As Exception
                    Throw New Exception(String.Format("Error Parsing Column Name : {0}", ColumnsData))
                End Try
            Next

            For Each ColumnsName_Str As String In ColumnsName
                dt.Columns.Add(ColumnsName_Str)
            Next

            ' Only the first object decides the columns; names seen only in later objects get no
            ' column.
            Exit For
        Next

        ' Every piece becomes a row, so the trailing empty piece after the last brace adds a row
        ' with no values.
        For Each jSA As String In jsonStringArray
            Dim jsonStringData = jSA.Replace("{", "").Replace("}", "").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim nr As DataRow = dt.NewRow()
            Dim last_column As String = Nothing

            For Each ColumnsData As String In jsonStringData
                ' A failure in one piece is swallowed, which leaves that cell empty and keeps the
                ' row.
                Try
                    Dim idx As Integer = ColumnsData.IndexOf(":")
                    ' A piece with no colon goes on the value before it, with the comma the split took.
                    If idx < 0 Then
                        nr(last_column) = nr(last_column) & "," & ColumnsData.Replace("""", "")
                        Continue For
                    End If
                    Dim ColumnsName_Str As String = ColumnsData.Substring(0, idx - 1).Replace("""", "")
                    Dim ColumnsValue_Str As String = ColumnsData.Substring(idx + 1).Replace("""", "")
                    nr(ColumnsName_Str) = ColumnsValue_Str
                    last_column = ColumnsName_Str

                Catch ex As Exception
                End Try
            Next

            dt.Rows.Add(nr)
        Next

        Return dt
    End Function

End Class
