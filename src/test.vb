' Checks edits to an Access database by driving Microsoft Access through COM interop. Buttons 1 to
' 4 each put a new Access instance in the shared acc field, open c:\access\test.accdb and walk its
' forms in Design view, testing one property of frmstudent: the caption, the detail back colour,
' the navigation buttons or the close button. Each test shows ok or no and may change the
' rightqu_a and falsequ_a tallies. funcCreateForm builds a new form bound to Tblstudent with fixed
' layout and editing switched off, then saves it.
Imports ADOX


Imports System.Data.SqlClient
Partial Public Class test
    Inherits Form

    ''' <summary>
    ''' WithEvents lets a method attach to these controls' events through a Handles clause.
    ''' </summary>
    Friend WithEvents Button48 As Button
    Friend WithEvents Button49 As Button
    Friend WithEvents Button50 As Button
    Friend WithEvents Button51 As Button
    Friend WithEvents Button52 As Button
    Friend WithEvents Button53 As Button
    Friend WithEvents Button54 As Button
    Friend WithEvents Button55 As Button
    Friend WithEvents RoundButton1 As Azmoongir.RoundButton
    Friend WithEvents Button56 As Button
    Friend WithEvents Button57 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button58 As Button
    Friend WithEvents Button59 As Button
    Friend WithEvents Button60 As Button
    Friend WithEvents Button61 As Button
    Friend WithEvents Button62 As Button
    Friend WithEvents Button63 As Button
    Friend WithEvents Button64 As Button
    Friend WithEvents Button65 As Button
    Friend WithEvents Button66 As Button
    Friend WithEvents Button67 As Button
    Friend WithEvents Button68 As Button
    Friend WithEvents Button69 As Button
    Friend WithEvents Button70 As Button
    Friend WithEvents Button71 As Button
    Friend WithEvents Button72 As Button

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each click replaces acc with a fresh Access instance, so the handlers share no open
        ' database between clicks.
        acc = New Microsoft.Office.Interop.Access.Application()
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        If (acc.Visible = False) Then acc.Visible = True
        ' The student table is closed with save before any form is inspected.
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        ' AllForms is walked in the database's own order. Only a form named frmstudent is tested,
        ' and the first other name ends the walk.
        For Each formObject In acc.CurrentProject.AllForms
            ' Design view lets properties such as Caption be read without running the form.
            acc.DoCmd.OpenForm(formObject.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
            Dim formA As Microsoft.Office.Interop.Access.Form
            formA = acc.Forms(formObject.Name)
            If formObject.Name = "frmstudent" Then
                ' On success this handler alone raises rightqu_a. With forms frmstudent then frmB
                ' and a caption of ali, the run ends with rightqu_a up by 1, and also falsequ_a up
                ' by 1 once frmB is reached.
                If acc.Forms("frmstudent").Caption = "ali" Then
                    rightqu_a += 1
                    MsgBox("ok")
                Else
                    falsequ_a += 1
                    MsgBox("no")
                End If
            Else
                falsequ_a += 1
                ' Exit For leaves before the Close below, so this form stays open in Design view.
                Exit For
            End If
            formA = Nothing
            ' Nothing in the loop changes the form, so saving here rewrites its current design.
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acForm, formObject.Name, Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        acc = New Microsoft.Office.Interop.Access.Application()
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        If (acc.Visible = False) Then acc.Visible = True
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        For Each formObject In acc.CurrentProject.AllForms
            acc.DoCmd.OpenForm(formObject.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
            Dim formA As Microsoft.Office.Interop.Access.Form
            formA = acc.Forms(formObject.Name)
            If formObject.Name = "frmstudent" Then
                ' RGB puts red in the low byte, so RGB(255, 0, 0) is 255.
                If (acc.Forms("frmstudent").Section(Microsoft.Office.Interop.Access.AcSection.acDetail).BackColor) = RGB(255, 0, 0) Then
                    ' A matching colour leaves both tallies unchanged. Only a mismatch or a
                    ' non-frmstudent form raises falsequ_a.
                    MsgBox("ok")
                Else
                    falsequ_a += 1
                    MsgBox("no")

                End If
            Else
                falsequ_a += 1
                Exit For
            End If
            formA = Nothing
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acForm, formObject.Name, Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        Next

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        acc = New Microsoft.Office.Interop.Access.Application()
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        If (acc.Visible = False) Then acc.Visible = True
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        For Each formObject In acc.CurrentProject.AllForms
            acc.DoCmd.OpenForm(formObject.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
            Dim formA As Microsoft.Office.Interop.Access.Form
            formA = acc.Forms(formObject.Name)
            If formObject.Name = "frmstudent" Then
                ' Neither outcome of this test touches a tally. Only the branch for another form
                ' name raises falsequ_a.
                If acc.Forms("frmstudent").NavigationButtons = False Then
                    MsgBox("ok")
                Else
                    MsgBox("no")

                End If
            Else
                falsequ_a += 1
                Exit For
            End If
            formA = Nothing
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acForm, formObject.Name, Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        Next
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        acc = New Microsoft.Office.Interop.Access.Application()
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        If (acc.Visible = False) Then acc.Visible = True
        acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acTable, "Tblstudent", Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        For Each formObject In acc.CurrentProject.AllForms
            acc.DoCmd.OpenForm(formObject.Name, Microsoft.Office.Interop.Access.AcFormView.acDesign)
            Dim formA As Microsoft.Office.Interop.Access.Form
            formA = acc.Forms(formObject.Name)
            If formObject.Name = "frmstudent" Then
                ' As in the navigation-button check, ok or no is only shown, and falsequ_a rises
                ' only when a form other than frmstudent is met.
                If acc.Forms("frmstudent").CloseButton = False Then
                    MsgBox("ok")
                Else
                    MsgBox("no")

                End If
            Else
                falsequ_a += 1
                Exit For
            End If
            formA = Nothing
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acForm, formObject.Name, Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)
        Next
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        NewControls()

    End Sub
    ''' <summary>
    ''' Takes no arguments and works on the shared acc field, opening the same test database and
    ''' leaving Access visible.
    ''' </summary>
    Public Function funcCreateForm()

        acc = New Microsoft.Office.Interop.Access.Application()
        acc.OpenCurrentDatabase("c:\access\test.accdb")
        If (acc.Visible = False) Then acc.Visible = True

        Dim fom As Microsoft.Office.Interop.Access.Form
        ' CreateForm adds an unsaved form open in Design view, with a name Access chooses, so
        ' fom.Name is read back rather than set.
        fom = acc.CreateForm()

        With fom

            .RecordSource = "Tblstudent"
            .Caption = "Access Junkie"
            .AutoCenter = True
            .NavigationButtons = False
            .RecordSelectors = False
            .ScrollBars = 0
            ' Access measures form sizes in twips, 1440 to the inch, so 5760 makes the form 4
            ' inches wide and the 2880 below gives a 2 inch detail section.
            .Width = 5760

            ''Detail Section Formating
            .Section(Microsoft.Office.Interop.Access.AcSection.acDetail).Height = 2880
            .Section(Microsoft.Office.Interop.Access.AcSection.acDetail).BackColor = -2147483633

            ' These three settings stop records being changed, deleted or added through the form,
            ' even though it is bound to Tblstudent.
            .AllowEdits = False     'record
            .AllowDeletions = False 'record
            .AllowAdditions = False 'record
            .AllowFilters = False
            .ShortcutMenu = False
            .ViewsAllowed = 1      '1 =Form View


            ' Saving keeps the new form in the database under the name Access generated for it.
            acc.DoCmd.Close(Microsoft.Office.Interop.Access.AcObjectType.acForm, fom.Name, Microsoft.Office.Interop.Access.AcCloseSave.acSaveYes)  '***Close then Pass Variable***
            ' funcCreateForm here is the function's own implicit return variable, which nothing
            ' assigns, so callers receive Nothing rather than the form.
            Return funcCreateForm

        End With
    End Function
End Class
