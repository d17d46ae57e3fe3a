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
        End If
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        jobs.Add(Sub()
                     Messages.Clear()
                     Files.Clear()
                     Dim closer As New Windows.Forms.Timer With {.Interval = 300}
                     AddHandler closer.Tick, AddressOf CloseMessageBoxes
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
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Each open message box is recorded as "title: text" and closed; a file dialog gets the next name.
    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "DialogForm" And Files.Count > 0).ToList()
            dialog.Controls.OfType(Of ComboBox).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = Files.Dequeue()
            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
        Next
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messages.Add(box.Text & ": " & CStr(text?.GetValue(box)))
            box.Close()
        Next
    End Sub

    ' Lets queued events, worker completions and timers run until done() is true or 20 s pass.
    Sub WaitFor(done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        While Not done() And Date.Now < limit
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub
End Module
