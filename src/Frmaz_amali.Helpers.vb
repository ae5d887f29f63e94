Imports System.Threading
Imports System.Globalization
Imports System.Media
Imports System.IO
Imports System.Text
Imports System.Uri
Imports System.Security
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Mail
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Imports PowerPoint = Microsoft.Office.Interop.PowerPoint
Imports Access = Microsoft.Office.Interop.Access
Imports Microsoft.Office.Core
Imports Outlook = Microsoft.Office.Interop.Outlook
Partial Public Class Frmaz_amali
    Inherits System.Windows.Forms.Form


    ' Windows API, declared only so that the calls below compile: there is no user32 or kernel32 here.
    Private Declare Auto Function GetDiskFreeSpaceEx Lib "kernel32" (ByVal lpDirectoryName As String, ByRef lpFreeBytesAvailable As ULong, ByRef lpTotalNumberOfBytes As ULong, ByRef lpTotalNumberOfFreeBytes As ULong) As Boolean
    Private Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, ByVal lpWindowName As String) As Long
    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Long, ByVal wCmd As Long) As Long
    Private Declare Auto Function SendMessage Lib "user32" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long

    ''' <summary>
    ''' Trailing-backslash handling lets a bare drive such as "C:" be passed as "C:\". Only the
    ''' bytes free to the caller and the total size are handed back; the total free bytes are read
    ''' and dropped. Empty or null input, or a failed API call, returns False and leaves both ByRef
    ''' values untouched.
    ''' </summary>
    Public Shared Function GetDriveSpace(ByVal folderName As String, ByRef freespace As ULong, ByRef totalspace As ULong) As Boolean
        If String.IsNullOrEmpty(folderName) Then
            Return False
        End If

        If folderName.EndsWith("\") = False Then
            folderName = folderName & "\"
        End If

        Dim lpFreeBytesAvailable As ULong = 0L
        Dim lpTotalNumberOfBytes As ULong = 0L
        Dim lpTotalNumberOfFreeBytes As ULong = 0L

        If GetDiskFreeSpaceEx(folderName, lpFreeBytesAvailable, lpTotalNumberOfBytes, lpTotalNumberOfFreeBytes) Then
            freespace = lpFreeBytesAvailable
            totalspace = lpTotalNumberOfBytes
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub close_allform()
        ' Each form in the open Access project is closed through the shared acc instance and
        ' saved, so acc must already have a database open.
        For Each frm In acc.CurrentProject.AllForms
            acc.DoCmd.Close(Access.AcObjectType.acForm, frm.Name, Access.AcCloseSave.acSaveYes)
        Next frm

    End Sub
    Private Sub close_allreport()
        ' The same close-and-save pass as close_allform, run over the project's reports.
        For Each rep In acc.CurrentProject.AllReports
            acc.DoCmd.Close(Access.AcObjectType.acReport, rep.Name, Access.AcCloseSave.acSaveYes)
        Next rep

    End Sub

    Public Function FindMyText(ByVal text As String) As Boolean
        Dim index As Integer = 0

        ' An empty search string returns False before RichTextBox1 is touched.
        If Not text.Length > 0 Then _
           Return False

        FindMyText = False

        ' Find/Scroll/Select to the first occurance of "text"
        index = RichTextBox1.Find(text)

        If Not index < 0 Then _
           FindMyText = True

    End Function
    ''' <summary>
    ''' Starts a separate Excel instance only to read its Version string, maps it to a release label
    ''' in strEVersion, and then quits it. A version string not listed leaves strEVersion as it was.
    ''' </summary>
    Private Sub OfficeVersion()
        Dim XLD As Excel.Application
        XLD = CreateObject("Excel.Application")

        Select Case XLD.Version
            Case "7.0"
                strEVersion = "95"
            Case "8.0"
                strEVersion = "97"
            Case "9.0"
                strEVersion = "2000"
            Case "10.0"
                strEVersion = "2002"
            Case "11.0"
                strEVersion = "2003"
            Case "12.0"
                strEVersion = "2007"
            Case "14.0"
                strEVersion = "2010"
            Case "15.0"
                strEVersion = "2013"
        End Select

        XLD.Quit()
        XLD = Nothing
    End Sub


    ''' <summary>
    ''' Nothing is assigned to the function name, so the caller always gets Nothing back; the form
    ''' is only left saved in the Access project under its default name.
    ''' </summary>
    Public Function funcCreateForm() As Object

        ' Purpose   : This function creates a new form and
        '             then closes and saves it so the user
        '             can later open it.
        '             It also sets a few properties that
        '             are normally set in Design view.

        Dim frm As Access.Form

        ' Create the new form.
        ' Note: Form is created with design view visible
        '       and with no record source.
        frm = acc.CreateForm()

        ' Set some properties (same as the ones you would
        ' probably set in Design view.
        With frm
            .Caption = "Access Junkie"
            .AutoCenter = True
            .NavigationButtons = False
            .RecordSelectors = False
            .ScrollBars = 0
            ' At 1440 twips per inch, 5760 twips is 4 inches wide and the 2880-twip detail section
            ' is 2 inches tall.
            .Width = 5760
            .Section(Access.AcSection.acDetail).Height = 2880
            .Section(Access.AcSection.acDetail).BackColor = -2147483633
            .AllowEdits = False
            .AllowDeletions = False
            .AllowAdditions = False
            .AllowFilters = False
            .ShortcutMenu = False
            'disable the datasheet view
            .ViewsAllowed = 0
        End With

        ' Save the form using the default unique form name
        ' assigned when the form is created.
        acc.DoCmd.Close(Access.AcObjectType.acForm, frm.Name, Access.AcCloseSave.acSaveYes)

    End Function

    Public Function ArrangeDesktopIcons() As Boolean
        Dim DeskTop As Long
        Dim DeskTopIcon As Long
        Dim RetVal As Long

        Const LVM_ARRANGE As Long = &H1016
        Const LVA_ALIGNLEFT As Long = &H1
        Const GW_CHILD As Long = 5

        ' vbNullString as the window name lets FindWindow match on the class name alone. The icon
        ' view is then reached by going to the first child twice.
        DeskTop = FindWindow("Progman", vbNullString)
        DeskTopIcon = GetWindow(DeskTop, GW_CHILD)
        DeskTopIcon = GetWindow(DeskTopIcon, GW_CHILD)
        RetVal = SendMessage(DeskTopIcon, LVM_ARRANGE, LVA_ALIGNLEFT, 0)

        ' Returns True only when the arrange message returns a positive value; a zero or failed
        ' handle gives False.
        ArrangeDesktopIcons = (RetVal > 0)
    End Function


    Public Function IntegerToColor(ByRef RGB As Integer) As Color

        ' GetBytes returns the bytes low byte first on a little-endian machine, so bytes(3) is the
        ' top byte. For example, &HFF102030 gives alpha &HFF, red &H10, green &H20 and blue &H30.
        Dim bytes = BitConverter.GetBytes(RGB)

        Dim a = bytes(3)

        Dim r = bytes(2)

        Dim g = bytes(1)

        Dim b = bytes(0)
        Return Color.FromArgb(a, r, g, b)

    End Function
    Public Function DoesSheetExists(ByVal shtName As String) As Boolean
        DoesSheetExists = False
        Dim shtEntry As Excel.Worksheet
        ' Every sheet is checked with no early exit, so the result is True if any sheet's name
        ' matches shtName exactly.
        For Each shtEntry In appXL.Sheets
            If shtEntry.Name = shtName Then DoesSheetExists = True
        Next shtEntry
    End Function
    Private Sub CreateComment(ByVal commentText As String)

        ' The comment is attached to whatever is selected in WordApp at the time of the call, so
        ' the caller must place the selection first.
        WordApp.Selection.Comments.Add(Range:=WordApp.Selection.Range,
                                   Text:=commentText)

    End Sub

    ''' <summary>
    ''' Counts down a minute:sec clock one second per tick. With minute 2 and sec 0, the borrow
    ''' makes it 1 and 60, and the decrement then shows 1:59.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If (sec = 0 And minute > 0) Then
            sec = 60
            minute -= 1
        End If

        If sec > 0 Then
            If minute >= 0 Then
                sec -= 1
            End If
        End If


        ' Seconds are not zero-padded, so 1 minute 5 seconds shows as "1:5".
        Txttime.Text = minute.ToString + ":" + sec.ToString

        ' At 0:0 both navigation buttons are disabled; the timer itself keeps ticking, but neither
        ' branch above changes a zero clock.
        If sec = 0 And minute = 0 Then
            Button1.Enabled = False
            Me.BtnPrevious_question.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The table takes the place of the current Word selection in curDoc. The header fills row 1,
    ''' columns 1 to 5, so rowCount must be at least 1 and columnCount at least 5, or the Cell calls
    ''' fail.
    ''' </summary>
    Private Sub InsertTable(ByVal rowCount As Integer,
                            ByVal columnCount As Integer)
        Dim rangeTable As Word.Range
        Dim newTable As Word.Table
        rangeTable = WordApp.Selection.Range
        newTable = curDoc.Tables.Add(rangeTable, rowCount, columnCount)
        With newTable

            .TableDirection = Word.WdTableDirection.wdTableDirectionRtl
            .Cell(1, 1).Range.Text = "ردیف"
            .Cell(1, 2).Range.Text = "نام"
            .Cell(1, 3).Range.Text = "فامیل"
            .Cell(1, 4).Range.Text = "معدل"
            .Cell(1, 5).Range.Text = "وضعیت"
            .Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            .Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
        End With
        System.Runtime.InteropServices.Marshal.ReleaseComObject(newTable)
    End Sub
    ''' <summary>
    ''' Identical to InsertTable except that the table runs left to right.
    ''' </summary>
    Private Sub InsertTable2(ByVal rowCount As Integer,
                            ByVal columnCount As Integer)
        Dim rangeTable As Word.Range
        Dim newTable As Word.Table
        rangeTable = WordApp.Selection.Range
        newTable = curDoc.Tables.Add(rangeTable, rowCount, columnCount)
        With newTable

            .TableDirection = Word.WdTableDirection.wdTableDirectionLtr
            .Cell(1, 1).Range.Text = "ردیف"
            .Cell(1, 2).Range.Text = "نام"
            .Cell(1, 3).Range.Text = "فامیل"
            .Cell(1, 4).Range.Text = "معدل"
            .Cell(1, 5).Range.Text = "وضعیت"
            .Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            .Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
        End With
        System.Runtime.InteropServices.Marshal.ReleaseComObject(newTable)
    End Sub

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        exit_test = True
        ' Navigation is acted on only when the grid has more than one row.
        If DataGridView1.RowCount - 1 > 0 Then
            ' A zero in the fourth cell of the current row sends the answer to check_ans and stops
            ' the exit; the user must press exit again.
            If Val(DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(3).Value) = 0 Then
                check_ans()
                Exit Sub
            Else
                ' The score is computed before the confirmation, so TxtScore holds it even when
                ' the user answers No.
                Check_answer_questions()
                Dim retvalue1 As String
                retvalue1 = MessageBox.Show("آیا مطمئن به خروج و پایان آزمون هستید؟", "خروج", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If retvalue1 = vbYes Then
                    Dim userToken As String

                    userToken = GetSetting("Evremex", "setting", "userToken", "")

                    Dim national_code As String

                    national_code = GetSetting("Evremex", "setting", "national_code", "")

                    Dim frm As New frmStatus
                    ' DoEvents lets the status window paint before the slower closing steps below.
                    frm.Show("لطفاً صبر نمایید ...")
                    System.Windows.Forms.Application.DoEvents()
                    Dim Score As Double
                    Score = Convert.ToDouble(TxtScore.Text)
                    ' Math.Round keeps two decimals, so 85.456 becomes 85.46.
                    Frmresualt_az_amali.Txtnomreh.Text = Math.Round(Score, 2)
                    Frmresualt_az_amali.Txtid_test.Text = Txtid_test.Text
                    Frmresualt_az_amali.TxtIdFactor.Text = TxtIdFactor.Text
                    Frmresualt_az_amali.TxtExamStartToken.Text = TxtExamStartToken.Text
                    ' The result form's fields are filled before this form is disposed, because
                    ' they are read from this form's text boxes.
                    Me.close_app()
                    Me.Dispose()
                    Me.Close()
                    frm.Close()
                    Frmresualt_az_amali.ShowDialog()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Posts id_test and Score as a URL-encoded form body. Any response containing the character 1
    ''' anywhere counts as success. On any exception the Catch is empty and the function ends
    ''' without a Return, so it yields False.
    ''' </summary>
    Public Function Record_test_result(ByVal AuthenticationPage As String,
                                 ByVal id_test As Integer, ByVal Score As Double) As Boolean

        Try
            Dim PostData As String
            Dim objWebClient As New Net.WebClient
            objWebClient.Headers.Add("Content-Type",
                                     "application/x-www-form-urlencoded")
            PostData = String.Format("id_test={0}&Score={1}",
                                     System.Web.HttpUtility.UrlEncode(CStr(id_test)), System.Web.HttpUtility.UrlEncode(CStr(Score)))
            Dim arrResponse() As Byte = objWebClient.UploadData(AuthenticationPage,
                                                                "POST",
                                                                Encoding.ASCII.GetBytes(PostData))
            Dim strResult As String = Encoding.ASCII.GetString(arrResponse)
            If strResult.Contains("1") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        End Try
    End Function

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Static t As Integer
        ' The static counter t survives between ticks. With TextBox1 at 5000, each tick adds 1000
        ' to t and to Pg1, and the label shows 20%, then 40%, up to 100%, after which the next
        ' tick stops the timer.
        If t = Val(TextBox1.Text) Then
            Timer2.Enabled = False
            Exit Sub
        End If
        t += 1000
        Me.Pg1.Value += 1000
        Me.Label11.Text = Int(Pg1.Value * 100 / Val(TextBox1.Text)).ToString & "%"
    End Sub

    Private Sub Btnminimize_Click(sender As System.Object, e As System.EventArgs) Handles Btnminimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Public Function IsConnectionAvailable() As Boolean
        ' Returns True if connection is available 
        Dim objUrl As New System.Uri("https://www.google.com/")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            objResp = objWebReq.GetResponse
            objResp.Close()
            objResp = Nothing
            Return True
        Catch ex As Exception
            objResp = Nothing
            objWebReq = Nothing
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs once Button3_Click has enabled it while frmStatus is shown modally. The Finally block
    ''' runs after both the Try and the Catch paths, including the Exit Sub, so the dispose and
    ''' close steps are repeated each time.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Try
            Me.Dispose()
            Me.Close()
            Timer3.Enabled = False
            frmStatus.Close()
            ' ShowDialog blocks inside the tick until the result form is closed.
            Frmresualt_az_amali.ShowDialog()
            Exit Sub
        Catch ex As Exception
            Me.Dispose()
            Me.Close()
            frmStatus.Close()
            Exit Sub
        Finally
            Me.Dispose()
            Me.Close()
            frmStatus.Close()
        End Try
    End Sub
    Private Sub FindWord()
        ' On Error Resume Next lets GetObject fail silently when no Word is running, leaving
        ' wordApp_alreadystart as Nothing so a new Word and document are made. When Word is
        ' already running, WordApp and curDoc are left as they were.
        On Error Resume Next
        Dim wordApp_alreadystart As Object
        wordApp_alreadystart = GetObject(, "Word.Application")
        If wordApp_alreadystart Is Nothing Then
            WordApp = New Word.Application
            curDoc = WordApp.Documents.Add
            AddWatermark(curDoc)

            WordApp.Visible = True
        End If
        ' preparation_question runs whichever branch was taken.
        preparation_question()
        Exit Sub
    End Sub


    Public Function IsWordRunning() As Boolean
        Dim WMIColWords
        Dim ObjWMIService As Object

        ' Queries WMI for any WINWORD.EXE process, so a Word started outside this program also
        ' counts as running.
        ObjWMIService = GetObject("winmgmts:\\.\root\cimv2")
        WMIColWords = ObjWMIService.ExecQuery("SELECT * FROM Win32_Process WHERE Name = 'WINWORD.EXE'")
        If WMIColWords.Count > 0 Then
            IsWordRunning = True
        Else
            IsWordRunning = False
        End If

    End Function
    Private Sub BtnRebuilding_Click(sender As System.Object, e As System.EventArgs) Handles BtnRebuilding.Click
        ' Reopens the exam application for the current subject if it is no longer shown, and then
        ' prepares the question again. The subject codes match those in select_dares.
        Select Case Txtdares.Text
            Case "2"
                If IsWordRunning() = False Then
                    WordApp = New Word.Application
                    curDoc = WordApp.Documents.Add
                    AddWatermark(curDoc)
                    WordApp.Visible = True
                End If
                preparation_question()
            Case "3"
                If (appXL.Visible = False) Then
                    Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                    appXL = CreateObject("Excel.Application")
                    appXL.Visible = True
                    wbXl = appXL.Workbooks.Add
                    shXL = wbXl.ActiveSheet
                End If
                preparation_question()
            Case "6"
                If Not oApp.Visible Then
                    oApp = New PowerPoint.Application
                    oApp.WindowState = PowerPoint.PpWindowState.ppWindowMaximized
                    oPres = oApp.Presentations.Add
                    oSlide = oPres.Slides.Add(1, PowerPoint.PpSlideLayout.ppLayoutTitleOnly)
                    oApp.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                End If
                preparation_question()
            Case "4"
                ' The Access case always quits the current instance without saving and reopens the
                ' existing database file, instead of rebuilding it as select_dares does.
                acc.Quit(Access.AcQuitOption.acQuitSaveNone)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(acc)
                acc = New Access.Application
                acc.OpenCurrentDatabase("c:\access\test.accdb", False, "")
                acc.DoCmd.Maximize()
                acc.DoCmd.SetWarnings(False)
                acc.Visible = True
                preparation_question()
            Case "internet0"
                Dim oApp_outlook As Microsoft.Office.Interop.Outlook.Application
                oApp_outlook = New Microsoft.Office.Interop.Outlook.Application
                ' Drops the last seven characters of Outlook's version string; a 15-character
                ' version keeps its first 8 characters.
                strEVersion = Mid(oApp_outlook.Version, 1, Len(oApp_outlook.Version) - 7)
                oApp_outlook = Nothing
        End Select


    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        TextBox2.Text = TextBox4.Text

        Dim Score As Double
        Score = Convert.ToDouble(TextBox2.Text)
        Frmresualt_az_amali.Txtnomreh.Text = Math.Round(Score, 2)
        Frmresualt_az_amali.Txtid_test.Text = Txtid_test.Text
        Frmresualt_az_amali.TxtIdFactor.Text = TxtIdFactor.Text
        Frmresualt_az_amali.TxtExamStartToken.Text = TxtExamStartToken.Text

        Dim retvalue1 As String
        retvalue1 = MessageBox.Show("آیا مطمئن به خروج و پایان آزمون هستید؟", "خروج", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If retvalue1 = vbYes Then
            Dim userToken As String
            userToken = GetSetting("Evremex", "setting", "userToken", "")
            Dim national_code As String
            national_code = GetSetting("Evremex", "setting", "national_code", "")
            close_app()
            Try
                d = Date.Today
                ' The score is sent only when the run is not a pretest. A False return and an
                ' exception both show the same error message.
                If (Not GlobalVariables.pretest) AndAlso Not Record_test_result("http://exam-center.example/Test_centers/Save_score.php", Val(Txtid_test.Text), TextBox2.Text) Then
                    MessageBox.Show("خطا در ثبت نمره", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show("خطا در ثبت نمره", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' Timer3 must be enabled before the modal ShowDialog, because its tick closes this
            ' form and frmStatus and opens the result form while the dialog blocks here.
            Timer3.Enabled = True
            frmStatus.ShowDialog("لطفاً اندکی صبر نمایید...")
            Me.Hide()
        End If
    End Sub

    Private Sub BtnPrevious_question_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrevious_question.Click
        ' Previous_question is True only while check_ans runs, so check_ans can tell which button
        ' called it.
        Previous_question = True
        Check_review.Checked = False
        Review_next_question = False
        Review_Previous_question = False
        If Val(DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(3).Value) = 0 Then
            check_ans()
        End If
        Previous_question = False
        ' Moving back stops at index 0; Txtquestion_number is the grid row index and
        ' Txtnum_question is the displayed number, and both go down together.
        If Val(Txtquestion_number.Text) > 0 Then
            Txtquestion_number.Text = Val(Txtquestion_number.Text) - 1
            Txtmatnques.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(2).Value
            txtnum.Text = DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(1).Value

            Me.Txtnum_question.Text -= 1
            Call preparation_question()
        End If
        Dim i = 0
        ' Setting Checked in code does not raise the Click event, so re-ticking the box here does
        ' not add a second row to Grid_review_q.
        For i = 0 To Grid_review_q.Rows.Count - 1

            If (Grid_review_q.Rows(i).Cells(0).Value = Val(Txtquestion_number.Text)) Then
                Check_review.Checked = True
                Exit For
            End If

        Next
    End Sub
    Private Sub Check_review_Click(sender As System.Object, e As System.EventArgs) Handles Check_review.Click

        If Check_review.Checked = True Then
            ' Marks the current row for review in its fifth cell. A question at row index 3 shown
            ' as number 4 adds the row {3, 4} to Grid_review_q.
            DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(4).Value = 1
            Dim row() As String = {Val(Txtquestion_number.Text), Val(Txtnum_question.Text)}
            Grid_review_q.Rows.Add(row)
        Else
            DataGridView1.Rows(Val(Txtquestion_number.Text)).Cells(4).Value = 0
            Dim i = 0
            For i = 0 To Grid_review_q.Rows.Count - 1
                ' Unticking removes only the first review row whose index matches the current
                ' question.
                If (Grid_review_q.Rows(i).Cells(0).Value = Val(Txtquestion_number.Text)) Then
                    Grid_review_q.Rows.RemoveAt(i)
                    Exit For
                End If
            Next
        End If
    End Sub
End Class
