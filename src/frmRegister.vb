' Takes a four-part serial for the test chosen in Cmbtest and passes it to that test's Register
' routine, showing the test's reference code alongside. Choosing a test sets the reference text,
' clears the four serial boxes and focuses the first. A shared KeyUp handler then moves focus
' forward when a box reaches five characters and backward when one is emptied. The register button
' checks the test and each part in order before joining them and reporting success or an invalid
' serial, while focused inputs turn yellow and go back to white on leaving.
Imports ECP.PersianMessageBox
Public Class frmRegister

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
       ' ICDL1's reference shows at load before any test is chosen; the SelectedIndexChanged
       ' handler replaces it once a test is picked.
       TxtCustRef.Text = ICDL1.Reference
    End Sub

    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click

        Dim result As Boolean
        ' Checks run in order (test, then parts one to four) and stop at the first empty one, so
        ' each click shows at most one warning and focuses that control. A box holding only spaces
        ' passes this check but adds nothing after Trim.
        If Cmbtest.Text = String.Empty Then
            PersianMessageBox.Show("لطفاً آزمون مورد نظر را انتخاب نمایید", "عدم انتخاب آزمون", PersianMessageBox.Buttons.OK, PersianMessageBox.Icon.Warning)
            Cmbtest.Focus()
        Else
            If txtSK1.Text = String.Empty Then
                PersianMessageBox.Show("لطفاً سریال را وارد نمایید", "عدم ورود سریال", PersianMessageBox.Buttons.OK, PersianMessageBox.Icon.Warning)
                txtSK1.Focus()
            Else
                If txtSK2.Text = String.Empty Then
                    PersianMessageBox.Show("لطفاً سریال را وارد نمایید", "عدم ورود سریال", PersianMessageBox.Buttons.OK, PersianMessageBox.Icon.Warning)
                    txtSK2.Focus()
                Else
                    If txtSK3.Text = String.Empty Then
                        PersianMessageBox.Show("لطفاً سریال را وارد نمایید", "عدم ورود سریال", PersianMessageBox.Buttons.OK, PersianMessageBox.Icon.Warning)
                        txtSK3.Focus()
                    Else
                        If txtSK4.Text = String.Empty Then
                            PersianMessageBox.Show("لطفاً سریال را وارد نمایید", "عدم ورود سریال", PersianMessageBox.Buttons.OK, PersianMessageBox.Icon.Warning)
                            txtSK4.Focus()
                        Else

                            ' The trimmed parts are joined with no separator, so five-character
                            ' parts "AAAAA", "BBBBB", "CCCCC", "DDDDD" become one twenty-character
                            ' string. Any text other than the two listed cases leaves result at
                            ' its default False, which leads to the invalid-serial message.
                            Select Case Cmbtest.Text
                                Case "ICDL1"
                                    result = ICDL1.Register(txtSK1.Text.Trim & txtSK2.Text.Trim & txtSK3.Text.Trim & txtSK4.Text.Trim)
                                Case "ICDL2"
                                    result = ICDL2.Register(txtSK1.Text.Trim & txtSK2.Text.Trim & txtSK3.Text.Trim & txtSK4.Text.Trim)
                            End Select
                            If result = True Then
                                PersianMessageBox.Show("کاربر گرامی آزمون " & Cmbtest.Text & " با موفقیت در نرم افزار فعال گردید با تشکر از شما", "فعالسازی آزمون ها", PersianMessageBox.Buttons.OK)
                                ' The form closes only on success. On failure it stays open with
                                ' the entered parts kept, so the user can correct them.
                                Dispose()
                                Me.Close()
                            Else
                                PersianMessageBox.Show("کاربر گرامی سریال وارد شده برای آزمون " & Cmbtest.Text & " نامعتبر می باشد", "سریال نامعتبر", PersianMessageBox.Buttons.OK, PersianMessageBox.Icon.Warning)
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    Private Sub txtSK1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSK1.GotFocus
        Me.txtSK1.BackColor = Color.Yellow
    End Sub
    Private Sub txtSK2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSK2.GotFocus
        Me.txtSK2.BackColor = Color.Yellow
    End Sub
    Private Sub txtSK3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSK3.GotFocus
        Me.txtSK3.BackColor = Color.Yellow
    End Sub
    Private Sub txtSK4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSK4.GotFocus
        Me.txtSK4.BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' One handler serves all four boxes. Because KeyUp fires after the key has changed the text,
    ''' Length includes that key: typing the fifth character in txtSK2 moves focus to txtSK3, and
    ''' the fifth in txtSK4 moves it to the button. Only a length of exactly five advances. A length
    ''' of zero steps back one box. txtSK1 has no backward case, so emptying it keeps focus there.
    ''' </summary>
    Private Sub txtSK1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSK1.KeyUp,
            txtSK2.KeyUp, txtSK3.KeyUp, txtSK4.KeyUp
        Dim txt As TextBox = CType(sender, TextBox)

        If txt.Text.Length = 5 Then
            Select Case True
                Case sender.Equals(txtSK1)
                    e.Handled = True
                    Me.txtSK2.Focus()
                Case sender.Equals(txtSK2)
                    e.Handled = True
                    Me.txtSK3.Focus()
                Case sender.Equals(txtSK3)
                    e.Handled = True
                    Me.txtSK4.Focus()
                Case sender.Equals(txtSK4)
                    e.Handled = True
                    Me.btnRegister.Focus()

            End Select
        ElseIf txt.Text.Length = 0 Then
            Select Case True
                Case sender.Equals(txtSK4)
                    e.Handled = True
                    Me.txtSK3.Focus()
                Case sender.Equals(txtSK3)
                    e.Handled = True
                    Me.txtSK2.Focus()
                Case sender.Equals(txtSK2)
                    e.Handled = True
                    Me.txtSK1.Focus()
            End Select
        End If
    End Sub

    Private Sub Cmbtest_GotFocus(sender As Object, e As EventArgs) Handles Cmbtest.GotFocus
        Cmbtest.BackColor = Color.Yellow
    End Sub

    Private Sub Cmbtest_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmbtest.KeyPress
        ' Every typed character is discarded, so the combo's text can only come from selecting a
        ' list item.
        e.Handled = True
    End Sub

    Private Sub Cmbtest_LostFocus(sender As Object, e As EventArgs) Handles Cmbtest.LostFocus
        Cmbtest.BackColor = Color.White
    End Sub

    Private Sub Cmbtest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmbtest.SelectedIndexChanged

        ' SelectedItem is an Object compared to a string, which relies on late-bound comparison.
        If Cmbtest.SelectedItem = "ICDL1" Then
            TxtCustRef.Text = ICDL1.Reference
        ElseIf Cmbtest.SelectedItem = "ICDL2" Then
            TxtCustRef.Text = ICDL2.Reference
        ElseIf Cmbtest.SelectedItem = "WEB" Then

        End If
        ' Every selection re-enables the button and clears all four parts, so a serial typed for
        ' one test never carries over to another. Focus then goes to the first part to begin
        ' entry.
        Me.btnRegister.Enabled = True
        Me.txtSK1.Text = ""
        Me.txtSK2.Text = ""
        Me.txtSK3.Text = ""
        Me.txtSK4.Text = ""
        Me.txtSK1.Focus()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
        Dispose()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The form closes before the page opens in the default browser through Process.Start.
        Close()
        System.Diagnostics.Process.Start("https://www.serial-shop.example/serial/")
    End Sub

    Private Sub txtSK1_LostFocus(sender As Object, e As EventArgs) Handles txtSK1.LostFocus
        txtSK1.BackColor = Color.White
    End Sub

    Private Sub txtSK1_TextChanged(sender As Object, e As EventArgs) Handles txtSK1.TextChanged

    End Sub

    Private Sub txtSK2_LostFocus(sender As Object, e As EventArgs) Handles txtSK2.LostFocus
        txtSK2.BackColor = Color.White
    End Sub

    Private Sub txtSK2_TextChanged(sender As Object, e As EventArgs) Handles txtSK2.TextChanged

    End Sub

    Private Sub txtSK3_LostFocus(sender As Object, e As EventArgs) Handles txtSK3.LostFocus
        txtSK3.BackColor = Color.White
    End Sub

    Private Sub txtSK3_TextChanged(sender As Object, e As EventArgs) Handles txtSK3.TextChanged

    End Sub

    Private Sub txtSK4_LostFocus(sender As Object, e As EventArgs) Handles txtSK4.LostFocus
        txtSK4.BackColor = Color.White
    End Sub

    Private Sub txtSK4_TextChanged(sender As Object, e As EventArgs) Handles txtSK4.TextChanged

    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' This link behaves the same way, closing the form first and then opening its page.
        Close()
        System.Diagnostics.Process.Start("https://www.aparat.com/v/dJBsu")
    End Sub
End Class
