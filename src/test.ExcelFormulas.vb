' A Windows form whose button handlers inspect Office data and report each result in a message
' box. One handler checks the Access table Tbl_order for four columns and their DAO types. Others
' check formulas and page setup on an Excel worksheet, or show margins, indents and borders from a
' Word document. Button28 must run before the Excel handlers, because it fills appXL, wbXl and
' shXL, which they read. Button43 must run before the Word handlers for the same reason, since it
' fills WordApp and curDoc.
Imports System.Threading
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Public Class test
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Excel objects are set by Button28, and Button29 through Button41 read them. Until Button28
    ''' has run they are Nothing, so those handlers have no sheet to read.
    ''' </summary>
    Dim appXL As Microsoft.Office.Interop.Excel.Application
    Dim wbXl As Microsoft.Office.Interop.Excel.Workbook
    Dim shXL As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' The Word objects are set by Button43 and read by Button42 and Button44 through Button51.
    ''' </summary>
    Dim WordApp As Microsoft.Office.Interop.Word.Application

    ''' <summary>
    ''' curDoc is the document Button43 added. Handlers that use curDoc read that document even if
    ''' the user has switched Word to another one, unlike those that go through ActiveDocument.
    ''' </summary>
    Dim curDoc As Microsoft.Office.Interop.Word.Document

    ''' <summary>
    ''' Shows "ok" only if Tbl_order has all four columns with the expected DAO types: id and
    ''' Invoice_number must be dbLong, Customer must be dbText, and Sum_invoices must be dbCurrency.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        If modAdo.tableExists("Tbl_order") Then
            Dim rsAccess As DAO.Recordset
            Dim strQuery As String
            Dim strSql As String
            Dim strFieldName As String
            Dim ColumnName1 As String
            Dim ColumnName2 As String
            Dim ColumnName3 As String
            Dim ColumnName4 As String
            Dim Tablename As String
            Dim Str_Result As String = ""
            ColumnName1 = "id"
            ColumnName2 = "Invoice_number"
            ColumnName3 = "Customer"
            ColumnName4 = "Sum_invoices"
            Tablename = "Tbl_order"
            strFieldName = ""
            ' The bl flags record that a column exists, and the rs flags record that its type
            ' matched. All start False, so a missing column leaves its rs flag False and the
            ' result becomes "no".
            Dim blID, blInvoice_number, blcustomer, blSum_invoices, rsid, rsInvoice_number, rseCustomer, rsSum_invoices As Boolean
            blID = False
            blInvoice_number = False
            blcustomer = False
            blSum_invoices = False
            ' The database file at a fixed path is opened on every click, then closed and released
            ' at the end of this branch.
            dbe = New Microsoft.Office.Interop.Access.Dao.DBEngine
            db = dbe.OpenDatabase("c:\access\test.accdb")
            Dim tdf As DAO.TableDef
            Dim fld As Microsoft.Office.Interop.Access.Dao.Field
            Dim bl As Boolean = False
            tdf = db.TableDefs("Tbl_order")
            ' The ElseIf chain lets each field set at most one flag. Names are compared exactly
            ' against the trimmed column names.
            For Each fld In tdf.Fields
                If fld.Name = ColumnName1.Trim Then
                    blID = True
                ElseIf fld.Name = ColumnName2.Trim Then
                    blInvoice_number = True
                ElseIf fld.Name = ColumnName3.Trim Then
                    blcustomer = True
                ElseIf fld.Name = ColumnName4.Trim Then
                    blSum_invoices = True
                End If
            Next
            ' Str_Result is a String, so the DAO Type number becomes text and is turned back into
            ' a number for the comparison.
            If blID = True Then
                ' A one-column recordset is opened only to read that field's Type.
                strSql = "SELECT [" & ColumnName1.Trim & "] FROM [" & Tablename & "];"
                rsAccess = db.OpenRecordset(strSql)
                Str_Result = rsAccess.Fields.Item(ColumnName1).Type
                If Str_Result = DAO.DataTypeEnum.dbLong Then rsid = True
            End If

            If blInvoice_number = True Then
                strSql = "SELECT [" & ColumnName2.Trim & "] FROM [" & Tablename & "];"
                ' The previous recordset is closed before the variable is reassigned, so at most
                ' one stays open at a time.
                If rsAccess IsNot Nothing Then rsAccess.Close()
                rsAccess = db.OpenRecordset(strSql)
                Str_Result = rsAccess.Fields.Item(ColumnName2).Type
                If Str_Result = DAO.DataTypeEnum.dbLong Then rsInvoice_number = True
            End If

            If blcustomer = True Then
                strSql = "SELECT [" & ColumnName3.Trim & "] FROM [" & Tablename & "];"
                If rsAccess IsNot Nothing Then rsAccess.Close()
                rsAccess = db.OpenRecordset(strSql)
                Str_Result = rsAccess.Fields.Item(ColumnName3).Type
                If Str_Result = DAO.DataTypeEnum.dbText Then rseCustomer = True
            End If

            If blSum_invoices = True Then
                strSql = "SELECT [" & ColumnName4.Trim & "] FROM [" & Tablename & "];"
                If rsAccess IsNot Nothing Then rsAccess.Close()
                rsAccess = db.OpenRecordset(strSql)
                Str_Result = rsAccess.Fields.Item(ColumnName4).Type
                If Str_Result = DAO.DataTypeEnum.dbCurrency Then rsSum_invoices = True
            End If
            If rsAccess IsNot Nothing Then rsAccess.Close()
            rsAccess = Nothing
            If rsid And rsInvoice_number And rseCustomer And rsSum_invoices Then
                MsgBox("ok")
            Else
                MsgBox("no")
            End If
            db.Close()
            dbe = Nothing
            db = Nothing
        Else
            ' If the table is absent, no database is opened and the counter falsequ_a is
            ' incremented instead.
            falsequ_a += 1
        End If
        ' Runs on both branches and closes Tbl_order in Access through acc, saving any changes.
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tbl_order", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' Fixes the thread culture to en-US before Excel is created; late-bound Office calls are
        ' made under the calling thread's culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        ' CreateObject starts Excel through late binding, and the result is stored in the typed
        ' field.
        appXL = CreateObject("Excel.Application")
        If Not appXL.Visible Then

            appXL.Visible = True
        End If
        ' Adds a new workbook whose active sheet becomes shXL, the sheet the page-setup checks
        ' read.
        wbXl = appXL.Workbooks.Add()
        shXL = wbXl.ActiveSheet

    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        If shXL.PageSetup.OddAndEvenPagesHeaderFooter Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        If shXL.PageSetup.DifferentFirstPageHeaderFooter Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        MsgBox(shXL.PageSetup.CenterHeader)
        MsgBox(shXL.PageSetup.LeftFooter)

    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        ' Re-reading the active sheet makes each check apply to whichever sheet is selected at
        ' click time. For example, if H1 holds 12.75, then =ROUND(H1,1) displays 12.8 and passes.
        shXL = wbXl.ActiveSheet
        ' Text is the displayed text, so the cell's number format affects it. All three conditions
        ' must hold for "ok".
        If shXL.Range("H2").HasFormula = True And shXL.Range("H2").Text = "12.8" And shXL.Range("H2").Formula = "=ROUND(H1,1)" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If

    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        shXL = wbXl.ActiveSheet
        ' SQRT(25) evaluates to 5, so E2 passes only if it holds this exact formula.
        If shXL.Range("E2").HasFormula = True And shXL.Range("E2").Text = "5" And shXL.Range("E2").Formula = "=SQRT(25)" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If

    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        shXL = wbXl.ActiveSheet
        ' The four scattered cells must total 10; for example, 1, 2, 3 and 4 in J5, G7, K10 and
        ' H13.
        If shXL.Range("H20").HasFormula = True And shXL.Range("H20").Text = "10" And shXL.Range("H20").Formula = "=SUM(J5,G7,K10,H13)" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If

    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        shXL = wbXl.ActiveSheet
        ' The largest value in M1:M10 must be 120.
        If shXL.Range("M11").HasFormula = True And shXL.Range("M11").Text = "120" And shXL.Range("M11").Formula = "=MAX(M1:M10)" Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If

    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        shXL = wbXl.ActiveSheet
        ' Doubled quotes in the VB literal produce =COUNTIF(K15:K22,">10"), which is shown before
        ' the check. K23 must display 4, meaning four of the eight cells exceed 10.
        Dim str As String = "=COUNTIF(K15:K22,"">10"")"
        MsgBox(str)
        If shXL.Range("K23").HasFormula = True And shXL.Range("K23").Text = "4" And shXL.Range("K23").Formula = str Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        shXL = wbXl.ActiveSheet
        ' The doubled quotes become an empty-string criterion, =COUNTIF(F15:F22,""). This counts
        ' empty cells, so three of the eight must be empty.
        Dim str As String = "=COUNTIF(F15:F22,"""")"
        If shXL.Range("F23").HasFormula = True And shXL.Range("F23").Text = "3" And shXL.Range("F23").Formula = str Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        shXL = wbXl.ActiveSheet
        ' LEFT returns the first nine characters of L14.
        Dim str As String = "=LEFT(L14,9)"
        If shXL.Range("L15").HasFormula = True And shXL.Range("L15").Text = "azmoonsaz" And shXL.Range("L15").Formula = str Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        shXL = wbXl.ActiveSheet
        ' MID returns up to nine characters of L14, starting at position 14. Button38 also checks
        ' L15, against a different formula, so for a given L15 at most one of the two can show
        ' "ok".
        Dim str As String = "=MID(L14,14,9)"
        If shXL.Range("L15").HasFormula = True And shXL.Range("L15").Text = "computer" And shXL.Range("L15").Formula = str Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        shXL = wbXl.ActiveSheet
        Dim str As String = "=NOW()"
        ' NOW changes with every recalculation, so only the formula is compared, not the displayed
        ' text.
        If shXL.Range("H2").HasFormula = True And shXL.Range("H2").Formula = str Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        shXL = wbXl.ActiveSheet
        ' Any value in B1 is accepted because both "Even" and "Odd" pass. Before the check, the
        ' expected and actual formulas are shown so a mismatch can be seen.
        Dim str As String = "=IF(MOD(B1,2)=0,""Even"",""Odd"")"
        MsgBox(str)
        MsgBox(shXL.Range("B2").Formula)
        If shXL.Range("B2").HasFormula = True And (shXL.Range("B2").Text = "Even" Or shXL.Range("B2").Text = "Odd") And shXL.Range("B2").Formula = str Then
            MsgBox("ok")
        Else
            MsgBox("no")
        End If
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        ' Margins are returned in points, bottom, top, right and then left.
        MsgBox(WordApp.ActiveDocument.PageSetup.BottomMargin)
        MsgBox(WordApp.ActiveDocument.PageSetup.TopMargin)
        MsgBox(WordApp.ActiveDocument.PageSetup.RightMargin)
        MsgBox(WordApp.ActiveDocument.PageSetup.LeftMargin)
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        ' Word is started through its early-bound class, unlike Excel's CreateObject. The blank
        ' document it adds is kept in curDoc.
        WordApp = New Microsoft.Office.Interop.Word.Application
        curDoc = WordApp.Documents.Add()
        If WordApp.Visible = False Then
            WordApp.Visible = True
        End If
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        ' The gutter width is shown in points.
        MsgBox(WordApp.ActiveDocument.PageSetup.Gutter)
    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        MsgBox(WordApp.ActiveDocument.PageSetup.FooterDistance.ToString)
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        ' The Paragraphs collection is 1-based, so Item(1) is the first paragraph of curDoc.
        MsgBox(curDoc.Paragraphs.Item(1).LineSpacing)
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        MsgBox(curDoc.Paragraphs.Item(1).FirstLineIndent)
        MsgBox(curDoc.Paragraphs.Item(1).LeftIndent)
        MsgBox(curDoc.Paragraphs.Item(1).RightIndent)
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        ' The border style, width and color are shown as their enumeration numbers, followed by
        ' the shadow flag.
        MsgBox(curDoc.Paragraphs.Item(1).Borders.OutsideLineStyle)
        MsgBox(curDoc.Paragraphs.Item(1).Borders.OutsideLineWidth)
        MsgBox(curDoc.Paragraphs.Item(1).Borders.OutsideColor)
        MsgBox(curDoc.Paragraphs.Item(1).Borders.Shadow)
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        ' Reads the outside borders of the document's first section rather than those of a
        ' paragraph.
        MsgBox(curDoc.Sections.Item(1).Borders.OutsideLineStyle)
        MsgBox(curDoc.Sections.Item(1).Borders.OutsideLineWidth)
    End Sub

    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        ' Shows the primary footer text of section 1 and then restyles the first table: red inside
        ' borders and a double 3-point outside border. The active document must contain at least
        ' one table.
        MsgBox(WordApp.ActiveDocument.Sections.Item(1).Footers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Text)
        WordApp.ActiveDocument.Tables.Item(1).Borders.InsideColor = Microsoft.Office.Interop.Word.WdColor.wdColorRed
        WordApp.ActiveDocument.Tables.Item(1).Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleDouble
        WordApp.ActiveDocument.Tables.Item(1).Borders.OutsideLineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth300pt
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        ' The top-left cell's vertical alignment is shown as its WdCellVerticalAlignment number.
        MsgBox(WordApp.ActiveDocument.Tables.Item(1).Rows.Item(1).Cells.Item(1).VerticalAlignment)
    End Sub
End Class
