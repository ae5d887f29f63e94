Imports System.IO
Imports Newtonsoft.Json.Linq

''' <summary>
''' The exam service replacement, started once in this process on the port that http_proxy names,
''' so that a test can read what the program's posts did to its data.
''' </summary>
Public Module Service
    Private started As Boolean

    Public Function Data() As JObject
        SyncLock Server.Lock
            If Not started Then
                Dim root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
                Dim port = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
                Server.Start(port, Path.Combine(root, "stubs", "server", "data.json"),
                             Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".azmoongir", "cert.pfx"))
                started = True
            End If
            Return Server.D
        End SyncLock
    End Function

    Public Function Student(national_code As String) As JToken
        Return Data()("students").Where(Function(s) CStr(s("National_Code")) = national_code).First()
    End Function
End Module
