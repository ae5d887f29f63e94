' Drives PowerPoint through COM interop, keeping the application, presentation and slide in fields
' across clicks. Button1 reads the held application's presentation count. If the count is zero, or
' reading it fails, Button1 starts a new PowerPoint instance, shows it maximized and adds a
' presentation with one title-only slide. Button2 reports the count.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core

Public Class test_log

    Dim oApp As PowerPoint.Application
    Dim oPres As PowerPoint.Presentation
    Dim oSlide As PowerPoint.Slide

    Private Sub test_log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim presentationCount As Integer = 0
        Try
            ' Before Button1 first creates an instance, oApp is Nothing, so this throws and the
            ' catch leaves the count at 0.
            presentationCount = oApp.Presentations.Count

            MsgBox(presentationCount.ToString())
        Catch ex As Exception

            presentationCount = 0
        End Try


        If (presentationCount = 0) Then

            ' This replaces oApp whenever the count is zero, including when a held instance has
            ' had all its presentations closed.
            oApp = New PowerPoint.Application()

            If Not oApp.Visible Then
                oApp.Visible = MsoTriState.msoTrue
            End If

            oApp.WindowState = PowerPoint.PpWindowState.ppWindowMaximized
            oPres = oApp.Presentations.Add(MsoTriState.msoTrue)
            oSlide = oPres.Slides.Add(1, PowerPoint.PpSlideLayout.ppLayoutTitleOnly)

        End If


    End Sub

    ''' <summary>
    ''' Before Button1 has run there is no application, so no presentation: the count is 0.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox(If(oApp Is Nothing, 0, oApp.Presentations.Count).ToString())
    End Sub
End Class
