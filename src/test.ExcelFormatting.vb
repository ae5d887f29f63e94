' Checks whether documents open in Word, Excel and Access have the expected content, formatting
' and settings, one button per check, and shows "ok" or "no" in a message box. A few handlers
' first write registry values or cell contents and then read them back. The handlers share the
' form's fields WordApp, wbXl, shXL, acc and falsequ_a. Button57 to Button60 set shXL from the
' workbook's active sheet, while Button61 to Button71 read whatever sheet shXL holds at that
' moment. Option Strict Off lets the late-bound member calls and Object comparisons below compile.
Option Strict Off

Imports Microsoft.Office.Core
Imports System.IO.File
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access
Imports Microsoft.Office.Interop.Access.Dao
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32

Partial Public Class test
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the first row's height and the first column's width of the first table in Word's
    ''' active document, as raw numbers with no comparison.
    ''' </summary>
    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        MsgBox(WordApp.ActiveDocument.Tables.Item(1).Rows.Item(1).Height)
        MsgBox(WordApp.ActiveDocument.Tables.Item(1).Columns.Item(1).Width)
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        Dim x As String = "70.85"
        MsgBox(WordApp.ActiveDocument.PageSetup.FooterDistance.ToString())
        ' Compares text, not numbers, so the check passes only if the Single formats exactly as
        ' "70.85" under the current culture; a culture that writes "70,85" gives "no" for the same
        ' distance.
        If WordApp.ActiveDocument.PageSetup.FooterDistance.ToString() = x Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        ' Writes both icon spacing values as strings, then reads them back, so "ok" means the
        ' writes reached the current user's WindowMetrics key.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics", "IconSpacing", "-1125", RegistryValueKind.String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics", "IconVerticalSpacing", "-1125", RegistryValueKind.String)
        Dim c = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics", "IconSpacing", Nothing)
        Dim d = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics", "IconVerticalSpacing", Nothing)
        ' c and d are Object; with Option Strict Off each is compared to the string by value, and
        ' And evaluates both sides, so both values must match.
        If c = "-1125" And d = "-1125" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
        MsgBox(c)
        MsgBox(d)
    End Sub

    ''' <summary>
    ''' A button whose painted and clickable area is clipped to the ellipse inscribed in its client
    ''' rectangle.
    ''' </summary>
    Public Class RoundButton : Inherits Button

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            Dim grPath As New Drawing2D.GraphicsPath()
            ' The region is rebuilt on every paint from the current ClientSize, so after a resize
            ' the ellipse follows the new size.
            grPath.AddEllipse(0, 0, ClientSize.Width, ClientSize.Height)
            Region = New Region(grPath)
            grPath.Dispose()
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>
    ''' Me here is the form, not the button, so a click clips the whole form to the ellipse that
    ''' fits its outer Width and Height.
    ''' </summary>
    Private Sub RoundButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundButton1.Click
        Dim ellipse As New System.Drawing.Drawing2D.GraphicsPath
        ellipse.AddEllipse(New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height))
        Me.Region = New System.Drawing.Region(ellipse)
    End Sub

    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        ' Each click quits the Access instance in acc and starts a new one. Button72 uses this same
        ' instance, so it depends on this handler having run first.
        If acc IsNot Nothing Then acc.Quit()
        acc = New Microsoft.Office.Interop.Access.Application
        ' Later steps walk acc.CurrentProject, so they read whatever database this call opens.
        acc.OpenCurrentDatabase("c:\access\test.accdb", False, "")
        If Not acc.Visible Then
            acc.Visible = True
        End If
        Dim objAccForm As Microsoft.Office.Interop.Access.Form
        Dim objAccCtrl As Microsoft.Office.Interop.Access.Control
        Dim objAccProperty As Microsoft.Office.Interop.Access.AccessProperty
        Dim isAccLabel As Boolean = False
        Dim isAccCaption As Boolean = False
        Dim isAccForm As Boolean = False
        For Each AccObj In acc.CurrentProject.AllForms
            If AccObj.Name = "Form1" Then
                ' Form1 is opened in design view so its controls and their properties can be read,
                ' and it stays open after the check.
                acc.DoCmd.OpenForm(AccObj.Name, AcFormView.acDesign)
                objAccForm = acc.Forms("Form1")
                Const Textbox_to_add As String = "kaveh"
                For Each objAccCtrl In objAccForm.Controls
                    If objAccCtrl.name = "Label10" Or objAccCtrl.name = "Label10" Then
                        ' isAccLabel is set only once the ControlType property has been visited. A
                        ' Caption property met earlier in the collection is therefore skipped, and
                        ' the flags keep their values across controls.
                        For Each objAccProperty In objAccCtrl.Properties
                            If objAccProperty.Name = "ControlType" Then
                                ' 100 is Access's label control type (acLabel). It is read as
                                ' text, so the value must format to exactly "100".
                                If objAccProperty.Value.ToString() = "100" Then isAccLabel = True
                            End If
                            If isAccLabel Then
                                If objAccProperty.Name = "Caption" Then
                                    If objAccProperty.Value.ToString() = "kaveh" Or objAccProperty.Value.ToString() = "KAVEH" Then
                                        isAccCaption = True
                                        ' This leaves only the property loop; the control and form
                                        ' loops keep running, but the flags stay true.
                                        Exit For
                                    End If
                                End If
                            End If
                        Next objAccProperty
                    End If
                Next
            End If
        Next AccObj
        If isAccLabel And isAccCaption Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        shXL = wbXl.ActiveSheet
        ' Text is the displayed text and Formula is compared as an exact string, so C5 must hold
        ' "=2+2", spelled with no spaces, and show 4 under its current number format.
        If shXL.Range("C5").HasFormula = True And shXL.Range("C5").Text = "4" And shXL.Range("C5").Formula = "=2+2" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        shXL = wbXl.ActiveSheet
        ' For example, A1 = 2 and A2 = 2 give 2^2 = 4, which passes if A3 holds exactly "=A1^A2".
        If shXL.Range("A3").HasFormula = True And shXL.Range("A3").Text = "4" And shXL.Range("A3").Formula = "=A1^A2" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        shXL = wbXl.ActiveSheet
        ' Passes when D5 shows nothing and D10 shows the expected text; Button60 instead needs the
        ' text in both cells.
        If shXL.Range("D5").Text = "" And shXL.Range("D10").Text = "آزمون ساز هنرجو" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        shXL = wbXl.ActiveSheet
        If shXL.Range("D5").Text = "آزمون ساز هنرجو" And shXL.Range("D10").Text = "آزمون ساز هنرجو" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        ' Only center alignment passes; any other horizontal alignment, general included, gives
        ' "no".
        If shXL.Range("f5").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        If shXL.Range("f5").VerticalAlignment = Excel.XlVAlign.xlVAlignCenter Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        ' Passes when Excel reports the whole H5:H10 range as merged.
        If shXL.Range("H5:H10").MergeCells = True Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        ' Writing the value does not change WrapText, so the check reports B2's existing wrap
        ' setting.
        shXL.Range("B2").Value = "This text should wrap in a cell."
        If shXL.Range("B2").WrapText = True Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        ' Writes labels in C1 and C2 and the radius 12 in B1; B2 must already hold the area
        ' formula.
        shXL.Range("C1").Value = "شعاع"
        shXL.Range("C2").Value = "مساحت"
        shXL.Range("B1").Value = "12"

        ' Either formula spelling passes. With B1 = 12 the area is PI()*144 = 452.38934211..., so
        ' Text matches only if B2's width and format show exactly seven decimals; a narrow column
        ' that shows "###" gives "no".
        If shXL.Range("B2").HasFormula = True And shXL.Range("B2").Text = "452.3893421" And (shXL.Range("B2").Formula = "=PI()*B1^2" Or shXL.Range("B2").Formula = "=PI()*POWER(B1,2)") Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If

    End Sub

    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        ' Only the single underline style passes; a double or accounting underline gives "no".
        If shXL.Range("B2").Font.Underline = Excel.XlUnderlineStyle.xlUnderlineStyleSingle Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        ' Reads FormulaHidden through DisplayFormat, that is, the setting as B2 currently displays
        ' it.
        If shXL.Range("B2").DisplayFormat.FormulaHidden = True Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        ' Orientation is the text angle in degrees; the raw value is shown first so a near miss
        ' can be seen before the verdict.
        MsgBox(shXL.Range("B2").Orientation)
        If shXL.Range("B2").Orientation = 45 Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        ' Each page setup check shows the raw value before comparing it.
        MsgBox(shXL.PageSetup.BlackAndWhite)
        If shXL.PageSetup.BlackAndWhite = True Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        MsgBox(shXL.PageSetup.PrintGridlines)
        If shXL.PageSetup.PrintGridlines = True Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        ' Only shows the PrintErrors setting; nothing is compared.
        MsgBox(shXL.PageSetup.PrintErrors)
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        ' Any exception in this check, such as acc not yet being set by Button56, adds one to
        ' falsequ_a instead of showing a message.
        Try
            Dim objAccReport As Microsoft.Office.Interop.Access.Report
            Dim objAccCtrl As Microsoft.Office.Interop.Access.Control
            Dim objAccProperty As Microsoft.Office.Interop.Access.AccessProperty
            For Each AccObj In acc.CurrentProject.AllReports
                If AccObj.Name = "Report1" Then
                    acc.DoCmd.OpenReport(AccObj.Name, AcView.acViewDesign)
                    objAccReport = acc.Reports("Report1")
                    ' The constant serves as the expected ControlSource, so the control must be
                    ' bound to the LastName field, not just be named LastName.
                    Const Ctrl_to_check As String = "LastName"
                    For Each objAccCtrl In objAccReport.Controls
                        If objAccCtrl.name = "LastName" Or objAccCtrl.name = "lastname" Then
                            For Each objAccProperty In objAccCtrl.Properties
                                If objAccProperty.Name = "ControlSource" Then
                                    If objAccProperty.Value.ToString() = Ctrl_to_check Then
                                        MsgBox(objAccProperty.Value.ToString())
                                        MsgBox("ok")
                                        objAccReport = Nothing
                                        acc.DoCmd.Close(AcObjectType.acReport, AccObj.Name, AcCloseSave.acSaveYes)
                                        ' Exit For leaves the property loop; the control loop
                                        ' stops below, as the report is closed.
                                        Exit For
                                    Else
                                        MsgBox("no")
                                        objAccReport = Nothing
                                        acc.DoCmd.Close(AcObjectType.acReport, AccObj.Name, AcCloseSave.acSaveYes)
                                        Exit For
                                    End If
                                End If
                            Next objAccProperty
                        End If
                        ' objAccReport is Nothing only after a ControlSource verdict, so the
                        ' remaining controls are skipped once one verdict has been shown.
                        If objAccReport Is Nothing Then Exit For
                    Next
                End If
                objAccReport = Nothing
                ' This close runs for every report in AllReports, not only Report1, each time with
                ' save.
                acc.DoCmd.Close(AcObjectType.acReport, AccObj.Name, AcCloseSave.acSaveYes)
            Next AccObj
        Catch ex As Exception
            falsequ_a = falsequ_a + 1

        End Try
    End Sub
End Class
