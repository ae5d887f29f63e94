''' <summary>
''' Form whose Load handler is empty, adding no behaviour of its own.
''' </summary>
Public Class frmphotoshop
    Private Sub frmphotoshop_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
