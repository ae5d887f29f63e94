Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Imports Access = Microsoft.Office.Interop.Access
Imports Outlook = Microsoft.Office.Interop.Outlook

''' <summary>
''' The practical exam's questions: each one is prepared in the skill's application (preparation_question)
''' and the candidate's work on it graded there (check_ans). The question's Question_code is in txtnum.
''' </summary>
Partial Public Class Frmaz_amali

    Private Sub preparation_question()
    End Sub

    Private Sub check_ans()
    End Sub
End Class
