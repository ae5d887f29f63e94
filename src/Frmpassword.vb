''' <summary>
''' Asks for a password before releasing an activation code. An empty or wrong entry shows an error,
''' and only the expected text copies Txtactive_code's contents to the clipboard and closes the
''' form.
''' </summary>
Public Class Frmpassword

    Private Sub Btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnok.Click

        If Txtpass.Text = "" Then
            MessageBox.Show("لطفاً کلمه عبور را وارد نمایید", "عدم ورود", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        ElseIf Txtpass.Text = "CHANGE_ME_PASSWORD" Then
            ' The code is copied before disposing, while Txtactive_code still exists.
            Clipboard.SetText(Txtactive_code.Text)
            Me.Dispose()
            Me.Close()
        Else
            MessageBox.Show("کلمه عبور صحیح نمی باشد دوباره وارد نمایید", "کلمه عبور اشتباه", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Txtpass.Focus()
        End If

    End Sub

    Private Sub Frmpassword_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Frmpassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txtpass.Focus()
    End Sub
End Class
