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

    Private Sub Frm_main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub
End Class
