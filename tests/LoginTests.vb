Public Class LoginTests

    <Fact>
    Public Sub Login_shows_the_student_in_the_main_window_and_refuses_a_wrong_password()
        Dim student = Service.Student("0012345678")
        Dim refusal As String = Nothing, full_name As String = Nothing, centre As String = Nothing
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
                   MyProject.Forms.Frmlogin.Btnlogin.PerformClick()
               End Sub).
            OnForm(Of Frm_main)(Sub(main)
                                    full_name = main.Txtfullname.Text
                                    centre = main.Txttest_center.Text
                                End Sub).
            Run()
        Assert.Equal("نام کاربری و کلمه عبور شما معتبر نمی باشد", refusal)
        Assert.Equal(CStr(student("full_name")), full_name)
        Assert.Equal("آموزشگاه فناوران", centre)
        Assert.Equal(CInt(student("id")), id_student)
    End Sub
End Class
