' Loads an Excel worksheet into the grid and posts its rows to a web endpoint, one form request
' per row, so Button1 must fill the grid before Button2 or Button3 have anything to send. The
' practical path stages columns 0 and 2 in the two text boxes and sends them with a fixed skill
' id. The theory path sends columns 0 to 5 as a question, four options and an answer. Separately,
' Button4 creates an Access database file through Office automation, and Button5 builds a table in
' that file and inserts five fixed rows, so Button5 needs Button4 to have run first.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Public Class Form22
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The ACE provider with the Excel 12.0 Xml property reads an .xlsx workbook, and a
        ' bracketed sheet name ending in $ addresses a whole worksheet as a table.
        Dim dbConnection As New OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0;Data Source='c:\q\Book1.xlsx';Extended Properties='Excel 12.0 Xml';")
        Dim dbAdapter As New OleDbDataAdapter("select * from [Sheet2$]", dbConnection)
        ' The mapping only renames the DataSet table; the grid binds by index, so the name has no
        ' effect on what is shown.
        dbAdapter.TableMappings.Add("Table", "Net-informations.com")
        Dim dbDataSet As New DataSet()

        ' Fill opens the closed connection itself and closes it again when done.
        dbAdapter.Fill(dbDataSet)
        ' Binding replaces whatever the grid showed before, and both send methods read straight
        ' from these rows.
        DataGridView1.DataSource = dbDataSet.Tables(0)

        dbConnection.Close()
    End Sub
    Public Function Send_practical_questions(url As String) As Object
        ' The message box blocks, so no request is sent until the user dismisses it; with an empty
        ' grid it shows -1 and the loop below runs zero times.
        MsgBox(DataGridView1.RowCount - 1)
        ' Requests go out one after another in grid order, and each UploadData call blocks the
        ' form until the server answers.
        For rowIdx As Integer = 0 To DataGridView1.RowCount - 1
            ' The text boxes stage the two values being sent; after the loop they hold the last
            ' row's values.
            TextBox1.Text = DataGridView1.Rows(rowIdx).Cells(0).Value.ToString
            TextBox2.Text = DataGridView1.Rows(rowIdx).Cells(2).Value.ToString
            ' Headers belong to the WebClient instance, so a fresh client per row needs the
            ' content type set again each time.
            Dim webClient As New Net.WebClient
            webClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
            ' UrlEncode escapes reserved characters, so a code of "A&B" goes out as "A%26B" and
            ' cannot split into an extra field.
            Dim params As String = String.Format("id_skill={0}&Question_code={1}&Question={2}", System.Web.HttpUtility.UrlEncode("6"), System.Web.HttpUtility.UrlEncode(TextBox1.Text), System.Web.HttpUtility.UrlEncode(TextBox2.Text))
            ' ASCII encoding is enough here because UrlEncode percent-escapes every non-ASCII
            ' character.
            Dim data As Byte() = webClient.UploadData(url, "POST", System.Text.Encoding.ASCII.GetBytes(params))
            Dim responseString As String = System.Text.Encoding.ASCII.GetString(data)

        Next

    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Send_practical_questions("https://exams.example/Test_centers/ins_q.php")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Send_theory_questions("https://exams.example/Test_centers/ins_q2.php")

    End Sub
    Public Function Send_theory_questions(url As String) As Object
        MsgBox(DataGridView1.RowCount - 1)

        For rowIdx As Integer = 0 To DataGridView1.RowCount - 1
            TextBox1.Text = DataGridView1.Rows(rowIdx).Cells(0).Value.ToString
            TextBox2.Text = DataGridView1.Rows(rowIdx).Cells(2).Value.ToString
            Dim webClient As New Net.WebClient
            webClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

            ' Unlike the practical path, every field is read straight from the row's cells, and
            ' the skill id is fixed at "1".
            Dim params As String = String.Format("id_skill={0}&Question={1}&op1={2}&op2={3}&op3={4}&op4={5}&correct_ans={6}", System.Web.HttpUtility.UrlEncode("1"), _
                                                 System.Web.HttpUtility.UrlEncode(DataGridView1.Rows(rowIdx).Cells(0).Value.ToString), _
                                                 System.Web.HttpUtility.UrlEncode(DataGridView1.Rows(rowIdx).Cells(1).Value.ToString), System.Web.HttpUtility.UrlEncode(DataGridView1.Rows(rowIdx).Cells(2).Value.ToString), _
                                                 System.Web.HttpUtility.UrlEncode(DataGridView1.Rows(rowIdx).Cells(3).Value.ToString), System.Web.HttpUtility.UrlEncode(DataGridView1.Rows(rowIdx).Cells(4).Value.ToString), System.Web.HttpUtility.UrlEncode(DataGridView1.Rows(rowIdx).Cells(5).Value.ToString))
            Dim data As Byte() = webClient.UploadData(url, "POST", System.Text.Encoding.ASCII.GetBytes(params))
            Dim responseString As String = System.Text.Encoding.ASCII.GetString(data)
            ' From the second row on, a row that fails is named with its error, and the rest go on.
            If Err.Number <> 0 Then MsgBox(rowIdx & ": " & Err.Description)
            ' Each pass through this statement clears Err, so the check above reports only an
            ' error raised in the current row.
            On Error Resume Next
        Next
    End Function

    Private Sub Form22_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim oAccess As Microsoft.Office.Interop.Access.Application = Nothing
        oAccess = New Microsoft.Office.Interop.Access.Application()
        Try
            ' Finally makes Quit run even when creating the database throws, so no Access instance
            ' is left running.
            oAccess.NewCurrentDatabase("c:\access\test.accdb", _
            Microsoft.Office.Interop.Access.AcNewDatabaseFormat.acNewDatabaseFormatAccess2007)
        Finally
            oAccess.Quit()
        End Try
        ' Releasing the COM wrapper lets the Access process exit once it has quit.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(oAccess)
        oAccess = Nothing
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        create_table()
    End Sub
    Private Sub create_table()

        Try
            Dim strStartPath As String
            ' CodeBase is a URI, so its directory part is turned back into a local path through
            ' Uri.LocalPath.
            strStartPath = System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().CodeBase)
            strStartPath = New Uri(strStartPath).LocalPath

            Dim ConnString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=c:\access\test.accdb"
            Dim accessConn As New OleDbConnection(ConnString)
            Dim sqlString As String
            ' CREATE TABLE fails if the table already exists, which sends control to the Catch and
            ' closes the form.
            sqlString = "CREATE TABLE Tblstudent ("
            sqlString &= "ProposalNumber  INTEGER  PRIMARY KEY"
            sqlString &= ",FirstName   CHAR (15)"
            sqlString &= ",LastName   CHAR (20)"
            sqlString &= ",Address    CHAR (30)"
            sqlString &= ",PostalCode   CHAR (10)"
            sqlString &= ",average   long"
            sqlString &= ",Phone    CHAR (14)"


            sqlString &= ");"

            Dim xlscmd As New System.Data.SqlClient.SqlCommand()
            Dim cmd As OleDbCommand
            ' The table exists once ExecuteNonQuery returns, so reopening the connection is enough
            ' for the inserts to see it.
            accessConn.Open()
            cmd = New OleDbCommand(sqlString, accessConn)
            cmd.ExecuteNonQuery()
            accessConn.Close()

            accessConn.Open()

            ' Keys 1 to 5 are fixed, so a second run would break the primary key even if the table
            ' survived.
            sqlString = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)" & _
                                       "VALUES (1,'Omid','rahimi','bojnurd','1000000001',19,0) "
            cmd = New OleDbCommand(sqlString, accessConn)
            cmd.ExecuteNonQuery()

            sqlString = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)" & _
                      "VALUES (2,'kaveh','nouri','bojnurd','100000002',18,0) "
            cmd = New OleDbCommand(sqlString, accessConn)
            cmd.ExecuteNonQuery()

            sqlString = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)" & _
                       "VALUES (3,'babak','jafari','bojnurd','10000003',20,0) "
            cmd = New OleDbCommand(sqlString, accessConn)
            cmd.ExecuteNonQuery()

            sqlString = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)" & _
                          "VALUES (4,'farid','kazemi','bojnurd','100000004',18,0) "
            cmd = New OleDbCommand(sqlString, accessConn)
            cmd.ExecuteNonQuery()

            sqlString = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)" & _
                          "VALUES (5,'arash','moradi','bojnurd','100000005',20,0) "
            cmd = New OleDbCommand(sqlString, accessConn)
            cmd.ExecuteNonQuery()

            accessConn.Close()

        Catch ex As Exception
            ' No transaction wraps these steps, so a failure part-way leaves any rows already
            ' inserted in place before the form closes.
            MsgBox(ex.Message, , "create_table")
            Me.Close()
        End Try


    End Sub
End Class
