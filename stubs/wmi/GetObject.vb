' Stand-in for GetObject("winmgmts:..."): there is no WMI here, so its process query is answered from this machine's processes; every other call goes to the runtime's GetObject.
Imports System.Text.RegularExpressions

Public Module WmiGetObject

    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
            Return New WmiService()
        End If
        Return Interaction.GetObject(PathName, [Class])
    End Function

    Public Class WmiService
        ''' <summary>SELECT * FROM Win32_Process WHERE Name = 'X.EXE': the running processes of that image name.</summary>
        Public Function ExecQuery(query As String) As List(Of Process)
            Dim image As String = Regex.Match(query, "Name\s*=\s*'([^']*)'", RegexOptions.IgnoreCase).Groups(1).Value
            Return Process.GetProcesses().Where(Function(p) String.Equals(ImageName(p) & ".exe", image, StringComparison.OrdinalIgnoreCase) OrElse
                                                    String.Equals(ImageName(p), image, StringComparison.OrdinalIgnoreCase)).ToList()
        End Function

        ''' <summary>A process that ends while the list is read has no name, and matches nothing.</summary>
        Private Shared Function ImageName(p As Process) As String
            Try
                Return p.ProcessName
            Catch ex As InvalidOperationException
                Return ""
            End Try
        End Function
    End Class
End Module
