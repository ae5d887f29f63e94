''' <summary>
''' Offers a download of the Access Database Engine installer, which provides the ACE OLEDB
''' provider, by opening its address through the shell. On load, the label and button get a bold
''' 12-point font from CustomFont, and closing the form shows Frm_main.
''' </summary>
Public Class Frmdownload

    Private Sub Frmdownload_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        Frm_main.Show()
    End Sub

    Private Sub Frmdownload_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Label1.UseCompatibleTextRendering = True
        Me.Label1.Font = CustomFont.GetInstance(12, FontStyle.Bold)
        Me.Btndownload.UseCompatibleTextRendering = True
        Me.Btndownload.Font = CustomFont.GetInstance(12, FontStyle.Bold)

    End Sub

    Private Sub Btndownload_Click(sender As Object, e As EventArgs) Handles Btndownload.Click
        System.Diagnostics.Process.Start("http://testcenter.example/soft/AccessDatabaseEngine_2007.exe")
    End Sub
End Class
