' Opens the Office application chosen by the code in Txtdares and prepares a starting state in it:
' a blank Word document with a watermark, a blank Excel workbook, a PowerPoint presentation with
' one title-only slide, a new Access database, or an Outlook profile with its drafts, contacts and
' one inbox subfolder cleared. The Access path runs in a fixed order: select_dares creates an
' empty c:\access\test.accdb, create_table builds and fills Tblstudent through OLE DB, NewControls
' and NewControls_report add a form and a report bound to that table, and Access is then reopened
' visibly on the database. The COM objects live in form fields, so the applications stay
' referenced after select_dares returns. Failures set the err flag.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports System.Reflection
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Web
Partial Public Class Frmaz_amali
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Word and Excel handles assigned by select_dares; the applications they point to are left
    ''' open for the user and are not closed in this code.
    ''' </summary>
    Dim WordApp As Microsoft.Office.Interop.Word.Application
    Dim curDoc As Microsoft.Office.Interop.Word.Document
    Dim appXL As Microsoft.Office.Interop.Excel.Application
    Dim wbXl As Microsoft.Office.Interop.Excel.Workbook
    Dim shXL As Microsoft.Office.Interop.Excel.Worksheet
    Dim oApp As Microsoft.Office.Interop.PowerPoint.Application
    Dim oPres As Microsoft.Office.Interop.PowerPoint.Presentation
    Dim oSlide As Microsoft.Office.Interop.PowerPoint.Slide
    ''' <summary>
    ''' Shared by select_dares, the three builder methods and create_table; each builder sets it to
    ''' Nothing and replaces it with its own Access instance, so after create_table it holds the
    ''' final visible instance.
    ''' </summary>
    Dim acc As Microsoft.Office.Interop.Access.Application
    ''' <summary>
    ''' Assigned in the Outlook case of select_dares, while del_outlook works through its own local
    ''' Outlook objects.
    ''' </summary>
    Dim otkApp As Microsoft.Office.Interop.Outlook.Application
    Dim otkNameSpace As Microsoft.Office.Interop.Outlook.NameSpace
    Dim otkDraftsFolder As Microsoft.Office.Interop.Outlook.MAPIFolder
    Dim otkMailItems As Microsoft.Office.Interop.Outlook.Items
    Dim otkMessage As Microsoft.Office.Interop.Outlook.MailItem
    Dim dbe As Microsoft.Office.Interop.Access.Dao.DBEngine
    Dim db As Microsoft.Office.Interop.Access.Dao.Database
    ''' <summary>
    ''' Compares Txtdares.Text as a string against "2" to "6"; any other text, including an empty
    ''' box, matches no case and does nothing.
    ''' </summary>
    Private Sub select_dares()
        Try
            Select Case Txtdares.Text
                Case "2"
                    WordApp = New Microsoft.Office.Interop.Word.Application

                    curDoc = WordApp.Documents.Add()
                    ' The watermark is added while Word is still hidden, before it is made
                    ' visible.
                    AddWatermark(Me.curDoc)
                    If WordApp.Visible = False Then
                        WordApp.Visible = True
                    End If
                Case "3"
                    ' Changes the culture of the current thread, not just of this call, so it
                    ' stays in effect for later code on this thread.
                    Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                    appXL = CreateObject("Excel.Application")
                    ' Suppresses Excel's prompts for this instance, including the save prompt when
                    ' it is closed.
                    appXL.DisplayAlerts = False
                    If appXL.Visible = False Then
                        appXL.Visible = True
                    End If
                    wbXl = appXL.Workbooks.Add
                    ' The new workbook's active sheet is its first default sheet.
                    shXL = wbXl.ActiveSheet

                Case "6"
                    oApp = New Microsoft.Office.Interop.PowerPoint.Application
                    If Not oApp.Visible Then
                        ' Visible is an MsoTriState, so it is set with msoTrue rather than a
                        ' Boolean; Not works on it because msoFalse is 0.
                        oApp.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                    End If
                    oApp.WindowState = Microsoft.Office.Interop.PowerPoint.PpWindowState.ppWindowMaximized
                    ' Passing msoTrue creates the presentation with a visible window.
                    oPres = oApp.Presentations.Add(Microsoft.Office.Core.MsoTriState.msoTrue)
                    ' Add a slide
                    oSlide = oPres.Slides.Add(1, Microsoft.Office.Interop.PowerPoint.PpSlideLayout.ppLayoutTitleOnly)
                Case "4"
                    ' Any earlier test.accdb is deleted so NewCurrentDatabase can create the file
                    ' anew and the CREATE TABLE in create_table starts on an empty database.
                    If Not Directory.Exists("c:\access") Then
                        Directory.CreateDirectory("c:\access")
                    End If
                    If File.Exists("c:\access\test.accdb") Then
                        File.Delete("c:\access\test.accdb")
                    End If
                    acc = New Microsoft.Office.Interop.Access.Application
                    ' Creates the file in the .accdb format, then quits without saving and
                    ' releases the instance so the file is free for the OLE DB connection in
                    ' create_table.
                    acc.NewCurrentDatabase("c:\access\test.accdb", Microsoft.Office.Interop.Access.AcNewDatabaseFormat.acNewDatabaseFormatAccess2007)
                    acc.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveNone)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(acc)

                    create_table()
                Case "5"
                    ' Outlook case: after these fields are set, del_outlook clears drafts,
                    ' contacts and the icdl inbox folder.
                    otkApp = New Microsoft.Office.Interop.Outlook.Application
                    otkNameSpace = otkApp.GetNamespace("MAPI")
                    otkDraftsFolder = otkNameSpace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderDrafts)
                    otkMailItems = otkDraftsFolder.Items
                    del_outlook()
            End Select
        Catch ex As Exception
            ' Any exception in any case only sets err; the message is discarded and applications
            ' already started in that case stay open.
            err = True
        End Try
    End Sub
    ''' <summary>
    ''' Three separate Try blocks, so a failure while clearing drafts does not stop the contacts or
    ''' inbox steps; every exception is silently discarded.
    ''' </summary>
    Private Sub del_outlook()

        Try
            Dim otkApp As New Microsoft.Office.Interop.Outlook.Application

            Dim otkNameSpace As Microsoft.Office.Interop.Outlook.NameSpace = otkApp.GetNamespace("MAPI")
            Dim otkFolderDrafts As Microsoft.Office.Interop.Outlook.MAPIFolder = otkNameSpace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderDrafts)
            Dim colMsgs As Microsoft.Office.Interop.Outlook.Items = otkFolderDrafts.Items
            Dim otkMailItem As Microsoft.Office.Interop.Outlook.MailItem
            Dim lngCount As Integer
            ' Counts down because deleting an item shifts the later ones; with 3 drafts, a forward
            ' loop would delete item 1, then item 2 of the remaining 2, skipping one, then fail at
            ' item 3.
            For lngCount = colMsgs.Count To 1 Step -1
                ' The item is assigned to a MailItem variable, so a draft of another item type
                ' throws and ends this block, leaving the rest of the drafts in place.
                otkMailItem = colMsgs.Item(lngCount)
                otkMailItem.Delete()
            Next
            otkApp = Nothing
        Catch ex As Exception

        End Try
        Try

            Dim otkApp As New Microsoft.Office.Interop.Outlook.Application
            Dim otkFolderContacts As Microsoft.Office.Interop.Outlook.MAPIFolder = otkApp.GetNamespace("mapi").GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderContacts)


            ' Same downward loop as for drafts, for the default Contacts folder.
            For lngCount = otkFolderContacts.Items.Count To 1 Step -1
                ' Held as Object, so Delete is late-bound and works for any item type in the
                ' folder, not only ContactItem.
                Dim otkContactItem As Object = otkFolderContacts.Items.Item(lngCount)
                otkContactItem.Delete()
            Next
            otkApp = Nothing
        Catch ex As Exception

        End Try
        Try
            Dim otkApp As New Microsoft.Office.Interop.Outlook.Application
            Dim otkNameSpace As Microsoft.Office.Interop.Outlook.NameSpace = otkApp.GetNamespace("MAPI")
            Dim otkFolderInbox As Microsoft.Office.Interop.Outlook.MAPIFolder = otkNameSpace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderInbox)
            ' Outlook folder collections are 1-based; the name is trimmed before comparing, so "
            ' icdl " also matches.
            For i = 1 To otkFolderInbox.Folders.Count
                If otkFolderInbox.Folders(i).Name.Trim() = "icdl" Then
                    ' Only the first match is deleted, and the loop exits at once, so the index
                    ' never runs past the shrunken collection.
                    otkFolderInbox.Folders(i).Delete()
                    Exit For
                End If

            Next
            otkApp = Nothing
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the database non-exclusively, builds a form bound to Tblstudent with a FirstName text
    ''' box and an attached label, saves it and quits Access.
    ''' </summary>
    Public Sub NewControls()
        acc = Nothing
        Dim frm As Microsoft.Office.Interop.Access.Form
        acc = New Microsoft.Office.Interop.Access.Application
        acc.OpenCurrentDatabase("c:\access\test.accdb", False)
        frm = acc.CreateForm
        frm.RecordSource = "Tblstudent"  'Add a text box
        Dim lbl As Microsoft.Office.Interop.Access.Control, txt As Microsoft.Office.Interop.Access.Control
        Dim LeftValue As Integer = 100
        Dim TopValue As Integer = 100
        Dim WidthValue As Integer = 1000
        Dim HeightValue As Integer = 100
        ' The sixth and seventh arguments are the Left and Top positions, so the text box is
        ' placed 1000 twips from the left and 100 from the top.
        txt = acc.CreateControl(frm.Name, Microsoft.Office.Interop.Access.AcControlType.acTextBox, Microsoft.Office.Interop.Access.AcSection.acDetail, "fname", "FirstName", WidthValue, HeightValue)
        ' The label's parent is the text box just created, so the label is attached to it.
        lbl = acc.CreateControl(frm.Name, Microsoft.Office.Interop.Access.AcControlType.acLabel, Microsoft.Office.Interop.Access.AcSection.acDetail, txt.Name, "FirstName:", LeftValue, TopValue)
        ' Closes by the name Form1, the default Access name for the first form in a database that
        ' has no other forms, as in the freshly created file.
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acForm, "Form1", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)

        acc.CloseCurrentDatabase()
        acc.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveAll)
        acc = Nothing
    End Sub
    ''' <summary>
    ''' Same steps as NewControls, but builds a report bound to Tblstudent and closes it by its
    ''' default name Report1.
    ''' </summary>
    Public Sub NewControls_report()
        acc = Nothing
        Dim rep As Microsoft.Office.Interop.Access.Report

        acc = New Microsoft.Office.Interop.Access.Application
        acc.OpenCurrentDatabase("c:\access\test.accdb", False)
        rep = acc.CreateReport      'Create a new report

        rep.RecordSource = "Tblstudent" 'Assign a record source

        'Add a text box

        Dim lbl As Microsoft.Office.Interop.Access.Control, txt As Microsoft.Office.Interop.Access.Control
        Dim LeftValue As Integer = 100
        Dim TopValue As Integer = 100
        Dim WidthValue As Integer = 1000
        Dim HeightValue As Integer = 100
        ' As in NewControls, the sixth and seventh arguments are Left and Top, placing the text
        ' box at 1000, 100 twips.
        txt = acc.CreateReportControl(rep.Name, Microsoft.Office.Interop.Access.AcControlType.acTextBox, Microsoft.Office.Interop.Access.AcSection.acDetail, "fname", "FirstName", WidthValue, HeightValue)
        lbl = acc.CreateReportControl(rep.Name, Microsoft.Office.Interop.Access.AcControlType.acLabel, Microsoft.Office.Interop.Access.AcSection.acDetail, txt.Name, "FirstName:", LeftValue, TopValue)
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acReport, "Report1", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)

        acc.CloseCurrentDatabase()
        acc.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveAll)
        acc = Nothing
    End Sub
    ''' <summary>
    ''' Builds a report from a query on Tblstudent, with FirstName in the detail section and a bold
    ''' caption in the page header, saves it as myReport and opens it in print preview.
    ''' </summary>
    Public Sub NewReport()

        acc = Nothing
        ' Creates a new report in the current database
        Dim repObject As Microsoft.Office.Interop.Access.Report
        Dim strReportName As String = "myReport"
        acc = New Microsoft.Office.Interop.Access.Application
        acc.OpenCurrentDatabase("c:\access\test.accdb", False)
        repObject = acc.CreateReport
        repObject.RecordSource = "SELECT FirstName FROM Tblstudent"
        ' At 1440 twips per inch, 350 twips is about 0.24 inch per detail row.
        repObject("Detail").Height = 350 ' Sets the detail section height (in twips)

        ' Create a text Control on the report In the detail section
        Dim txtFirstName As Microsoft.Office.Interop.Access.TextBox
        ' With no parent and no position given, the text box takes the default location and is
        ' bound to the FirstName column of the query.
        txtFirstName = acc.CreateReportControl(repObject.Name, Microsoft.Office.Interop.Access.AcControlType.acTextBox, Microsoft.Office.Interop.Access.AcSection.acDetail, , "FirstName")

        ' Create a label Control on the report In the page header Section
        Dim lblFirstName As Microsoft.Office.Interop.Access.Label
        ' Created in the page header with no parent, so this label is standalone and prints once
        ' per page.
        lblFirstName = acc.CreateReportControl(repObject.Name, Microsoft.Office.Interop.Access.AcControlType.acLabel, Microsoft.Office.Interop.Access.AcSection.acPageHeader)

        ' Set the properties for the label control
        lblFirstName.Name = "lblFirstName"
        lblFirstName.Caption = "FirstName"
        lblFirstName.Width = 2000
        lblFirstName.Height = 300
        lblFirstName.FontBold = True
        ' With no object type, the active object, the new report, is saved under strReportName before it is closed.
        acc.DoCmd.Save(, strReportName)
        ' Close report
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acReport,
        strReportName,
        Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        acc.DoCmd.OpenReport(strReportName, Microsoft.Office.Interop.Access.AcView.acViewPreview)
        acc.CloseCurrentDatabase()
        acc.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveAll)
        acc = Nothing

    End Sub
    ''' <summary>
    ''' Creates Tblstudent and inserts the same five sample rows as create_table, then disposes this
    ''' form; any failure only shows the message prefixed with No.
    ''' </summary>
    Private Sub Tblstudent()

        Try
            Dim strCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;" &
            "Data Source=c:\access\test.accdb"

            Dim accConnection As New OleDb.OleDbConnection(strCon)

            ' ProposalNumber is the primary key, so running this again fails: CREATE TABLE on the
            ' existing table, or the inserts on duplicate keys 1 to 5.
            Dim strSQLCreate As String = "CREATE TABLE Tblstudent (" & _
            "ProposalNumber  INTEGER  PRIMARY KEY," & _
            "FirstName   CHAR (15)," & _
            "LastName   CHAR (20)," & _
            "Address    CHAR (30)," & _
            "PostalCode   CHAR (10)," & _
            "average   long," & _
            "Phone    CHAR (14));"

            Dim command As New OleDb.OleDbCommand(strSQLCreate, accConnection)
            accConnection.Open()
            command.ExecuteNonQuery()
            accConnection.Close()
            accConnection.Open()
            ' PostalCode is inserted as quoted text, so leading zeros would be kept; Phone is 0
            ' for every sample row.
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (1,'Omid','rahimi','sampletown','1234567890',19,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (2,'nima','farhadi','sampletown','123456789',18,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (3,'kaveh','nouri','sampletown','12345678',20,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (4,'hamid','shams','sampletown','987654321',18,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (5,'arash','jalili','sampletown','555555555',20,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            accConnection.Close()
            ' Disposes this form once seeding is done.
            Me.Dispose()
        Catch ex As Exception
            MsgBox("No" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs right after select_dares creates the empty database: creates and seeds Tblstudent, adds
    ''' the bound form and report, then leaves Access open on the database.
    ''' </summary>
    Private Sub create_table()
        Try
            Dim str As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly().CodeBase)
            str = New Uri(str).LocalPath
            Dim strCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;" &
            "Data Source=c:\access\test.accdb"
            Dim accConnection As New OleDb.OleDbConnection(strCon)
            Dim strSQLCreate As String = "CREATE TABLE Tblstudent (" & _
                 "ProposalNumber  INTEGER  PRIMARY KEY," & _
                 "FirstName   CHAR (15)," & _
                 "LastName   CHAR (20)," & _
                 "Address    CHAR (30)," & _
                 "PostalCode   CHAR (10)," & _
                 "average   long," & _
                 "Phone    CHAR (14));"
            ' The table must exist before the inserts below, and before the form and report that
            ' use it as record source.
            accConnection.Open()

            Dim command As New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            accConnection.Close()
            accConnection.Open()
            ' Five fixed rows with keys 1 to 5; a duplicate key or a text value longer than its
            ' CHAR width would make an insert fail and jump to the Catch.
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (1,'Omid','rahimi','sampletown','1234567890',19,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (2,'nima','farhadi','sampletown','123456789',18,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (3,'kaveh','nouri','sampletown','12345678',20,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (4,'hamid','shams','sampletown','987654321',18,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            strSQLCreate = "INSERT INTO Tblstudent (ProposalNumber, FirstName,LastName, Address, PostalCode, average,Phone)VALUES (5,'arash','jalili','sampletown','555555555',20,0) "
            command = New OleDb.OleDbCommand(strSQLCreate, accConnection)
            command.ExecuteNonQuery()
            ' The OLE DB connection is closed before the builders open the same file through
            ' Access.
            accConnection.Close()
            ' Each builder starts and quits its own Access instance, so they run one after
            ' another, and both need Tblstudent in place.
            NewControls()
            NewControls_report()
            ' This last instance is left running and visible, held in acc, so the user can work in
            ' the prepared database.
            acc = New Microsoft.Office.Interop.Access.Application
            acc.OpenCurrentDatabase("c:\access\test.accdb", False)
            acc.DoCmd.Maximize()
            ' Turns off Access confirmation messages, such as those for action queries, in this
            ' instance only.
            acc.DoCmd.SetWarnings(False)     'Disables warnings.
            If acc.Visible = False Then
                acc.Visible = True
            End If
        Catch ex As Exception
            ' On any failure the message is titled create_table, err is set, Frmdownload is shown
            ' and this form is closed.
            MsgBox(ex.Message, , "create_table")
            err = True
            Frmdownload.Show()
            Me.Close()
        End Try

    End Sub

End Class
