' Stand-in for Windows' TASKKILL, which is not here: TASKKILL /F /IM image.exe ends this machine's processes of that image name.
Module TASKKILL
    Function Main(args As String()) As Integer
        Dim i As Integer = Array.FindIndex(args, Function(a) String.Equals(a, "/IM", StringComparison.OrdinalIgnoreCase))
        If i < 0 OrElse i + 1 >= args.Length Then Return 1
        Dim image As String = args(i + 1)
        Dim ended As Integer = 0
        For Each p As Process In Process.GetProcesses()
            If String.Equals(p.ProcessName & ".exe", image, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(p.ProcessName, image, StringComparison.OrdinalIgnoreCase) Then
                Try
                    p.Kill()
                    ended += 1
                Catch ex As Exception
                End Try
            End If
        Next
        Console.WriteLine(ended & " process(es) of " & image & " ended.")
        Return If(ended > 0, 0, 128)
    End Function
End Module
