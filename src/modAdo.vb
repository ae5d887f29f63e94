Imports System.IO

''' <summary>
''' The error log beside the program, and a look into the exam database's tables.
''' </summary>
Public Module modAdo
    Public Const database_path As String = "c:\access\test.accdb"

    Public Sub LogError(ex As Exception)
        File.AppendAllText(Path.Combine(Application.StartupPath, "error.log"), Now.ToString() & " " & ex.ToString() & vbCrLf)
    End Sub

    Public Function tableExists(name As String) As Boolean
        Dim db As DAO.Database = New DAO.DBEngine().OpenDatabase(database_path)
        For Each table As DAO.TableDef In db.TableDefs
            If String.Equals(table.Name, name, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
End Module
