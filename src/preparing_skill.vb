' A Windows form whose first button starts a new Word instance through Office interop, adds a
' blank document and shows the window. Four other buttons each report in a message box whether
' Word, Excel, PowerPoint or Access is running, by querying WMI's Win32_Process class for the
' program's executable name.
Imports Microsoft.Office.Interop
Public Class preparing_skill
    Dim WordApp As Word.Application
    Dim curDoc As Word.Document
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Each click starts another Word process and overwrites both fields, so earlier instances
        ' stay open but are no longer referenced here.
        WordApp = New Word.Application
        curDoc = WordApp.Documents.Add()
        ' A Word instance created through interop starts hidden, so the window is shown only after
        ' the document exists.
        If WordApp.Visible = False Then
            WordApp.Visible = True
        End If
    End Sub

    Public Function IsWordRunning() As Boolean
        ' Any running WINWORD.EXE process counts, including ones this form did not start.
        Return GetObject("winmgmts:\\.\root\cimv2").ExecQuery("SELECT * FROM Win32_Process WHERE Name = 'WINWORD.EXE'").Count > 0
    End Function
    Public Function IsExcelRunning() As Boolean
        Return GetObject("winmgmts:\\.\root\cimv2").ExecQuery("SELECT * FROM Win32_Process WHERE Name = 'EXCEL.EXE'").Count > 0
    End Function
    Public Function IspowerRunning() As Boolean
        Return GetObject("winmgmts:\\.\root\cimv2").ExecQuery("SELECT * FROM Win32_Process WHERE Name = 'POWERPNT.EXE'").Count > 0
    End Function
    Public Function IsaccessRunning() As Boolean
        Return GetObject("winmgmts:\\.\root\cimv2").ExecQuery("SELECT * FROM Win32_Process WHERE Name = 'MSACCESS.EXE'").Count > 0
    End Function
    Private Sub preparing_skill_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The message box shows the Boolean's text, "True" or "False".
        MsgBox((IsWordRunning().ToString))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        MsgBox((IsExcelRunning().ToString))
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        MsgBox((IspowerRunning().ToString))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        MsgBox((IsaccessRunning().ToString))
    End Sub
End Class
