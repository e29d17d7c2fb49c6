''' <summary>
''' Base class for a periodic job run on a single thread created with each instance. main sleeps
''' syoki_time_diff milliseconds, then loops forever calling the overridable set_time_meth and
''' sleeping time_diff milliseconds. thread_start starts the thread only while it is Unstarted, so
''' an instance runs at most once; thread_stop and thread_restart act only while the thread is
''' alive.
''' </summary>
Public MustInherit Class hs_timer
    Private time_diff As Integer
    Private thread1 As New System.Threading.Thread(AddressOf Me.main)

    Private syoki_time_diff As Integer
    Public Sub New(ByVal time_d As Integer, Optional ByVal syoki_time_d As Integer = 0)
        time_diff = time_d
        syoki_time_diff = syoki_time_d
    End Sub
    Protected Overridable Sub set_time_meth()

    End Sub
    Public Sub main()
        System.Threading.Thread.Sleep(syoki_time_diff)

        Do
            set_time_meth()
            System.Threading.Thread.Sleep(time_diff)
        Loop
    End Sub
    Public Sub thread_start()
        If thread1.ThreadState = System.Threading.ThreadState.Unstarted Then
            thread1.Start()
        End If
    End Sub
    Public Sub thread_abort()
        thread1.Abort()
    End Sub
    Public Sub thread_stop()
        If thread1.IsAlive = True Then
            thread1.Suspend()
        End If
    End Sub
    Public Sub thread_restart()
        If thread1.IsAlive = True Then
            thread1.Resume()
        End If
    End Sub
End Class
