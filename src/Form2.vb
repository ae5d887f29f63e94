' Loads a worksheet from a fixed Excel workbook into the grid, then posts each grid row to a web
' endpoint as a URL-encoded form, one request per row. Button1 fills DataGridView1 through the ACE
' OLEDB provider. Button2 and Button3 send from that grid, so the workbook must be loaded first.
Imports System.Data.OleDb
Imports System.Web
Public Class Form2

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim CN As OleDb.OleDbConnection
        Dim DbAdapter1 As OleDb.OleDbDataAdapter
        Dim DsExcel As DataSet
        ' Opening needs the ACE 12.0 provider installed. With no HDR setting, the provider reads
        ' the sheet's first row as column names, so that row never becomes a grid row.
        CN = New OleDb.OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0;Data Source='c:\q\Book1.xlsx';Extended Properties='Excel 12.0 Xml';")
        DbAdapter1 = New OleDb.OleDbDataAdapter("select * from [Sheet2$]", CN)
        ' Fill names its first result table "Table", and this mapping renames it; Tables(0) below
        ' still finds it by position.
        DbAdapter1.TableMappings.Add("Table", "Net-informations.com")
        DsExcel = New DataSet
        ' Fill opens the closed connection itself and closes it again when done.
        DbAdapter1.Fill(DsExcel)
        DataGridView1.DataSource = DsExcel.Tables(0)
        CN.Close()
    End Sub

    Function Send_practical_questions(ByVal url As String)

        MsgBox(DataGridView1.RowCount - 1)

        Dim i As Integer

        For i = 0 To DataGridView1.RowCount - 1
            ' The text boxes show the current row's code and question while the loop runs.
            Me.TextBox1.Text = DataGridView1.Rows(i).Cells(0).Value.ToString

            Me.TextBox2.Text = DataGridView1.Rows(i).Cells(2).Value.ToString

            Dim MyWebClient As New System.Net.WebClient()
            MyWebClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

            ' The integer 6 becomes the string "6". UrlEncode escapes any & or = in the cell text,
            ' so each value stays in its own field.
            Dim postData As String = String.Format("id_skill={0}&Question_code={1}&Question={2}", HttpUtility.UrlEncode(6), HttpUtility.UrlEncode(Me.TextBox1.Text), HttpUtility.UrlEncode(Me.TextBox2.Text))

            ' ASCII is enough here because UrlEncode percent-encodes non-ASCII characters as UTF-8
            ' bytes.
            Dim responseArray() As Byte = MyWebClient.UploadData(url, "POST", System.Text.Encoding.ASCII.GetBytes(postData))

            Dim response As String = System.Text.Encoding.ASCII.GetString(responseArray)
            MyWebClient.Dispose()

        Next
    End Function

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        Send_practical_questions("http://testcenter.example/Test_centers/ins_q.php")
     
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Send_theory_questions("http://testcenter.example/Test_centers/ins_q2.php")

    End Sub

    Function Send_theory_questions(ByVal url As String)

        MsgBox(DataGridView1.RowCount - 1)

        Dim i As Integer

        For i = 0 To DataGridView1.RowCount - 1
            Me.TextBox1.Text = DataGridView1.Rows(i).Cells(0).Value.ToString

            Me.TextBox2.Text = DataGridView1.Rows(i).Cells(2).Value.ToString

            Dim MyWebClient As New System.Net.WebClient()
            MyWebClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

            ' Theory rows hold the question in column 0, four options in columns 1 to 4 and the
            ' correct answer in column 5, all sent under skill id 1.
            Dim postData As String = String.Format("id_skill={0}&Question={1}&op1={2}&op2={3}&op3={4}&op4={5}&correct_ans={6}", HttpUtility.UrlEncode(1), HttpUtility.UrlEncode(DataGridView1.Rows(i).Cells(0).Value.ToString),
                                                   HttpUtility.UrlEncode(DataGridView1.Rows(i).Cells(1).Value.ToString), HttpUtility.UrlEncode(DataGridView1.Rows(i).Cells(2).Value.ToString),
                                                   HttpUtility.UrlEncode(DataGridView1.Rows(i).Cells(3).Value.ToString), HttpUtility.UrlEncode(DataGridView1.Rows(i).Cells(4).Value.ToString), HttpUtility.UrlEncode(DataGridView1.Rows(i).Cells(5).Value.ToString))

            Dim responseArray() As Byte = MyWebClient.UploadData(url, "POST", System.Text.Encoding.ASCII.GetBytes(postData))

            Dim response As String = System.Text.Encoding.ASCII.GetString(responseArray)
            MyWebClient.Dispose()

            ' This takes effect only once reached, so an error on the first row still stops the
            ' loop; a later row that fails is named with its error, and the rest go on.
            If Err.Number <> 0 Then MsgBox(i & ": " & Err.Description)
            On Error Resume Next
        Next
    End Function
End Class
