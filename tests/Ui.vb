Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs every test body on one STA thread, as the program runs on its UI thread, and answers the
''' message boxes that the code shows.
''' </summary>
Module Ui
    Private ReadOnly jobs As New BlockingCollection(Of Action)
    Private worker As Thread
    Public Messages As New List(Of String)
    ' Names typed into the file dialogs that the code opens, in order.
    Public Files As New Queue(Of String)
    ' Steps run one a tick, so a test can work in a window that the code shows with ShowDialog.
    Public Steps As New Queue(Of Action)
    Private stepFailure As Runtime.ExceptionServices.ExceptionDispatchInfo

    Sub Run(job As Action)
        If worker Is Nothing Then
            worker = New Thread(Sub()
                                    ' As Application.Run does, so worker completions come back to this thread.
                                    SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                    For Each queued In jobs.GetConsumingEnumerable()
                                        queued()
                                    Next
                                End Sub)
            worker.SetApartmentState(ApartmentState.STA)
            worker.IsBackground = True
            worker.Start()
            ' The default forms, left to the finalizer at unload, fail in GDI+ and stall the runner's exit.
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Run(Sub()
                                                                          For Each field In My.Forms.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
                                                                              CType(field.GetValue(My.Forms), Form)?.Dispose()
                                                                          Next
                                                                      End Sub)
        End If
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        jobs.Add(Sub()
                     Messages.Clear()
                     Files.Clear()
                     Steps.Clear()
                     stepFailure = Nothing
                     Dim closer As New Windows.Forms.Timer With {.Interval = 300}
                     AddHandler closer.Tick, AddressOf AnswerDialogs
                     closer.Start()
                     Try
                         job()
                     Catch ex As Exception
                         failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     Finally
                         closer.Dispose()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If stepFailure IsNot Nothing Then stepFailure.Throw()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Each tick does one thing: it records ("title: text") and closes the open message boxes, or
    ' gives a file dialog the next name, or runs the next step. After a failed step, each tick closes
    ' the newest window, so that nested dialogs unwind in turn.
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        Dim open = Application.OpenForms.Cast(Of Form).ToList()
        Dim boxes = open.Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
        Dim dialog = open.FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")
        If boxes.Count > 0 Then
            For Each box In boxes
                Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(box.Text & ": " & CStr(text?.GetValue(box)))
                box.Close()
            Next
        ElseIf dialog IsNot Nothing And Files.Count > 0 Then
            dialog.Controls.OfType(Of ComboBox).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = Files.Dequeue()
            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
        ElseIf stepFailure IsNot Nothing Then
            open.LastOrDefault(Function(f) Not TypeOf f Is Form1)?.Close()
        ElseIf dialog Is Nothing And Steps.Count > 0 Then
            ' A timer of its own, as a timer does not tick again while its handler runs.
            Dim [step] = Steps.Dequeue()
            Dim once As New Windows.Forms.Timer With {.Interval = 1}
            AddHandler once.Tick, Sub()
                                      once.Stop()
                                      Try
                                          [step]()
                                      Catch ex As Exception
                                          stepFailure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                          Steps.Clear()
                                      End Try
                                      once.Dispose()
                                  End Sub
            once.Start()
        End If
    End Sub

    ' Lets queued events, worker completions and timers run until done() is true or 20 s pass,
    ' without sleeping, so that a worker's Invoke is answered at once.
    Sub WaitFor(done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        While Not done() And Date.Now < limit
            Application.DoEvents()
            Thread.Sleep(0)
        End While
    End Sub
End Module
