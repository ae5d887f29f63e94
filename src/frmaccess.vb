Imports Microsoft.Office.Interop
''' <summary>
''' Drives Microsoft Access through COM interop. Button1 must run first because it assigns acc and
''' db, and Button2 and Button3 use both.
''' </summary>
Public Class frmaccess
    Dim acc As Access.Application
    ''' <summary>
    ''' Created when the form is built, while db and acc stay Nothing until Button1 runs.
    ''' </summary>
    Dim dbe As New Microsoft.Office.Interop.Access.Dao.DBEngine()
    Dim db As Microsoft.Office.Interop.Access.Dao.Database
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        acc = New Access.Application
        ' The same file is opened twice: the DAO Database serves Button2's schema queries, and the
        ' Access Application serves Button3's form work.
        db = dbe.OpenDatabase("c:\access\test.accdb")
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        ' An Access instance started through automation is hidden, so it is shown here for the
        ' user.
        If (acc.Visible = False) Then
            acc.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Checks whether Tblstudent has a field named birthday and whether that field is a Date. If
    ''' Button1 has not run, the exception is caught and its stack trace is shown.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            Dim result = ""
            Dim SearchField As String = "birthday"
            Dim SearchTable As String = "Tblstudent"
            Dim SearchCriteria As String = ""
            Dim tmpTableDef As Dao.TableDef = db.TableDefs("Tblstudent")
            Dim found As Boolean = False
            ' The loop runs over every field even after a match, because found only records that
            ' the field exists.
            For Each fld As Dao.Field In tmpTableDef.Fields
                If fld.Name = SearchField.Trim Then
                    found = True
                End If
            Next

            If found Then
                ' Square brackets let names containing spaces or reserved words work in the SQL.
                Dim sTSQL As String = "SELECT [" & SearchField.Trim & "] FROM [" & SearchTable & "];"
                Dim tmpRecordset As DAO.Recordset = db.OpenRecordset(sTSQL)
                ' result ends up holding the field's numeric DAO type code as text. It is shown,
                ' then compared with dbDate.
                result = tmpRecordset.Fields(SearchField).Type
                MsgBox(result)
                If result = DAO.DataTypeEnum.dbDate Then
                    MsgBox("ok")
                Else
                    MsgBox("no")
                End If
                tmpRecordset.Close()
                tmpRecordset = Nothing
                tmpTableDef = Nothing

            Else
                MsgBox("no")
            End If
        Catch ex As Exception
            MsgBox(ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Closes every form in the open Access project and saves design changes, so it relies on acc
    ''' from Button1.
    ''' </summary>
    Sub close_allform()
        For Each f In acc.CurrentProject.AllForms
            acc.DoCmd.Close(Access.AcObjectType.acForm, f.Name, Access.AcCloseSave.acSaveYes)
        Next
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            close_allform()
            ' Closes all forms first, then reopens only "Form1" in design view. It shows the
            ' Visible property of control Text0, then saves and closes the form.
            For Each Frm In acc.CurrentProject.AllForms
                If Frm.Name = "Form1" Then

                    acc.DoCmd.OpenForm(Frm.Name, Access.AcFormView.acDesign, , , Access.AcFormOpenDataMode.acFormPropertySettings, Access.AcWindowMode.acWindowNormal)
                    ' The Forms collection holds only open forms, so this lookup works only after
                    ' the OpenForm call above.
                    Dim frm1 As Access.Form = acc.Forms("Form1")
                    Dim txtname As String = "Text0"
                    For Each ctl As Access.Control In frm1.Controls
                        If ctl.Name = "Text0" Then
                            For Each pr As Access.AccessProperty In ctl.Properties
                                If pr.Name = "Visible" Then

                                    MsgBox(pr.Value.ToString())


                                    ' Both branches leave the property loop once Visible has been
                                    ' read.
                                    If pr.Value.ToString() = "False" Then
                                        Exit For
                                    Else

                                        Exit For

                                    End If
                                End If
                            Next
                        End If
                    Next
                    frm1 = Nothing

                    ' Closing with acSaveYes keeps any changes made while the form was in design
                    ' view.
                    acc.DoCmd.Close(Access.AcObjectType.acForm, Frm.Name, Access.AcCloseSave.acSaveYes)

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
