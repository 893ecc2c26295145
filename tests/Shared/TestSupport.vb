' Shared test support: a fresh registry and exchange folder for each test, and a user who works
' the dialogs that a LISP function opens.
Imports System.ComponentModel
Imports System.Reflection

Public Module TestSupport
    ''' <summary>
    ''' Starts a test on its own data: clears the product's registry keys (the run's HOME is a
    ''' temporary folder, so Mono's registry is the test run's own), makes an empty exchange folder
    ''' and points the Help and browser stand-ins' record at a file in it. Returns the folder.
    ''' </summary>
    Public Function NewTestData() As String
        For Each key In {"Software\BelsaFen", "Software\CadSystems", "Software\Autodesk", "Software\ZWSOFT"}
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(key, False)
        Next
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("STUB_RECORD", IO.Path.Combine(folder, "stub-calls.txt"))
        Return folder
    End Function

    ''' <summary>What the Help and browser stand-ins were asked to open in this test.</summary>
    Public Function StubCalls() As String
        Dim record = Environment.GetEnvironmentVariable("STUB_RECORD")
        For i = 1 To 50
            If IO.File.Exists(record) Then Return IO.File.ReadAllText(record)
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Runs start on an STA thread, as the host calls a LISP function, while a user works the
    ''' forms it opens: the steps are done in order, each on the form that is on top when it comes
    ''' (message boxes too). A step that opens a modal form waits there while the next steps work
    ''' that form. Returns what start returned.
    ''' </summary>
    Public Function RunDialogs(Of T)(start As Func(Of T), ParamArray steps As Action(Of Form)()) As T
        Dim result As T = Nothing
        Dim failure As Exception = Nothing
        Dim pending As New Queue(Of Action(Of Form))(steps)
        Dim busy As New Stack(Of Form)
        Dim started = DateTime.Now
        Dim timers As New List(Of Timer)
        Dim tick As EventHandler = Nothing
        ' A timer does not tick again while its own tick runs, so each step gets a fresh timer
        ' that works the modal forms the step opens.
        Dim watch = Sub()
                        Dim timer As New Timer With {.Interval = 100}
                        AddHandler timer.Tick, tick
                        timers.Add(timer)
                        timer.Start()
                    End Sub
        tick = Sub(sender, e)
                   Dim top As Form = Nothing
                   For Each f As Form In Application.OpenForms
                       If f.Visible Then top = f
                   Next
                   If top IsNot Nothing AndAlso pending.Count > 0 AndAlso failure Is Nothing AndAlso
                      (busy.Count = 0 OrElse busy.Peek() IsNot top) Then
                       CType(sender, Timer).Stop()
                       watch()
                       busy.Push(top)
                       Try
                           pending.Dequeue()(top)
                       Catch ex As Exception
                           If failure Is Nothing Then failure = ex
                           CloseAll()
                       End Try
                       busy.Pop()
                   ElseIf (DateTime.Now - started).TotalSeconds > 60 AndAlso top IsNot Nothing Then
                       If failure Is Nothing Then failure = New TimeoutException(
                           "Form left open: " & top.Name & " " & top.Text & ", " & pending.Count & " step(s) left")
                       CloseAll()
                   End If
               End Sub
        Dim thread As New Threading.Thread(
            Sub()
                watch()
                Try
                    result = start()
                Catch ex As Exception
                    If failure Is Nothing Then failure = ex
                End Try
                For Each timer In timers
                    timer.Stop()
                    timer.Dispose()
                Next
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception("Dialog run failed: " & failure.Message, failure)
        If pending.Count > 0 Then Throw New Exception(pending.Count & " step(s) were not reached")
        Return result
    End Function

    Private Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Ctl(form As Control, name As String) As Control
        Dim found = form.Controls.Find(name, True)
        If found.Length = 0 Then Throw New ArgumentException("No control " & name & " on " & form.Name)
        Return found(0)
    End Function

    ''' <summary>Types text into a field and leaves it, so its Validating and Validated handlers run.</summary>
    Public Sub Type(form As Control, name As String, text As String)
        Dim c = Ctl(form, name)
        c.Text = text
        Dim args As New CancelEventArgs()
        Raise(c, "OnValidating", args)
        If Not args.Cancel Then Raise(c, "OnValidated", EventArgs.Empty)
    End Sub

    ''' <summary>Presses a button, check box or option button.</summary>
    Public Sub Click(form As Control, name As String)
        Raise(Ctl(form, name), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Clicks Help, lets the help viewer stand-in end, as a user closes it, and clicks Help again.</summary>
    Public Sub HelpTwice(form As Control)
        For i = 1 To 2
            Click(form, "Help")
            Threading.Thread.Sleep(1000)
        Next
    End Sub

    ''' <summary>Presses the button of a message box that has this text ("OK", "Yes", "No", ...).</summary>
    Public Sub Answer(box As Form, caption As String)
        For Each c In AllControls(box)
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = caption Then
                CType(c, Button).PerformClick()
                Return
            End If
        Next
        Throw New ArgumentException("No button " & caption & " on " & box.Text)
    End Sub

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function

    Private Sub Raise(c As Control, method As String, args As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {args})
    End Sub

    ''' <summary>Reads a registry value under HKEY_CURRENT_USER.</summary>
    Public Function RegValue(key As String, name As String) As Object
        Return Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\" & key, name, Nothing)
    End Function
End Module
