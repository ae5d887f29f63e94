''' <summary>
''' Drives the login window as a user would. One test types a wrong password and captures the
''' refusal text. It then logs in with the right password and the remember box ticked, reads the
''' name and centre from the main window, and opens a fresh login window to see the pair filled in
''' again. The other test clicks cancel and counts the forms left open.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub Login_shows_the_student_in_the_main_window_refuses_a_wrong_password_and_remembers_the_pair()
        Dim student = Service.Student("0012345678")
        Dim refusal As String = Nothing, full_name As String = Nothing, centre As String = Nothing, remembered As String = Nothing
        Call New Script().
            Do(Sub() MyProject.Forms.Frmlogin.Show()).
            Do(Sub()
                   MyProject.Forms.Frmlogin.Txtusername.Text = "0012345678"
                   MyProject.Forms.Frmlogin.Txtpassword.Text = "wrong"
                   MyProject.Forms.Frmlogin.Btnlogin.PerformClick()
               End Sub).
            Answer(DialogResult.OK, Sub(text) refusal = text).
            Do(Sub()
                   MyProject.Forms.Frmlogin.Txtpassword.Text = "1234"
                   MyProject.Forms.Frmlogin.Chkremember.Checked = True
                   MyProject.Forms.Frmlogin.Btnlogin.PerformClick()
               End Sub).
            OnForm(Of Frm_main)(Sub(main)
                                    full_name = main.Txtfullname.Text
                                    centre = main.Txttest_center.Text
                                End Sub).
            Do(Sub()
                   Dim again As New Frmlogin
                   again.Show()
                   remembered = again.Txtusername.Text & "/" & again.Txtpassword.Text
                   again.Close()
               End Sub).
            Run()
        Assert.Equal("نام کاربری و کلمه عبور شما معتبر نمی باشد", refusal)
        Assert.Equal(CStr(student("full_name")), full_name)
        Assert.Equal("آموزشگاه فناوران", centre)
        Assert.Equal(CInt(student("id")), id_student)
        Assert.Equal("0012345678/1234", remembered)
        ' The remembered password comes back in the new form, yet the registry value password1
        ' under this program's settings must not hold it as typed.
        Assert.DoesNotContain("1234", GetSetting("Evremex", "setting", "password1", ""))
    End Sub

    <Fact>
    Public Sub Cancel_ends_the_program()
        Dim open As Integer = -1
        Call New Script().
            Do(Sub()
                   MyProject.Forms.Frmlogin.Show()
                   MyProject.Forms.Frmlogin.Btncancel.PerformClick()
                   ' Counted in the same step as the click, so the count shows what cancel left
                   ' open.
                   open = Application.OpenForms.Count
               End Sub).
            Run(20)
        Assert.Equal(0, open)
    End Sub
End Class
