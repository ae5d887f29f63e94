''' <summary>
''' Hands the chosen exam to the test form Frmaz_amali: the start button copies this dialog's exam
''' ID, factor ID, skill name, question count and standard ID into that form's text boxes, fixes the
''' starting question at 1 and the time at "30", clears pretest, hides this dialog and the main
''' form, then shows the test form. On load, the label, skill box and both buttons get bold size-12
''' fonts from CustomFont. Cancel closes and disposes the dialog.
''' </summary>
Public Class FrmTest_information
    Private Sub BtnStart_test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart_test.Click

        Frmaz_amali.Txtid_test.Text = Me.TxtExamID.Text
        Frmaz_amali.TxtIdFactor.Text = Me.TxtIdFactor.Text
        Frmaz_amali.Txtmoharat.Text = "مهارت :" & Me.Txtstandard.Text
        Frmaz_amali.TxtNum_questions.Text = Me.TxtNumber_questions.Text
        ' The integer 1 is converted implicitly to the text "1", so the test starts at its first
        ' question.
        Frmaz_amali.Txtnum_question.Text = 1
        Frmaz_amali.Txtstandard_id.Text = Me.Txtstandardid.Text
        ' The same standard ID fills three boxes on the test form: standard, skill and lesson.
        Frmaz_amali.Txtid_skill.Text = Me.Txtstandardid.Text
        Frmaz_amali.Txtdares.Text = Me.Txtstandardid.Text
        Frmaz_amali.Txttime_test.Text = "30"
        ' The shared pretest flag is cleared before the test form is shown.
        pretest = False
        Me.Hide()
        Frm_main.Hide()
        ' Not modal, as from Frmtype_text: the test window disposes itself. Nothing here shows
        ' this dialog or the main form again afterwards.
        Frmaz_amali.Show()

    End Sub

    Private Sub Btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btncancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FrmTest_information_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Compatible rendering draws these controls' text with GDI+ rather than TextRenderer, and
        ' it is set before the custom fonts are assigned.
        Label2.UseCompatibleTextRendering = True
        Me.BtnStart_test.UseCompatibleTextRendering = True
        Me.Btncancel.UseCompatibleTextRendering = True

        Label2.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Txtstandard.Font = CustomFont.GetInstance(12, FontStyle.Bold)

        Me.BtnStart_test.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Me.Btncancel.Font = CustomFont.GetInstance(12, FontStyle.Bold)


    End Sub

End Class
