''' <summary>
''' The main window: the logged-in student and centre, the pretests and the student's test record.
''' </summary>
Public Class Frm_main

    Private Sub Frm_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.UseCompatibleTextRendering = True
        Label2.UseCompatibleTextRendering = True
        Btnpretest.UseCompatibleTextRendering = True
        Btntest_record.UseCompatibleTextRendering = True
        Label1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Label2.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtfullname.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txttest_center.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Btnpretest.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Btntest_record.Font = CustomFont.GetInstance(12, FontStyle.Bold)
    End Sub

    Private Sub Btnpretest_Click(sender As Object, e As EventArgs) Handles Btnpretest.Click
        Frmpretest_list.Show()
    End Sub

    Private Sub Btntest_record_Click(sender As Object, e As EventArgs) Handles Btntest_record.Click
        FrmStudent_Test_Record.Txtid_student.Text = id_student
        FrmStudent_Test_Record.Lblfull_name.Text = student_full_name
        FrmStudent_Test_Record.Show()
    End Sub

    ''' <summary>The login window, hidden behind this one, is the main form: closing it ends the program.</summary>
    Private Sub Frm_main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Frmlogin.Close()
    End Sub
End Class
