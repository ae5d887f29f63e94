Imports System.Net
Imports System.IO
Imports Newtonsoft.Json
Imports System.Text

''' <summary>
''' Fetches one student's test records for the current test center from a web endpoint, shows them
''' in a grid with numbering and row colors, and lets the user open a detail form or export the grid
''' to Excel. Loading runs once when the form loads and fills DataGridView2. The double-click
''' handler and the export read back from that grid by column position, so they depend on the grid's
''' designer-defined column order. The form disposes itself when closed.
''' </summary>
Public Class FrmStudent_Test_Record
    Private Sub FrmStudent_Test_Record_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub FrmStudent_Test_Record_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Val turns an empty or non-numeric id box into 0, and that 0 is still posted.
        Student_Test_Record("http://testcenter.example/Test_centers/admin/Student_Test_Record.php", GlobalVariables.test_center_id, Val(Txtid_student.Text))
    End Sub
    Function Student_Test_Record(url As String, test_center_id As Integer, id_student As Integer)
        Dim ws As WebRequest = WebRequest.Create(url)
        ws.Method = "POST"
        ' Both values are integers, so the form body needs no URL-encoding.
        Dim postData As String = "test_center_id=" & test_center_id & "&id_student=" & id_student
        Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(postData)
        ws.ContentType = "application/x-www-form-urlencoded"
        ' ContentLength must equal the number of UTF-8 bytes written below.
        ws.ContentLength = byteArray.Length
        Dim dataStream As Stream = ws.GetRequestStream()
        dataStream.Write(byteArray, 0, byteArray.Length)
        dataStream.Close()
        Dim webresp As WebResponse = ws.GetResponse()
        Console.WriteLine(CType(webresp, HttpWebResponse).StatusDescription)
        dataStream = webresp.GetResponseStream()
        Dim reader As New StreamReader(dataStream)
        Dim responseFromServer As String = reader.ReadToEnd()
        webresp.Close()
        ' Any reply containing the text "status" is taken as a no-records answer, and the grid is
        ' cleared instead of parsed.
        If responseFromServer.Contains("status") Then
            DataGridView2.DataSource = Nothing
            DataGridView2.Refresh()
        Else
            Try
                ' Automatic column generation is off, so only the grid's predefined columns appear
                ' and are filled from matching JSON fields.
                DataGridView2.AutoGenerateColumns = False
                DataGridView2.DataSource = JsonConvert.DeserializeObject(Of DataTable)(responseFromServer)
                For i As Integer = 0 To DataGridView2.RowCount - 1
                    ' Column 0 is overwritten with a 1-based row number, so the third row shows 3.
                    DataGridView2.Rows(i).Cells(0).Value = i + 1
                    ' A row turns red only when column 7 holds exactly that fixed text; every
                    ' other value, including an empty one, turns it light green.
                    If DataGridView2.Rows(i).Cells(7).Value = "رد شده اید" Then
                        DataGridView2.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    Else
                        DataGridView2.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
                    End If
                Next
            Catch ex As Exception
                ' A parse or cell-access failure lands here, and any DataSource already assigned
                ' stays in place.
                MessageBox.Show("کاربر گرامی متاسفانه خطایی رخ داده لطفاً مجدد امتحان نمایید", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Function
    ''' <summary>
    ''' A theory test opens its review, a practical one the start of its final exam.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        ' Double-clicking a header gives a RowIndex of -1, which is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim row As DataGridViewRow = DataGridView2.Rows(e.RowIndex)
        If row.Cells(3).Value = "تئوری" Then
            With FrmStudent_exam_history_Theoretical
                .Txtid_test.Text = row.Cells(1).Value
                .Txtselected_skill.Text = row.Cells(2).Value
                .Txttype_test.Text = row.Cells(3).Value
                .Txtdate_test.Text = row.Cells(4).Value
                .Txtscore.Text = row.Cells(6).Value
                .Txtfull_name.Text = Lblfull_name.Text
                .Show()
            End With
        Else
            With FrmTest_information
                .TxtExamID.Text = row.Cells(1).Value
                .Txtstandard.Text = row.Cells(2).Value
                ' id_skill is read from the bound data row rather than from a visible cell, so it
                ' works even if no grid column shows it.
                .Txtstandardid.Text = CType(row.DataBoundItem, DataRowView)("id_skill")
                .TxtNumber_questions.Text = row.Cells(5).Value
                .Show()
            End With
        End If
    End Sub

    Private Sub Btnexport_excel_Click(sender As Object, e As EventArgs) Handles Btnexport_excel.Click
        ' The export stops here when the grid has no rows.
        If DataGridView2.Rows.Count - 1 < 0 Then
            MessageBox.Show("موردی برای خروجی گرفتن وجود ندارد", "عدم وجود رکورد", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Try
            Dim RowNumber As Int16
            Dim ColumnNumber As Int16

            Dim ExcelWorkBook As Microsoft.Office.Interop.Excel.Workbook
            Dim ExcelWorkSheet As Microsoft.Office.Interop.Excel.Worksheet

            ExcelWorkBook = xlApp.Workbooks.Add
            ExcelWorkSheet = ExcelWorkBook.Worksheets(1)
            ' The sheet is named after the student's name label; a name Excel refuses raises an
            ' error that the Catch reports.
            ExcelWorkSheet.Name = Lblfull_name.Text

            RowNumber = DataGridView2.RowCount
            ColumnNumber = DataGridView2.Columns.Count - 1

            With ExcelWorkSheet
                .DisplayRightToLeft = True
                .Cells.Select()
                .Cells.Delete()

                ' Headers go in row 1 and data starts at row 2, because Excel's cell indexes start
                ' at 1 while the grid's start at 0.
                For Columns As Int16 = 0 To ColumnNumber
                    .Cells(1, Columns + 1).Value = DataGridView2.Columns(Columns).HeaderText
                Next
                For Rows As Int16 = 0 To RowNumber - 1
                    For Columns As Int16 = 0 To ColumnNumber
                        .Cells(Rows + 2, Columns + 1).value = DataGridView2.Rows(Rows).Cells(Columns).Value
                    Next
                Next
                Me.Enabled = True
                ' The workbook is only shown to the user; this code never saves or closes it.
                xlApp.Visible = True
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
            ' Clearing this reference does not quit Excel, so the visible instance keeps running.
            xlApp = Nothing
            Me.Enabled = True
        End Try

    End Sub
End Class
