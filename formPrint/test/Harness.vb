' Test harness: every form runs on one thread of its own, as in the program; the modal dialogs
' that a click opens are closed from a timer, and what they said is recorded.
Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

Public Module TestMain
    Public Function Main(args As String()) As Integer
        Dim rc = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
        ' Mono aborts when the runner's pool threads are still starting timers at exit.
        Thread.Sleep(300)
        Return rc
    End Function
End Module

Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the forms' thread and rethrows what it threw.</summary>
    Public Sub Run(body As Action)
        Dim err As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             err = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         End Try
                         ' A test that failed half-way leaves no window for the next one.
                         For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                             f.Dispose()
                         Next
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then err.Throw()
    End Sub

    ''' <summary>The main form, made as My.Application makes it at start.</summary>
    Public Function MainForm(program As Assembly) As Form
        Dim flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim appType = program.GetType(program.GetName().Name & ".My.MyApplication")
        Dim app = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return CType(appType.GetProperty("MainForm", flags).GetValue(app), Form)
    End Function

    ''' <summary>Lets the form's thread handle what is waiting, for about ms milliseconds.</summary>
    Public Sub Pump(ms As Integer)
        Dim stopAt = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < stopAt
    End Sub
End Module

''' <summary>Closes each modal dialog that opens while it lives, from the dialog's own loop.</summary>
Public Class DialogCloser
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private ReadOnly handle As Action(Of Form)
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly timer As Threading.Timer

    ''' <param name="handle">Does what a user does in the dialog; by default it is answered.</param>
    Public Sub New(Optional answer As DialogResult = DialogResult.OK, Optional handle As Action(Of Form) = Nothing)
        Me.answer = answer
        Me.handle = handle
        timer = New Threading.Timer(AddressOf OnTick, Nothing, 50, 50)
    End Sub

    ' Polls from a pool thread, so a dialog that the handler opens is closed as well.
    Private Sub OnTick(state As Object)
        SyncLock seen
            For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                If Not f.Modal OrElse Not f.Visible OrElse Not f.IsHandleCreated OrElse Not seen.Add(f) Then Continue For
                f.BeginInvoke(New Action(Sub()
                                             Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                             Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                             If handle IsNot Nothing Then handle(f) Else f.DialogResult = answer
                                         End Sub))
            Next
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
