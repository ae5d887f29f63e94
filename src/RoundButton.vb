' Button clipped to the ellipse filling its client area; the region is rebuilt on every paint
' before base drawing.
Imports System.Data.OleDb
Public Class RoundButton
    Inherits System.Windows.Forms.Button

    Protected Overrides Sub OnPaint(ByVal e As _
        System.Windows.Forms.PaintEventArgs)
        Using path As New System.Drawing.Drawing2D. _
        GraphicsPath()
            path.AddEllipse(0, 0, ClientSize.Width,
            ClientSize.Height)
            Region = New System.Drawing.Region(path)
        End Using
        MyBase.OnPaint(e)
    End Sub
End Class
