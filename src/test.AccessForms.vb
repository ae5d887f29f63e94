' A Windows Forms test harness that drives Access through COM Interop and DAO, and Outlook through
' COM. The shared field acc holds the Access instance. NewControls, Button12 and Button13 create
' it, and the design-view handlers (Buttons 6, 7, 8, 14 and 17) need one of those to have run
' first. Macro text read from Form1 is copied into RichTextBox1, where FindMyText, Button16 and
' get_num then read it. The Outlook handlers each start their own session and scan the Drafts
' folder. The form's Load handler, like Button18, first force-ends every running Access process.
Imports System.Data.DataTable
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook
Imports DAO = Microsoft.Office.Interop.Access.Dao
Partial Public Class test
    Inherits System.Windows.Forms.Form

    Dim acc As Microsoft.Office.Interop.Access.Application
    ''' <summary>
    ''' Creating the engine at construction lets Button13 open the database through DAO without
    ''' building another engine.
    ''' </summary>
    Dim dbe As New Microsoft.Office.Interop.Access.Dao.DBEngine
    Dim db As Microsoft.Office.Interop.Access.Dao.Database
    ''' <summary>
    ''' Opens the fixed database in a new Access instance and adds an unsaved form bound to
    ''' Tblstudent, holding a text box and a label in its detail section.
    ''' </summary>
    Public Sub NewControls()
        acc = New Microsoft.Office.Interop.Access.Application
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        If Not acc.Visible Then
            acc.Visible = True
        End If
        Dim newtxt As Microsoft.Office.Interop.Access.Control
        Dim newlabel As Microsoft.Office.Interop.Access.Control
        Dim newForm As Microsoft.Office.Interop.Access.Form
        newForm = acc.CreateForm()
        newForm.RecordSource = "Tblstudent"
        ' Positions are in twips: the label sits at 100,100 and the text box at 1000,100 on the
        ' same row.
        Dim LL As Integer = 100
        Dim TT As Integer = 100
        Dim lll As Integer = 1000
        Dim ttt As Integer = 100
        ' The text box is bound to the FirstName field of the form's record source.
        newtxt = acc.CreateControl(newForm.Name, _
                                Microsoft.Office.Interop.Access.AcControlType.acTextBox, _
                                Microsoft.Office.Interop.Access.AcSection.acDetail, _
                                 "fname", "FirstName", lll, ttt)
        ' Passing the text box's name as parent attaches the label to that text box.
        newlabel = acc.CreateControl(newForm.Name, _
                                  Microsoft.Office.Interop.Access.AcControlType.acLabel, _
                                  Microsoft.Office.Interop.Access.AcSection.acDetail, _
                                  newtxt.Name, "FirstName:", LL, TT)
        acc.DoCmd.Restore()
    End Sub
    ''' <summary>
    ''' Requires acc to be set and a database open. It opens Form1 in design view and reports when a
    ''' control named Text0 is found; Exit For leaves only the control loop.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim i As Microsoft.Office.Interop.Access.Control
        Dim fr As Microsoft.Office.Interop.Access.Form
        For Each f In acc.CurrentProject.AllForms
            If f.Name = "Form1" Then
                acc.DoCmd.OpenForm(f.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
                fr = acc.Forms("Form1")
                For Each i In fr.Controls
                    If i.Name = "Text0" Then
                        MsgBox("ok")
                        Exit For
                    End If
                Next i
            End If
        Next f
    End Sub
    ''' <summary>
    ''' Copies the OnClickEmMacro property of Form1's Command2 into RichTextBox1, then reports
    ''' whether RichTextBox2's trimmed text occurs in it.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim fr As Microsoft.Office.Interop.Access.Form
        Dim i As Microsoft.Office.Interop.Access.Control
        Dim p As Microsoft.Office.Interop.Access.AccessProperty
        For Each f In acc.CurrentProject.AllForms
            If f.Name = "Form1" Then
                acc.DoCmd.OpenForm(f.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
                fr = acc.Forms("Form1")
                Dim str As String = "LastName"
                Dim word As Boolean = False
                For Each i In fr.Controls
                    If i.Name = "Command2" Then
                        For Each p In i.Properties
                            If p.Name = "OnClickEmMacro" Then
                                RichTextBox1.Text = p.Value.ToString()
                            End If
                        Next p
                    End If
                Next i
                Dim text As String = "Action ="
                ' RichTextBox1 has just been filled from the macro property, so this search runs
                ' over the macro text; blank input gives False.
                Dim tx As Boolean = FindMyText(RichTextBox2.Text.Trim)
                MsgBox(tx)
            End If
        Next f
    End Sub
    ''' <summary>
    ''' Returns True when text occurs anywhere in RichTextBox1, using Find's default options. The
    ''' text must not be Nothing, since its Length is read.
    ''' </summary>
    Public Function FindMyText(ByVal text As String) As Boolean


        ' Initialize the return value to false by default.
        Dim returnValue As Boolean = False

        ' Ensure that a search string is in place.
        If text.Length > 0 Then

            Dim indexToText As Integer = RichTextBox1.Find(text)

            ' Determine whether the text was found in richTextBox1.
            If indexToText >= 0 Then

                returnValue = True

            End If

        End If
        Return returnValue

    End Function
    ''' <summary>
    ''' Closes the Tblstudent table with a save. It then opens each form in design view and closes
    ''' it again with a save, until it reaches Form1, which stays open while its CloseButton setting
    ''' is reported.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        For Each f In acc.CurrentProject.AllForms
            acc.DoCmd.OpenForm(f.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
            Dim frm As Microsoft.Office.Interop.Access.Form
            frm = acc.Forms(f.Name)
            If f.Name = "Form1" Then
                If acc.Forms("Form1").CloseButton = True Then
                    MsgBox("no")
                Else
                    MsgBox("ok")
                End If
                ' Exit For here skips the close below, so Form1 is left open in design view.
                Exit For
            End If
            frm = Nothing
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acForm, f.Name, Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        Next f

    End Sub
    ''' <summary>
    ''' Starts an Outlook MAPI session and walks the Drafts items from 1 up to Count, showing each
    ''' item's recipient and subject.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim objoutlook As Microsoft.Office.Interop.Outlook.Application
        objoutlook = New Microsoft.Office.Interop.Outlook.Application
        Dim msgClass As String = "IPM.Note"
        Dim objNamespace As Microsoft.Office.Interop.Outlook.NameSpace
        objNamespace = objoutlook.GetNamespace("MAPI")
        Dim oFolder As Microsoft.Office.Interop.Outlook.MAPIFolder = _
                objNamespace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderDrafts)
        Dim oItems As Microsoft.Office.Interop.Outlook.Items = oFolder.Items
        Dim oMail As Microsoft.Office.Interop.Outlook.MailItem
        Dim i As Integer
        Dim word As Boolean = False
        MsgBox(oItems.Count)
        For i = 1 To oItems.Count
            ' CType raises InvalidCastException if a draft is not a MailItem, which ends the
            ' handler.
            oMail = CType(oItems.Item(i), Microsoft.Office.Interop.Outlook.MailItem)
            MsgBox(oMail.To)
            MsgBox(oMail.Subject)
            Dim tet As String = CType(oMail.Importance, String)
            ' The subject is tested against two spellings. Because And is not short-circuiting,
            ' both sides are always evaluated.
            If oMail.To = "admin@test.example" And (oMail.Subject = "درخواست مرخصی" Or oMail.Subject = "درخواست مرخصي") Then
                MsgBox("ok")
                oMail.Delete()
                ' Only the first matching draft is deleted; leaving the loop at once means the
                ' forward index never steps over the shifted items.
                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Deletes the first draft whose To, BCC, subject and High importance all match the fixed
    ''' values, showing each scanned draft's fields along the way.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim objoutlook As Microsoft.Office.Interop.Outlook.Application
        objoutlook = New Microsoft.Office.Interop.Outlook.Application

        Dim msgClass As String = "IPM.Note"
        Dim objNamespace As Microsoft.Office.Interop.Outlook.NameSpace
        objNamespace = objoutlook.GetNamespace("MAPI")

        Dim oFolder As Microsoft.Office.Interop.Outlook.MAPIFolder = _
                objNamespace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderDrafts)

        Dim oItems As Microsoft.Office.Interop.Outlook.Items = oFolder.Items

        Dim oMail As Microsoft.Office.Interop.Outlook.MailItem
        Dim i As Integer
        Dim word As Boolean = False
        For i = 1 To oItems.Count
            oMail = CType(oItems.Item(i), Microsoft.Office.Interop.Outlook.MailItem)
            MsgBox(oMail.To)
            MsgBox(oMail.BCC)
            MsgBox(oMail.Subject)
            If oMail.To = "admin@mail.example" And oMail.BCC = "test@mail.example" And oMail.Subject = "درخواست وام" And oMail.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceHigh Then
                oMail.Delete()
                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Deletes every draft whose To matches and whose trimmed subject equals the fixed text,
    ''' showing each draft's fields and attachment count as it goes.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim objoutlook As Microsoft.Office.Interop.Outlook.Application
        objoutlook = New Microsoft.Office.Interop.Outlook.Application
        Dim msgClass As String = "IPM.Note"
        Dim objNamespace As Microsoft.Office.Interop.Outlook.NameSpace
        objNamespace = objoutlook.GetNamespace("MAPI")
        Dim oFolder As Microsoft.Office.Interop.Outlook.MAPIFolder = _
                objNamespace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderDrafts)
        Dim oItems As Microsoft.Office.Interop.Outlook.Items = oFolder.Items
        Dim oMail As Microsoft.Office.Interop.Outlook.MailItem
        Dim i As Integer
        Dim word As Boolean = False
        ' From the last draft back, so a delete shifts none of the drafts still to be read.
        For i = oItems.Count To 1 Step -1
            oMail = CType(oItems.Item(i), Microsoft.Office.Interop.Outlook.MailItem)
            MsgBox(oMail.To)
            MsgBox(oMail.BCC)
            MsgBox(oMail.Subject)
            MsgBox(oMail.Attachments.Count)
            If oMail.To = "job@mail.example" And oMail.Subject.Trim() = "رزومه" Then
                MsgBox("ok")
                oMail.Delete()
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Replaces acc with a new Access instance on the fixed database. It opens Form1 in design view
    ''' and reports "ok" or "no" by comparing the BackColor of item 0 of the open form with a fixed
    ''' value.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        acc = New Microsoft.Office.Interop.Access.Application
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        For Each f In acc.CurrentProject.AllForms
            ' Forms before Form1 are passed over; both branches below end the loop at Form1.
            If f.Name <> "Form1" Then Continue For
            acc.DoCmd.OpenForm(f.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)

            ' The same BackColor value is shown first, so the compared number can be seen whatever
            ' the result.
            MsgBox(acc.Forms("Form1")(0).BackColor)
            If acc.Forms("Form1")(0).BackColor = 2366701 Then
                MsgBox("ok")
                Exit For
            End If
            MsgBox("no")
            Exit For
        Next f
    End Sub
    ''' <summary>
    ''' Opens the same file twice: once through DAO into the field db, and once as Access's current
    ''' database, which is then made visible.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        acc = New Microsoft.Office.Interop.Access.Application
        db = dbe.OpenDatabase("c:\access\test.accdb")
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        If Not acc.Visible Then
            acc.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Requires acc to be set. It shows every property of Form1's Text0 control as "name = value",
    ''' one message box for each.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim fr As Microsoft.Office.Interop.Access.Form
        Dim i As Microsoft.Office.Interop.Access.Control
        Dim p As Microsoft.Office.Interop.Access.AccessProperty
        For Each f In acc.CurrentProject.AllForms
            If f.Name = "Form1" Then
                acc.DoCmd.OpenForm(f.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
                fr = acc.Forms("Form1")
                Dim str As String = "LastName"
                Dim word As Boolean = False
                For Each i In fr.Controls
                    If i.Name = "Text0" Then
                        For Each p In i.Properties

                            MsgBox(p.Name + " = " + p.Value.ToString())
                        Next p
                    End If
                Next i
            End If
        Next f
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Call Get_Relationships()
    End Sub
    ''' <summary>
    ''' Uses its own DBEngine and Database locals, not the form's fields, and closes that database
    ''' after listing every relation's name, tables and attribute flags.
    ''' </summary>
    Public Sub Get_Relationships()
        Dim dbe As New DAO.DBEngine
        Dim db As DAO.Database
        Dim rel As DAO.Relation
        Dim rels As DAO.Relations
        db = dbe.OpenDatabase("c:\access\test.accdb")
        For Each rel In db.Relations
            MsgBox("Rel Name: " & rel.Name & " - Table: " & rel.Table & " - Foreign table: " & rel.ForeignTable & " - Attributes: " & rel.Attributes)
        Next
        db.Close()
    End Sub
    ''' <summary>
    ''' Shows each line of RichTextBox1 in turn; an empty box gives one message box holding an empty
    ''' line.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        For i As Integer = 0 To RichTextBox1.Lines.Length - 1
            MsgBox(RichTextBox1.Lines(i))
        Next

    End Sub
    ''' <summary>
    ''' Case-sensitive search of RichTextBox1 starting at start. It returns the match index, or -1
    ''' when the text is empty, start is negative or nothing is found.
    ''' </summary>
    Public Function FindMyText(ByVal text As String, ByVal start As Integer) As Integer


        ' Initialize the return value to -1 by default.
        Dim returnValue As Integer = -1

        ' Ensure that a search string is in place.
        If (text.Length > 0 And start >= 0) Then

            Dim indexToText As Integer = RichTextBox1.Find(text, start, RichTextBoxFinds.MatchCase)

            ' Determine whether the text was found in richTextBox1.
            If indexToText >= 0 Then

                ' Return the index to the specified search text.
                returnValue = indexToText

            End If

        End If
        Return returnValue

    End Function
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim fr As Microsoft.Office.Interop.Access.Form
        Dim i As Microsoft.Office.Interop.Access.Control
        Dim p As Microsoft.Office.Interop.Access.AccessProperty
        Dim isCommandButton As Boolean = False
        For Each f In acc.CurrentProject.AllForms
            If f.Name = "Form1" Then
                acc.DoCmd.OpenForm(f.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
                fr = acc.Forms("Form1")
                Dim text As String = "LastName"
                For Each i In fr.Controls
                    If i.Name = "CmdLast" Or i.Name = "CmdLast" Then
                        ' isCommandButton is set once ControlType reads 104. After that,
                        ' OnClickEmMacro is copied whenever it comes later in the property list.
                        For Each p In i.Properties
                            If p.Name = "ControlType" Then
                                If p.Value.ToString() = "104" Then
                                    isCommandButton = True
                                End If
                            End If
                            If isCommandButton = True Then
                                If p.Name = "OnClickEmMacro" Then

                                    RichTextBox1.Text = p.Value.ToString()

                                End If
                            End If
                        Next p
                    End If


                Next i
                Dim find As Boolean = False
                Dim find1 As Boolean = False
                ' TextBox1 is refilled with each line, so after the loop it holds the last line
                ' visited.
                For j As Integer = 0 To RichTextBox1.Lines.Length - 1
                    TextBox1.Text = String.Empty
                    TextBox1.Text = RichTextBox1.Lines(j)

                    Select Case j
                        Case 3

                            If RichTextBox1.Lines(j) = Me.TxtGoToRecord.Text Then
                                find = True
                            End If
                        Case 6

                            If RichTextBox1.Lines(j) = Me.TextBox1.Text Then
                                find1 = True
                                Exit For
                            End If

                    End Select


                Next
                Dim chars As String = TextBox1.Text

                Dim charArray() As Char = chars.ToCharArray()
                TextBox2.Text = String.Empty

                For Each C As Char In charArray


                    If Char.IsDigit(C) Then

                        ' TextBox2 gets this line's digits; for example, a line "x = 3" gives "3".
                        TextBox2.Text = TextBox2.Text & C

                    End If

                Next
                MsgBox(get_num(Me.TextBox1.Text))
                ' get_num joins all the digits of the line, so a line holding "1" and "2" gives
                ' 12, and only a line whose digits are exactly "3" passes.
                If find And find1 And get_num(Me.TextBox1.Text) = 3 Then

                    MsgBox("ok")
                Else

                    MsgBox("no")
                End If


            End If
        Next f
    End Sub
    ''' <summary>
    ''' Runs taskkill with /F on every msaccess.exe in a hidden window. Shell does not wait, so the
    ''' processes may still be ending when this returns.
    ''' </summary>
    Sub ForceAccessExit()
        Dim sExec As String
        sExec = "TASKKILL /F /IM msaccess.exe"
        Shell(sExec, vbHide)
    End Sub
    ''' <summary>The number in a line of macro text: its digits, read as one number.</summary>
    Function get_num(ByVal text As String) As Integer
        ' Digits are taken in order and the rest dropped, so "a1b20" gives "120" and then 120.
        Return Val(New String(text.Where(AddressOf Char.IsDigit).ToArray()))
    End Function
    ''' <summary>
    ''' Access processes left from earlier runs are ended before any button can create a new
    ''' instance.
    ''' </summary>
    Private Sub test_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ForceAccessExit()
    End Sub
    ''' <summary>
    ''' Ends Access by force. Any instance held in acc is gone afterwards, so the design-view
    ''' buttons need NewControls, Button12 or Button13 again.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ForceAccessExit()
    End Sub
End Class
