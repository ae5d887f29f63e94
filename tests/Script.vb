Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the program's forms as a person would: the steps run in order on the one UI thread (Mono's
''' timers fire on the first thread that used them only), each from a fresh timer, so that they go on inside the modal dialogs that the program opens.
''' When the last step is done, every form still open is closed, and the dialogs on the stack end.
''' </summary>
Public Class Script
    Private ReadOnly steps As New List(Of Tuple(Of Func(Of Boolean), Action))
    Private next_step As Integer
    Private failure As Exception
    Private finished As Boolean
    Private deadline As Date

    ''' <summary>Waits until ready is true, then acts.</summary>
    Public Function Wait(ready As Func(Of Boolean), act As Action) As Script
        steps.Add(Tuple.Create(ready, act))
        Return Me
    End Function

    Public Function [Do](act As Action) As Script
        Return Wait(Function() True, act)
    End Function

    ''' <summary>Waits for a shown form of type T, then acts on it.</summary>
    Public Function OnForm(Of T As Form)(act As Action(Of T)) As Script
        Return Wait(Function() Shown(Of T)() IsNot Nothing, Sub() act(Shown(Of T)()))
    End Function

    ''' <summary>Waits for a message box, hands its text to check, and answers it.</summary>
    Public Function Answer(result As DialogResult, Optional check As Action(Of String) = Nothing) As Script
        Return Wait(Function() MessageBoxShown() IsNot Nothing,
                    Sub()
                        Dim box = MessageBoxShown()
                        Dim text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.DialogResult = result
                        If check IsNot Nothing Then check(text)
                    End Sub)
    End Function

    Public Shared Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso Not f.IsDisposed)
    End Function

    Private Shared Function MessageBoxShown() As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
    End Function

    Private Shared ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Shared ui As Thread

    Public Sub Run(Optional seconds As Integer = 60)
        Service.Data()
        SyncLock work
            If ui Is Nothing Then
                ui = New Thread(Sub()
                                    For Each job In work.GetConsumingEnumerable()
                                        job()
                                    Next
                                End Sub)
                ui.IsBackground = True
                ui.SetApartmentState(ApartmentState.STA)
                ui.Start()
            End If
        End SyncLock
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Pump(seconds)
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception("step " & next_step & ": " & failure.Message, failure)
        If next_step < steps.Count Then Throw New TimeoutException("step " & (next_step + 1) & " of " & steps.Count & " never became ready")
    End Sub

    Private Sub Pump(seconds As Integer)
        deadline = Date.Now.AddSeconds(seconds)
        Dim on_exception As Threading.ThreadExceptionEventHandler = Sub(sender, e)
                                                                       If failure Is Nothing Then failure = e.Exception
                                                                       finished = True
                                                                   End Sub
        AddHandler Application.ThreadException, on_exception
        StartTimer()
        Do Until finished OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        finished = True
        CloseAll()
        Application.DoEvents()
        RemoveHandler Application.ThreadException, on_exception
    End Sub

    Private Sub StartTimer()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim timer = CType(sender, System.Windows.Forms.Timer)
        If Date.Now > deadline Then finished = True
        If finished Then
            timer.Dispose()
            CloseAll()
            Return
        End If
        Try
            If next_step >= steps.Count Then
                finished = True
                Return
            End If
            If Not steps(next_step).Item1.Invoke() Then Return
            timer.Dispose()
            Dim act = steps(next_step).Item2
            next_step += 1
            StartTimer()
            act()
        Catch ex As Exception
            If failure Is Nothing Then failure = ex
            finished = True
        End Try
    End Sub

    Private Shared Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            Try
                If f.GetType().Name = "MessageBoxForm" Then f.DialogResult = DialogResult.Cancel Else f.Close()
            Catch
            End Try
        Next
    End Sub
End Class
