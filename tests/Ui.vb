Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: one thread owns every form (the programs' default instances belong to the thread
''' that makes them), and a timer plays the user's steps while a screen is open, closing each
''' message box on the way and keeping its text.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private marshal As Control
    Public ReadOnly Messages As New List(Of String)

    Public ReadOnly Root As String = FindRoot()

    Private Function FindRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return dir
    End Function

    ' Text of a page of the publisher's site stand-in.
    Public Function Site(ByVal host As String, ByVal page As String) As String
        Return File.ReadAllText(Path.Combine(Root, "stubs", "site", host, page))
    End Function

    ' Runs body on the forms' thread and waits for it.
    Public Sub Run(ByVal body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          marshal = New Control()
                                          Dim created As IntPtr = marshal.Handle ' BeginInvoke needs the handle
                                          For Each item As Action In work.GetConsumingEnumerable()
                                              item()
                                          Next
                                      End Sub)
                uiThread.IsBackground = True
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         Messages.Clear()
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     finished.Set()
                 End Sub)
        If Not finished.Wait(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("The forms' thread is stuck.")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Class NotYet
        Inherits Exception
    End Class

    ' A step that waits until the condition holds.
    Public Function Until(ByVal condition As Func(Of Boolean)) As Action
        Return Sub()
                   If Not condition() Then Throw New NotYet()
               End Sub
    End Function

    ' Calls open (which may show a modal screen and return only when it closes), and plays the
    ' steps one a tick, each from the message loop so that one may open a modal screen in turn.
    Public Sub Play(ByVal open As Action, ByVal ParamArray steps() As Action)
        Dim errors As New List(Of Exception)
        Dim index As Integer = 0
        Dim queued As Boolean = False
        Dim inProgress As Integer = 0
        Dim timer As New Windows.Forms.Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = OpenMessageBox()
                If box IsNot Nothing Then
                    Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                ElseIf queued Then
                ElseIf errors.Count > 0 Then
                    ' A step failed: the screens it left open are closed, so the test ends.
                    Dim modal As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                    If modal IsNot Nothing Then modal.Close() Else timer.Stop()
                ElseIf index < steps.Length Then
                    queued = True
                    marshal.BeginInvoke(New Action(
                        Sub()
                            queued = False
                            index += 1
                            inProgress += 1
                            Try
                                steps(index - 1)()
                            Catch ex As NotYet
                                index -= 1
                            Catch ex As Exception
                                errors.Add(ex)
                            End Try
                            inProgress -= 1
                        End Sub))
                ElseIf inProgress = 0 Then
                    timer.Stop()
                End If
            End Sub
        timer.Start()
        Try
            open()
        Catch ex As Exception
            errors.Add(ex)
        End Try
        Dim deadline As Date = Date.Now.AddSeconds(60)
        Do While timer.Enabled AndAlso Date.Now < deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        timer.Dispose()
        If errors.Count > 0 Then ExceptionDispatchInfo.Capture(errors(0)).Throw() ' with the step's own stack
        If Date.Now >= deadline Then Throw New TimeoutException("Steps left: " & (steps.Length - index))
    End Sub

    Private Function OpenMessageBox() As Form
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then Return f
        Next
        Return Nothing
    End Function

    ' What a tap on a picture or label does.
    Public Sub Tap(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ' A new, empty outbox for the phone stand-in; returns its path.
    Public Function NewOutbox() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "outbox-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, "phone-outbox.txt")
        Environment.SetEnvironmentVariable("PHONE_OUTBOX", file)
        Return file
    End Function

    ' The lines of a log that the started programs write, sorted, once there are count of them.
    Public Function LogLines(ByVal log As String, ByVal count As Integer) As String()
        Dim lines As String() = {}
        Dim deadline As Date = Date.Now.AddSeconds(20)
        Do Until lines.Length >= count OrElse Date.Now > deadline
            Thread.Sleep(100)
            If File.Exists(log) Then lines = File.ReadAllLines(log)
        Loop
        Array.Sort(lines, StringComparer.Ordinal)
        Return lines
    End Function
End Module
