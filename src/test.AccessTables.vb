' Click handlers on the test form that use the class-level acc Access automation object and DAO to
' check the design of objects in c:\access\test.accdb: a combo box and an image on Form1, a text
' box and a control color on Report1, the column types of Tbl_order, and the field sizes and field
' order of Tblstudent. Each check builds Boolean flags while it walks forms, reports, controls,
' properties or fields, then reports "ok" or "no" through MsgBox. Several failure paths add one to
' the shared counter falsequ_a instead of showing a message. Button24, SizeX and Button27 each
' assign a fresh DBEngine to the class-level dbe field and open the database into the class-level
' db field.
Imports System.Data.OleDb

Partial Public Class test
    Inherits System.Windows.Forms.Form

#Region "  check"

#Region "check  table"
    ''' <summary>
    ''' Passes only when a control on Form1 named Cmbgender or cmbgender has ControlType 111, a
    ''' RowSource equal to TextBox3.Text and a RowSourceType of "Value List".
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click

        Dim acf As Microsoft.Office.Interop.Access.Form
        Dim str5 As String
        Dim ctl As Microsoft.Office.Interop.Access.Control
        Dim prop As Microsoft.Office.Interop.Access.AccessProperty
        ' These flags start False once per click and are never reset inside the loops, so a flag
        ' set by one matching control stays set for the rest of the scan.
        Dim isComboBox As Boolean = False
        Dim rowSourceMatches As Boolean = False
        Dim isValueList As Boolean = False

        ' Every form in the project is visited, but only the one named Form1 is opened and
        ' inspected.
        For Each formObject In acc.CurrentProject.AllForms

            If formObject.Name = "Form1" Then
                ' Opening in design view makes the design-time properties such as RowSource and
                ' RowSourceType readable through the Properties collection.
                acc.DoCmd.OpenForm(formObject.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign, , ,
                   Microsoft.Office.Interop.Access.AcFormOpenDataMode.acFormPropertySettings)

                acf = acc.Forms("Form1")

                str5 = "LastName"

                For Each ctl In acf.Controls
                    ' Both spellings of the control name are accepted.
                    If ctl.Name = "Cmbgender" Or ctl.Name = "cmbgender" Then

                        ' The three checks form a chain inside a single pass over the properties:
                        ' RowSource is only tested once the ControlType flag is already set, and
                        ' RowSourceType only once RowSource has matched, so the result depends on
                        ' the order of the Properties collection.
                        For Each prop In ctl.Properties
                            If prop.Name = "ControlType" Then
                                If prop.Value.ToString = "111" Then
                                    isComboBox = True

                                End If
                            End If

                            If isComboBox = True Then
                                If prop.Name = "RowSource" Then
                                    ' The expected RowSource text is whatever the user typed into
                                    ' TextBox3, compared to the property value as it stands.
                                    If prop.Value = TextBox3.Text Then
                                        rowSourceMatches = True

                                    End If
                                End If
                            End If

                            If rowSourceMatches = True Then
                                If prop.Name = "RowSourceType" Then
                                    If prop.Value = "Value List" Then
                                        isValueList = True
                                    End If
                                End If
                            End If
                        Next

                    End If
                Next

            End If

        Next

        ' All three flags must be True; missing any one of them, including the case where no
        ' matching control exists, gives "no".
        If isComboBox = True And rowSourceMatches = True And isValueList = True Then
            MsgBox("ok")

        Else
            MsgBox("no")
        End If

    End Sub
#End Region

#Region "check column in table "
    ''' <summary>
    ''' Checks that Tbl_order has columns id and Invoice_number of DAO type dbLong, Customer of type
    ''' dbText and Sum_invoices of type dbCurrency.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        Dim dbe As New Microsoft.Office.Interop.Access.Dao.DBEngine
        ' A local DAO engine and database are used here, separate from the class-level db and dbe
        ' fields.
        Dim db As Microsoft.Office.Interop.Access.Dao.Database = dbe.OpenDatabase(("c:\access\test.accdb"))

        ' Tblstudent is closed in acc and saved before the DAO reads.
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)

        Dim rs As DAO.Recordset
        Dim Sql As String
        Dim Sl As String = ""
        Dim id As String
        Dim Invoice_number As String
        Dim Customer As String
        Dim Sum_invoices As String
        Dim tab As String
        Dim Where As String
        id = "id"
        Invoice_number = "Invoice_number"
        Customer = "Customer"
        Sum_invoices = "Sum_invoices"
        tab = "Tbl_order" : Where = ""
        Dim tableDef As DAO.TableDef
        Dim colum As Microsoft.Office.Interop.Access.Dao.Field
        ' All of these are Boolean and start False; the *_num flags are only set when the column's
        ' type matches.
        Dim id_found, Invoice_number_found, Customer_found, Sum_invoices_found, issue5, id_num, Invoice_number_num, Customer_num, Sum_invoices_num As Boolean
        id_found = False : Invoice_number_found = False : Customer_found = False : Sum_invoices_found = False
        ' When the table is missing, none of the column checks run and only falsequ_a is
        ' incremented.
        If tableExists("Tbl_order") Then
            MsgBox("ok")
            acc.DoCmd.OpenTable(TableName:="Tbl_order", View:=Microsoft.Office.Interop.Access.AcView.acViewNormal, DataMode:=Microsoft.Office.Interop.Access.AcOpenDataMode.acEdit)

            tableDef = db.TableDefs("Tbl_order")
            issue5 = False

            ' Each field sets at most one flag because of the ElseIf chain; names are compared
            ' exactly after trimming the expected name.
            For Each colum In tableDef.Fields
                If colum.Name = id.Trim Then
                    id_found = True
                ElseIf colum.Name = Invoice_number.Trim Then
                    Invoice_number_found = True
                ElseIf colum.Name = Customer.Trim Then
                    Customer_found = True
                ElseIf colum.Name = Sum_invoices.Trim Then
                    Sum_invoices_found = True
                End If
            Next

            ' The other three type checks are nested inside this block, so without an id column
            ' none of them is read and "okkkk" cannot appear.
            If id_found = True Then
                Sql = "SELECT [" & id.Trim & "] FROM [" & tab & "];"

                rs = db.OpenRecordset(Sql)


                ' The column's type is read from a one-column recordset; the numeric type code is
                ' stored as text in Sl and converted back when compared with the DAO enum below.
                Sl = rs.Fields(id).Type
                rs.Close()

                MsgBox(Sl)
                ' The first MsgBox above shows the raw type code for the id column before this
                ' comparison.
                If Sl = DAO.DataTypeEnum.dbLong Then
                    id_num = True
                End If

                If Invoice_number_found = True Then
                    Sql = "SELECT [" & Invoice_number.Trim & "] FROM [" & tab & "];"
                    rs = db.OpenRecordset(Sql)
                    Sl = rs.Fields(Invoice_number).Type
                    rs.Close()
                    MsgBox(Sl)
                    If Sl = DAO.DataTypeEnum.dbLong Then
                        Invoice_number_num = True
                    End If
                End If

                If Customer_found = True Then
                    Sql = "SELECT [" & Customer.Trim & "] FROM [" & tab & "];"
                    rs = db.OpenRecordset(Sql)
                    Sl = rs.Fields(Customer).Type
                    rs.Close()
                    MsgBox(Sl)
                    If Sl = DAO.DataTypeEnum.dbText Then
                        Customer_num = True
                    End If
                End If

                If Sum_invoices_found = True Then
                    Sql = "SELECT [" & Sum_invoices.Trim & "] FROM [" & tab & "];"
                    rs = db.OpenRecordset(Sql)
                    Sl = rs.Fields(Sum_invoices).Type
                    rs.Close()
                    MsgBox(Sl)
                    If Sl = DAO.DataTypeEnum.dbCurrency Then
                        Sum_invoices_num = True
                    End If
                End If
            End If

            ' Success is only announced when all four columns exist with their expected types;
            ' otherwise nothing is shown.
            If id_num = True And Invoice_number_num = True And Customer_num = True And Sum_invoices_num = True Then
                MsgBox("okkkk")
            End If

        Else
            ' Counts a failure in the shared falsequ_a counter.
            falsequ_a = falsequ_a + 1
        End If

        ' Runs on both branches, so Tbl_order is closed in acc and the local database is closed
        ' even when the table was missing.
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tbl_order", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        db.Close()
    End Sub
