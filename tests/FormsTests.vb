''' <summary>
''' Opens every window of the program once, and checks that closing the download prompt leaves the
''' main window enabled. Each Form subclass in the program's assembly is taken in name order,
''' created, given by Opener the fields an exam form reads, shown and then closed. An exception is
''' recorded with the form's name instead of ending the loop, so one run reports every failing form.
''' </summary>
Public Class FormsTests

    <Fact>
    Public Sub Every_form_opens_and_closes_under_Mono()
        Service.Data()
        Dim forms = GetType(Frmlogin).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(Form))).OrderBy(Function(t) t.Name).ToList()
        Dim failures As New List(Of String)
        For Each t In forms
            Dim form As Form = Nothing
            Try
                Call New Script().
                    Do(Sub()
                           form = CType(Activator.CreateInstance(t), Form)
                           Opener(form)
                           form.Show()
                       End Sub).
                    Wait(Function() form.Visible, Sub() form.Close()).
                    Run(20)
            Catch ex As Exception
                failures.Add(t.Name & ": " & ex.ToString())
            End Try
        Next
        ' The count keeps a type scan that found too few forms from passing the failure check on
        ' nothing.
        Assert.True(forms.Count >= 24, forms.Count & " forms")
        Assert.True(failures.Count = 0, String.Join(vbLf, failures))
    End Sub

    <Fact>
    Public Sub Closing_the_download_prompt_returns_to_the_main_window()
        Dim back As Boolean
        Call New Script().
            Do(Sub() MyProject.Forms.Frmdownload.Show()).
            OnForm(Of Frmdownload)(Sub(prompt) prompt.Close()).
            OnForm(Of Frm_main)(Sub(main) back = main.Enabled).
            Run(20)
        Assert.True(back)
    End Sub

    ''' <summary>What the opener of an exam form fills in before it shows it (Frmtype_text).</summary>
    Private Shared Sub Opener(form As Form)
        If TypeOf form Is Azmoonfrm Then
            Dim exam = CType(form, Azmoonfrm)
            exam.Txtid_skill.Text = 7
            exam.TxtNum_questions.Text = 20
            exam.Txttime_test.Text = 30
        ElseIf TypeOf form Is Frmaz_amali Then
            Dim exam = CType(form, Frmaz_amali)
            pretest = True
            exam.Txtid_skill.Text = 1
            exam.Txtdares.Text = 1
            exam.TxtNum_questions.Text = 2
            exam.Txttime_test.Text = 30
        End If
    End Sub
End Class
