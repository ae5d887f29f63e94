Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Imports Access = Microsoft.Office.Interop.Access
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports PowerPoint = Microsoft.Office.Interop.PowerPoint

''' <summary>
''' The practical exam's questions: each one is prepared in the skill's application (preparation_question)
''' and the candidate's work on it graded there (check_ans). The question's Question_code is in txtnum.
''' </summary>
Partial Public Class Frmaz_amali

    ' The desktop icon spacing, kept by Windows in negative twips (-15 a pixel): -1125 is 75 pixels.
    Private Const window_metrics As String = "HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics"

    ''' <summary>
    ''' Puts the shown question's starting material into the application: the cells its check reads,
    ''' the Word table or comment, the registry's starting value. Called at every question change.
    ''' </summary>
    Private Sub preparation_question()
        Try
            If Txtdares.Text = "4" AndAlso (acc Is Nothing OrElse Not acc.Visible) Then open_access()
            Select Case txtnum.Text
                Case "101" : My.Computer.Registry.SetValue(window_metrics, "IconSpacing", "-1125")
                Case "102" : My.Computer.Registry.SetValue(window_metrics, "IconVerticalSpacing", "-1125")
                Case "202" : If WordApp.ActiveDocument.Comments.Count = 0 Then CreateComment("فاصله خطوط این پاراگراف")
                Case "203", "205" : If WordApp.ActiveDocument.Tables.Count = 0 Then InsertTable(4, 5)
                Case "301" : xl_put("H1=12.75")
                Case "303" : xl_put("J5=1;G7=2;K10=3;H13=4")
                Case "304" : xl_put("M1=15;M2=40;M3=120;M4=7;M5=64;M6=99;M7=3;M8=110;M9=58;M10=21")
                Case "305" : xl_put("K15=5;K16=12;K17=8;K18=20;K19=3;K20=15;K21=10;K22=11")
                Case "306" : xl_put("F15=4;F16=;F17=9;F18=2;F19=;F20=7;F21=6;F22=")
                Case "307", "308" : xl_put("L14=azmoonsaz on computer")
                Case "309", "312" : xl_put("B1=12;C1=شعاع;C2=مساحت")
                Case "311" : xl_put("A1=2;A2=2")
                Case "313" : xl_put("D5=آزمون ساز هنرجو;D10=")
                Case "314" : xl_put("F5=آزمون")
            End Select
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Grades the shown question in the application: right marks its row (cell 3) and counts it,
    ''' wrong only counts. Then goes where the flag of the caller says, and clears it.
    ''' </summary>
    Private Sub check_ans()
        Dim row = DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = txtnum.Text).Index
        If graded() Then
            DataGridView1.Rows(row).Cells(3).Value = 1
            rightqu_a += 1
        Else
            falsequ_a += 1
        End If
        If exit_test Then
            exit_test = False
            finish_test()
        ElseIf Review_next_question Or Review_Previous_question Then
            ' The caller has put the review row's question in Txtquestion_number; when that question
            ' is the one just graded, the review moves on a row.
            Dim k = CInt(Val(Txtquestion_number_reviw.Text))
            If row = Val(Txtquestion_number.Text) Then k = Math.Max(0, Math.Min(Grid_review_q.RowCount - 1, k + If(Review_next_question, 1, -1)))
            Txtquestion_number_reviw.Text = k
            show_question(Grid_review_q.Rows(k).Cells(0).Value)
            Txtnum_question.Text = Grid_review_q.Rows(k).Cells(1).Value
            Review_next_question = False
            Review_Previous_question = False
        ElseIf Previous_question Then
            Previous_question = False
        ElseIf Val(Txtquestion_number.Text) < DataGridView1.RowCount - 1 Then
            show_question(Val(Txtquestion_number.Text) + 1)
            Txtnum_question.Text += 1
        End If
    End Sub

    Private Sub show_question(row As Integer)
        Txtquestion_number.Text = row
        Txtmatnques.Text = DataGridView1.Rows(row).Cells(2).Value
        txtnum.Text = DataGridView1.Rows(row).Cells(1).Value
        preparation_question()
    End Sub

    ''' <summary>Ends the exam as Btnexit's confirmed branch does: the score to Frmresualt_az_amali.</summary>
    Private Sub finish_test()
        Check_answer_questions()
        If MessageBox.Show("آیا مطمئن به خروج و پایان آزمون هستید؟", "خروج", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Frmresualt_az_amali.Txtnomreh.Text = Math.Round(Convert.ToDouble(TxtScore.Text), 2)
        Frmresualt_az_amali.Txtid_test.Text = Txtid_test.Text
        Frmresualt_az_amali.TxtIdFactor.Text = TxtIdFactor.Text
        Frmresualt_az_amali.TxtExamStartToken.Text = TxtExamStartToken.Text
        close_app()
        Me.Dispose()
        Frmresualt_az_amali.ShowDialog()
    End Sub

    ''' <summary>
    ''' Whether the candidate's work answers the shown question, read as the harness checks (test,
    ''' frmaccess) read it. Any failure to read it (a missing table, form, draft...) is a wrong answer.
    ''' </summary>
    Private Function graded() As Boolean
        Try
            If Txtdares.Text = "3" Then shXL = wbXl.ActiveSheet
            Select Case txtnum.Text
                Case "101" : Return CStr(My.Computer.Registry.GetValue(window_metrics, "IconSpacing", Nothing)) = "-1155"
                Case "102" : Return CStr(My.Computer.Registry.GetValue(window_metrics, "IconVerticalSpacing", Nothing)) = "-1155"
                Case "201"
                    ' 2 cm is 56.7 points.
                    With WordApp.ActiveDocument.PageSetup
                        Return {.TopMargin, .BottomMargin, .LeftMargin, .RightMargin}.All(Function(m) Math.Abs(m - 56.7) < 0.5)
                    End With
                Case "202" : Return WordApp.ActiveDocument.Paragraphs(1).LineSpacing = 24
                Case "203"
                    With WordApp.ActiveDocument.Tables(1).Borders
                        Return .OutsideLineStyle = Word.WdLineStyle.wdLineStyleDouble AndAlso .OutsideLineWidth = Word.WdLineWidth.wdLineWidth300pt AndAlso .InsideColor = Word.WdColor.wdColorRed
                    End With
                Case "204" : Return Math.Abs(WordApp.ActiveDocument.PageSetup.FooterDistance - 70.85) < 0.05
                Case "205" : Return WordApp.ActiveDocument.Tables(1).Rows(1).Cells(1).VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                Case "301" : Return xl_formula("H2", "12.8", "=ROUND(H1,1)")
                Case "302" : Return xl_formula("E2", "5", "=SQRT(25)")
                Case "303" : Return xl_formula("H20", "10", "=SUM(J5,G7,K10,H13)")
                Case "304" : Return xl_formula("M11", "120", "=MAX(M1:M10)")
                Case "305" : Return xl_formula("K23", "4", "=COUNTIF(K15:K22,"">10"")")
                Case "306" : Return xl_formula("F23", "3", "=COUNTIF(F15:F22,"""")")
                Case "307" : Return xl_formula("L15", "azmoonsaz", "=LEFT(L14,9)")
                Case "308" : Return xl_formula("L15", "computer", "=MID(L14,14,9)")
                Case "309" : Return xl_formula("B2", Nothing, "=IF(MOD(B1,2)=0,""Even"",""Odd"")")
                Case "310" : Return xl_formula("C5", "4", "=2+2")
                Case "311" : Return xl_formula("A3", "4", "=A1^A2")
                Case "312" : Return xl_formula("B2", "452.3893421", "=PI()*B1^2", "=PI()*POWER(B1,2)")
                Case "313" : Return shXL.Range("D5").Text = "" AndAlso shXL.Range("D10").Text = "آزمون ساز هنرجو"
                Case "314" : Return shXL.Range("F5").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                Case "315" : Return shXL.Range("H5:H10").MergeCells
                Case "316" : Return shXL.Range("B2").Font.Underline = Excel.XlUnderlineStyle.xlUnderlineStyleSingle
                Case "317" : Return shXL.Range("B2").Orientation = 45
                Case "318" : Return shXL.PageSetup.OddAndEvenPagesHeaderFooter
                Case "319" : Return shXL.PageSetup.DifferentFirstPageHeaderFooter
                Case "320" : Return shXL.PageSetup.BlackAndWhite
                Case "401"
                    ' DAO's types: 4 Long, 5 Currency, 10 Text.
                    acc.DoCmd.Close(Access.AcObjectType.acTable, "Tbl_order", Access.AcCloseSave.acSaveYes)
                    dbe = New DAO.DBEngine
                    db = dbe.OpenDatabase(database_path)
                    Return "id 4,Invoice_number 4,Customer 10,Sum_invoices 5".Split(","c).All(Function(f) db.TableDefs("Tbl_order").Fields(f.Split(" "c)(0)).Type = Val(f.Split(" "c)(1)))
                Case "402"
                    ' 111: a combo box.
                    Dim c = acc_control(False, "Form1", "Cmbgender")
                    Return prop(c, "ControlType") = "111" AndAlso prop(c, "RowSource") = Txtmale_Female.Text AndAlso prop(c, "RowSourceType") = "Value List"
                Case "403"
                    ' 109: a text box; section 3: the page header.
                    Dim c = acc_control(True, "Report1", "Txtpg_num")
                    Return prop(c, "ControlType") = "109" AndAlso prop(c, "ControlSource") = txtPage_num.Text AndAlso prop(c, "Section") = "3"
                Case "404"
                    ' The embedded macro as Access writes it: its fourth line the action, its seventh the
                    ' record argument (3: the last).
                    RichTextBox1.Text = prop(acc_control(False, "Form1", "CmdLast"), "OnClickEmMacro")
                    TextBox3.Text = If(RichTextBox1.Lines.Length > 6, RichTextBox1.Lines(6), "")
                    Return RichTextBox1.Lines(3) = TxtGoToRecord.Text AndAlso Val(New String(TextBox3.Text.Where(AddressOf Char.IsDigit).ToArray())) = 3
                Case "501" : Return draft(Function(m) m.To = "admin@test.example" AndAlso (m.Subject = "درخواست مرخصی" OrElse m.Subject = "درخواست مرخصي"))
                Case "502" : Return draft(Function(m) m.To = "admin@mail.example" AndAlso m.BCC = "test@mail.example" AndAlso m.Subject = "درخواست وام" AndAlso m.Importance = Outlook.OlImportance.olImportanceHigh)
                Case "503" : Return draft(Function(m) m.To = "job@mail.example" AndAlso m.Subject.Trim() = "رزومه")
                Case "601" : Return oPres.Slides.Count > 1
                Case "602" : Return oPres.Slides(1).Layout = PowerPoint.PpSlideLayout.ppLayoutBlank
            End Select
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>Writes "cell=value;cell=value" into the exam sheet; an empty value empties the cell.</summary>
    Private Sub xl_put(cells As String)
        For Each c In cells.Split(";"c)
            shXL.Range(c.Split("="c)(0)).Value = c.Split("="c)(1)
        Next
    End Sub

    ''' <summary>A formula in the cell, one of these, showing the text (Nothing: any text).</summary>
    Private Function xl_formula(cell As String, text As String, ParamArray formulas() As String) As Boolean
        With shXL.Range(cell)
            Return .HasFormula AndAlso (text Is Nothing OrElse .Text = text) AndAlso formulas.Contains(CStr(.Formula))
        End With
    End Function

    ''' <summary>
    ''' The exam database as create_table leaves it, open in Access for the candidate: built here where
    ''' create_table could not run (no OLE DB): Tblstudent's design through DAO, Form1 and Report1.
    ''' </summary>
    Private Sub open_access()
        If Not tableExists("Tblstudent") Then
            dbe = New DAO.DBEngine
            db = dbe.OpenDatabase(database_path)
            Dim td = db.CreateTableDef("Tblstudent")
            For Each f In "ProposalNumber 4 0,FirstName 10 15,LastName 10 20,Address 10 30,PostalCode 10 10,average 4 0,Phone 10 14".Split(","c)
                td.Fields.Append(td.CreateField(f.Split(" "c)(0), f.Split(" "c)(1), f.Split(" "c)(2)))
            Next
            db.TableDefs.Append(td)
            NewControls()
            NewControls_report()
        End If
        acc = New Access.Application
        acc.OpenCurrentDatabase(database_path, False)
        acc.DoCmd.Maximize()
        acc.DoCmd.SetWarnings(False)
        acc.Visible = True
    End Sub

    ''' <summary>A control of a saved form or report, opened in design view after the candidate's open ones are saved.</summary>
    Private Function acc_control(report As Boolean, name As String, control As String) As Access.Control
        close_allform()
        close_allreport()
        If report Then acc.DoCmd.OpenReport(name, Access.AcView.acViewDesign) Else acc.DoCmd.OpenForm(name, Access.AcFormView.acDesign)
        For Each c As Access.Control In If(report, acc.Reports(name).Controls, acc.Forms(name).Controls)
            If String.Equals(c.Name, control, StringComparison.OrdinalIgnoreCase) Then Return c
        Next
        Return Nothing
    End Function

    Private Function prop(c As Access.Control, name As String) As String
        Return CStr(c.Properties(name).Value)
    End Function

    ''' <summary>Whether a draft meets the test; it is then deleted, as the harness does, so it answers once.</summary>
    Private Function draft(test As Func(Of Outlook.MailItem, Boolean)) As Boolean
        For Each item In otkDraftsFolder.Items
            If TypeOf item Is Outlook.MailItem AndAlso test(item) Then
                item.Delete()
                Return True
            End If
        Next
        Return False
    End Function
End Class
