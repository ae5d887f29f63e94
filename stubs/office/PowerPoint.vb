' Stand-in for PowerPoint, for running the program without Office.
Namespace Microsoft.Office.Interop.PowerPoint

    Public Enum PpWindowState
        ppWindowMaximized = 3
    End Enum

    Public Enum PpSlideLayout
        ppLayoutTitleOnly = 11
        ppLayoutBlank = 12
    End Enum

    <ProgId("PowerPoint.Application")>
    Public Class Application
        Public Property Visible As MsoTriState
        Public Property WindowState As PpWindowState
        ' 2: all alerts shown.
        Public Property DisplayAlerts As Integer = 2
        Public ReadOnly Property Presentations As New Presentations

        Public Sub Quit()
            Presentations.L.Clear()
            Visible = MsoTriState.msoFalse
        End Sub
    End Class

    Public Class Presentations
        Inherits OfficeList(Of Presentation)

        ''' <summary>
        ''' WithWindow is ignored and no window opens, unlike PowerPoint, which shows one unless
        ''' msoFalse is passed.
        ''' </summary>
        Public Function Add(Optional WithWindow As MsoTriState = MsoTriState.msoTrue) As Presentation
            Dim p As New Presentation(Me)
            L.Add(p)
            Return p
        End Function
    End Class

    Public Class Presentation
        Private ReadOnly Owner As Presentations
        Public ReadOnly Property Slides As New Slides

        Friend Sub New(owner As Presentations)
            Me.Owner = owner
        End Sub

        Public Sub Close()
            Owner.L.Remove(Me)
        End Sub
    End Class

    Public Class Slides
        Inherits OfficeList(Of Slide)

        Public Function Add(Index As Integer, Layout As PpSlideLayout) As Slide
            Dim s As New Slide With {.Layout = Layout}
            L.Insert(Index - 1, s)
            Return s
        End Function
    End Class

    Public Class Slide
        Public Property Layout As PpSlideLayout
    End Class

End Namespace
