''' <summary>
''' The skills of the pretests; the row's place is the skill's id (1 Windows ... 7 IT basic concepts).
''' </summary>
Public Class Frmpretest_list

    Private Sub Frmpretest_list_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lstskill.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Btnselect.UseCompatibleTextRendering = True
        Btnselect.Font = CustomFont.GetInstance(12, FontStyle.Bold)
    End Sub

    Private Sub Btnselect_Click(sender As Object, e As EventArgs) Handles Btnselect.Click
        If Lstskill.SelectedIndex < 0 Then Exit Sub
        Frmtype_text.Txtid_skill.Text = Lstskill.SelectedIndex + 1
        Frmtype_text.Txtskill.Text = Lstskill.SelectedItem
        Frmtype_text.Show()
    End Sub
End Class
