''' <summary>
''' The small "please wait" window that stands while the program works.
''' </summary>
Public Class frmStatus

    Public Overloads Sub Show(message As String)
        Lblmessage.Text = message
        MyBase.Show()
        Application.DoEvents()
    End Sub

    Public Overloads Function ShowDialog(message As String) As DialogResult
        Lblmessage.Text = message
        Return MyBase.ShowDialog()
    End Function

    Private Sub frmStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lblmessage.UseCompatibleTextRendering = True
        Lblmessage.Font = CustomFont.GetInstance(12, FontStyle.Bold)
    End Sub
End Class
