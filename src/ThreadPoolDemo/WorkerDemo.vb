Namespace ThreadPoolDemo
Public Class WorkerDemo

    <MTAThread()> _
    Public Shared Sub RunDemo()
        ' Returns at once; the pool message may print before or after the main thread's lines.
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf OnWorkItem)
        Console.WriteLine("Main thread does some work, then sleeps.")
        ' If you comment out the Sleep, the main thread exits before
        ' the thread pool task runs. The thread pool uses background
        ' threads, which do not keep the application running. (This
        ' is a simple example of a race condition.)
        Threading.Thread.Sleep(1000)
        Console.WriteLine("Main thread exits.")
    End Sub

    ' This thread procedure performs the task.
    Public Shared Sub OnWorkItem(ByVal stateInfo As [Object])
        ' stateInfo is Nothing; no state object is queued.
        Console.WriteLine("Hello from the thread pool.")
    End Sub
End Class

End Namespace