#End Region

#Region "check column prpoerty in table"

    ''' <summary>
    ''' Opens Form1 in design view and lists every property of the control named Image2, one MsgBox
    ''' per property, as name followed by value.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click


        Dim acf As Microsoft.Office.Interop.Access.Form
        Dim str5 As String
        Dim ctl As Microsoft.Office.Interop.Access.Control
        Dim prop As Microsoft.Office.Interop.Access.AccessProperty

        Dim problem1 As Boolean = False

        For Each formObject In acc.CurrentProject.AllForms

            If formObject.Name = "Form1" Then
                acc.DoCmd.OpenForm(formObject.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign, , ,
                   Microsoft.Office.Interop.Access.AcFormOpenDataMode.acFormPropertySettings)
                ' The form reference is taken from the open Forms collection, so the form must
                ' have been opened on the line above.
                acf = acc.Forms("Form1")

                If acf.Caption = "آزمون ساز هنرجو" Then

                End If

                Dim problem2 As Boolean = False
                Dim problem3 As Boolean = False
                Dim problem4 As Boolean = False
                str5 = "LastName"

                For Each ctl In acf.Controls
                    ' Both operands of the Or test the same name, so only a control named exactly
                    ' Image2 is listed.
                    If ctl.Name = "Image2" Or ctl.Name = "Image2" Then
                        For Each prop In ctl.Properties
                            ' Each property gives one message box, so a control with many
                            ' properties means many clicks to get through.
                            MsgBox(prop.Name + " " + prop.Value.ToString)

                        Next

                    End If

                Next

            End If


        Next

    End Sub
#End Region

#Region "check_report"
    ''' <summary>
    ''' Opens Report1 in design view and checks the BackColor of the control at position 4 of its
    ''' Controls collection against 3315300.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click

        For Each reportObject In acc.CurrentProject.AllReports

            ' Exit For below stops at Report1, so only Report1 is opened here.
            If reportObject.Name <> "Report1" Then Continue For
            acc.DoCmd.OpenReport(reportObject.Name, Microsoft.Office.Interop.Access.AcView.acViewDesign)
            ' The control is picked by its position in the collection rather than by name, so
            ' adding or reordering controls changes which one is tested.
            MsgBox(acc.Reports("Report1").Controls(4).BackColor)

            ' The value is shown first and then compared with the literal 3315300.
            If acc.Reports("Report1").Controls(4).BackColor = 3315300 Then

                MsgBox("ok")
            Else
                MsgBox("no")
            End If

            Exit For

        Next

    End Sub

    ''' <summary>
    ''' Passes only when a control on Report1 named Txtpg_num or txtpg_num has ControlType 109, a
    ''' ControlSource equal to txtPage_num.Text and a Section property of 3.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click


        Dim rpt As Microsoft.Office.Interop.Access.Report
        Dim ctl As Microsoft.Office.Interop.Access.Control
        Dim prop As Microsoft.Office.Interop.Access.AccessProperty
        Dim isTextBox As Boolean = False
        Dim controlSourceMatches As Boolean = False
        Dim inPageHeader As Boolean = False

        For Each re In acc.CurrentProject.AllReports

            If re.Name = "Report1" Then
                acc.DoCmd.OpenReport(re.Name, Microsoft.Office.Interop.Access.AcView.acViewDesign)

                rpt = acc.Reports("Report1")

                Dim str5 = "LastName"

                For Each ctl In rpt.Controls
                    If ctl.Name = "Txtpg_num" Or ctl.Name = "txtpg_num" Then

                        ' As in Button19, the checks are chained in one pass over the properties:
                        ' ControlSource is only tested after ControlType has matched, and Section
                        ' only after ControlSource has matched.
                        For Each prop In ctl.Properties
                            If prop.Name = "ControlType" Then
                                If prop.Value.ToString = "109" Then
                                    isTextBox = True

                                End If
                            End If

                            If isTextBox = True Then
                                If prop.Name = "ControlSource" Then
                                    If prop.Value.ToString = txtPage_num.Text Then
                                        controlSourceMatches = True

                                    End If
                                End If
                            End If

                            If controlSourceMatches = True Then
                                If prop.Name = "Section" Then
                                    If prop.Value.ToString = "3" Then
                                        inPageHeader = True
                                        ' Leaves only the property loop; the scan of the remaining
                                        ' controls and reports continues with the flags already
                                        ' set.
                                        Exit For
                                    End If
                                End If
                            End If
                        Next

                    End If
                Next

            End If
            ' This sits outside the name test, so Close with save is called for every report in
            ' the loop, not only for Report1.
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acReport, re.Name, Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)

        Next
        ' Each flag is shown separately so a "no" can be traced to the check that did not pass.
        MsgBox(isTextBox)
        MsgBox(controlSourceMatches)
        MsgBox(inPageHeader)
        ' All three flags are needed; with no matching control all stay False and "no" is shown.
        If isTextBox = True And controlSourceMatches = True And inPageHeader = True Then
            MsgBox("ok")

        Else
            MsgBox("no")
        End If

    End Sub




#End Region

#Region "chek table name in access file"

    ''' <summary>
    ''' Reopens the database into the class-level db field and checks that Tblstudent's FirstName
    ''' holds 20 characters and LastName 50.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click

        Dim Con_str As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=c:\access\test.accdb"
        ' An open shared db is closed first; Button27 and SizeX leave it Nothing.
        If db IsNot Nothing Then db.Close()
        db = Nothing
        dbe = Nothing

        dbe = New Microsoft.Office.Interop.Access.Dao.DBEngine
        db = dbe.OpenDatabase(("c:\access\test.accdb"))
        Try
            ' Refreshing the collections makes the DAO definitions reflect the current state of
            ' the file.
            db.Recordsets.Refresh()
            db.TableDefs("Tblstudent").Properties.Refresh()
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)

            ' The table is opened in design view in acc after the sizes are saved, and db is left
            ' open when this handler returns.
            acc.DoCmd.OpenTable("Tblstudent", Microsoft.Office.Interop.Access.AcView.acViewDesign, Microsoft.Office.Interop.Access.AcOpenDataMode.acEdit)
            ' The Size values are written into TextBox4 and TextBox5 so they stay visible after
            ' the message box.
            TextBox4.Text = db.TableDefs("Tblstudent").Fields("FirstName").Size
            TextBox5.Text = db.TableDefs("Tblstudent").Fields("LastName").Size


            ' Both sizes must match; for example FirstName 20 with LastName 255 gives "no".
            If db.TableDefs("Tblstudent").Fields("FirstName").Size = 20 And db.TableDefs("Tblstudent").Fields("LastName").Size = 50 Then
                MsgBox("ok")
            Else
                MsgBox("no")
            End If


            ' The existence test runs after the field reads, so a missing Tblstudent raises an
            ' error above and is counted by the Catch instead of the Else.
            If tableExists("Tblstudent") Then
                db.Recordsets.Refresh()
            Else
                falsequ_a = falsequ_a + 1

            End If

        Catch ex As Exception
            ' Any error in the block, such as a missing table or field, adds one to falsequ_a and
            ' shows no message.
            falsequ_a = falsequ_a + 1
        End Try

    End Sub
    ''' <summary>
    ''' Reopens the file and shows the Size of FirstName; the class-level db is closed and set to Nothing at the end.
    ''' </summary>
    Sub SizeX()

        If db IsNot Nothing Then db.Close()
        db = Nothing
        dbe = Nothing
        dbe = New Microsoft.Office.Interop.Access.Dao.DBEngine
        db = dbe.OpenDatabase(("c:\access\test.accdb"))
        db.Recordsets.Refresh()
        db.TableDefs("Tblstudent").Properties.Refresh()

        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)

        Dim property1 As Microsoft.Office.Interop.Access.Dao.Property

        ' The property loop only confirms that FirstName exposes a Size property before showing
        ' it; Exit For limits it to one message.
        For Each property1 In db.TableDefs("Tblstudent").Fields("FirstName").Properties

            If property1.Name = "Size" Then
                MsgBox(db.TableDefs("Tblstudent").Fields("FirstName").Size)
                Exit For
            End If
        Next

        ' Closing and clearing db here leaves it Nothing, matching the check at the start of
        ' Button24.
        db.Close()
        db = Nothing

    End Sub
    ''' <summary>
    ''' Delegates to SizeX, which reopens the database on each click.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        SizeX()

    End Sub

#End Region

#Region "check field"
    ''' <summary>
    ''' Checks that Tblstudent contains a field named average in the second position of its field
    ''' list.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim History As String
        Dim rs As DAO.Recordset
        Dim tmppass As String
        Dim average24 As String
        Dim Tblstudent24 As String
        Dim where As String
        Dim tbstudent2 As DAO.TableDef
        Dim colum As Microsoft.Office.Interop.Access.Dao.Field
        Dim averageFound As Boolean
        Dim fieldPosition As Integer

        Try
            ' The table is closed in acc and saved before its definition is read.
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
            tmppass = ""
            average24 = "average"
            Tblstudent24 = "Tblstudent"
            where = ""
            If tableExists("Tblstudent") Then
                acc.DoCmd.OpenTable(TableName:="Tblstudent", View:=Microsoft.Office.Interop.Access.AcView.acViewNormal, DataMode:=Microsoft.Office.Interop.Access.AcOpenDataMode.acEdit)

                ' A new engine and database are assigned to the class-level fields on each
                ' successful pass.
                dbe = New Microsoft.Office.Interop.Access.Dao.DBEngine

                db = dbe.OpenDatabase(("c:\access\test.accdb"))
                tbstudent2 = db.TableDefs("Tblstudent")
                averageFound = False
                fieldPosition = 0

                For Each colum In tbstudent2.Fields
                    ' fieldPosition counts fields up to and including the match. With fields id, average,
                    ' fieldPosition is 2 and the check passes; with id, name, average, it is 3 and it fails.
                    fieldPosition = fieldPosition + 1
                    If colum.Name = average24.Trim Then
                        averageFound = True
                        Exit For

                    End If
                Next

                ' If average is absent the loop runs to the end, for example with three fields
                ' fieldPosition ends at 3 and averageFound is False, so "no" is shown.
                If averageFound = True And fieldPosition = 2 Then
                    MsgBox("ok")

                Else
                    MsgBox("no")
                End If

                rs = Nothing
                tbstudent2 = Nothing
                ' The database is only closed on this branch because it is only opened here.
                db.Close()

            Else
                falsequ_a = falsequ_a + 1
            End If
            ' Both fields are cleared on either branch, so later handlers find db set to Nothing.
            db = Nothing
            dbe = Nothing
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)

        Catch ex As Exception
            ' Any error, such as the table failing to open, adds one to falsequ_a without a
            ' message.
            falsequ_a = falsequ_a + 1
        End Try

    End Sub

#End Region

#End Region

End Class
