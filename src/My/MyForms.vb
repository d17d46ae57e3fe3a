Namespace My
    Partial Friend Module MyProject
        ''' <summary>
        ''' Mono keeps the default form instances in the call context, and runs worker completions
        ''' (BackgroundWorker.RunWorkerCompleted) in a copy of it that has only the logical part. Marked
        ''' so, the forms stay in that copy, and a completion such as PID's writes to the main window.
        ''' </summary>
        Partial Friend NotInheritable Class MyForms
            Implements System.Runtime.Remoting.Messaging.ILogicalThreadAffinative
        End Class
    End Module
End Namespace
