Imports System.IO
Imports Newtonsoft.Json.Linq

''' <summary>
''' The exam service replacement, started once in this process on a free port that http_proxy then
''' names (before the program's first request), so that a test can read what the program's posts did to its data.
''' </summary>
Public Module Service
    Private started As Boolean

    Public Function Data() As JObject
        SyncLock Server.Lock
            If Not started Then
                Dim root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
                Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                free.Start()
                Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
                free.Stop()
                Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
                Server.Start(port, Path.Combine(root, "stubs", "server", "data.json"),
                             Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".azmoongir", "cert.pfx"))
                started = True
            End If
            Return Server.D
        End SyncLock
    End Function

    ''' <summary>Steps that log the student in through Frmlogin, as far as the main window.</summary>
    Public Function LogIn(script As Script, national_code As String, password As String) As Script
        Return script.Do(Sub()
                             MyProject.Forms.Frmlogin.Show()
                             MyProject.Forms.Frmlogin.Txtusername.Text = national_code
                             MyProject.Forms.Frmlogin.Txtpassword.Text = password
                             MyProject.Forms.Frmlogin.Btnlogin.PerformClick()
                         End Sub)
    End Function

    ''' <summary>Steps from the first student's login to the start of a pretest: the skill's row in the list, and theory (0) or practical (1).</summary>
    Public Function StartPretest(skill As Integer, type As Integer) As Script
        Return LogIn(New Script(), "0012345678", "1234").
            OnForm(Of Frm_main)(Sub(main) main.Btnpretest.PerformClick()).
            OnForm(Of Frmpretest_list)(Sub(list)
                                           list.Lstskill.SelectedIndex = skill
                                           list.Btnselect.PerformClick()
                                       End Sub).
            OnForm(Of Frmtype_text)(Sub(choice)
                                        choice.Cmbtype_test.SelectedIndex = type
                                        choice.Btnstart_test.PerformClick()
                                    End Sub)
    End Function

    Public Function Student(national_code As String) As JToken
        Return Data()("students").Where(Function(s) CStr(s("National_Code")) = national_code).First()
    End Function
End Module
