Imports System.Diagnostics
Imports System.Threading
Public Class hs_pafrm
    ''' <summary>
    ''' Adds the process working set and the system's free memory to a form's title once a second,
    ''' from StartMonitor until StopMonitor. The original title is saved at start, and each update
    ''' is built from it, so the figures replace each other instead of piling up.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class MemoryMonitor
        Private _performanceCounter As PerformanceCounter
        Private _timer As Threading.Timer
        Private _defaultWindowTitle As String = ""

        ''' <summary>
        ''' The timer first fires after 1000 ms and then every 1000 ms, passing f as its state
        ''' object to TimerCallback.
        ''' </summary>
        Public Sub StartMonitor(ByVal f As Form)
            _performanceCounter = New PerformanceCounter()
            _performanceCounter.CategoryName = "Memory"
            _performanceCounter.CounterName = "Available KBytes"

            'Javaのようにコンストラクタでカウンタを生成した場合は
            '初回だけNextValue()を事前に呼んでやる必要があるので注意！

            _performanceCounter.NextValue()

            ' Saved once here; every later update starts again from this text.
            _defaultWindowTitle = f.Text

            Dim timerCB As New TimerCallback(AddressOf TimerCallback)
            _timer = New Threading.Timer(timerCB, f, 1000, 1000)
        End Sub
        ''' <summary>
        ''' Calling this before StartMonitor does nothing, because both fields are checked for
        ''' Nothing. Any exception raised while disposing is swallowed.
        ''' </summary>
        Public Sub StopMonitor()
            Try
                If _performanceCounter IsNot Nothing Then
                    _performanceCounter.Dispose()
                    _performanceCounter = Nothing
                End If

                If _timer IsNot Nothing Then
                    _timer.Dispose()
                    _timer = Nothing
                End If
            Catch ex As Exception

            End Try
        End Sub

        Private Sub UpdateMemoryUsage(ByVal f As Form)
            ' WorkingSet is in bytes, so it is divided by 1024 twice to get MB; the counter gives
            ' KB, so it is divided once. Example: 2,097,152 KB free shows as "2,048.0MB".
            f.Text = _defaultWindowTitle & String.Format("  [メモリ情報] 使用: {0,6:#,##0.0}MB", My.Application.Info.WorkingSet / 1024 / 1024) & String.Format("  空き: {0,6:#,##0.0}MB", _performanceCounter.NextValue() / 1024)
        End Sub

        ''' <summary>
        ''' Runs on a thread-pool thread, so the title change is sent to the form's UI thread with
        ''' Invoke. Exceptions, such as one from a form that is already closed, are swallowed, and
        ''' the timer keeps firing.
        ''' </summary>
        Private Sub TimerCallback(ByVal o As Object)
            Dim f As Form = o
            Try
                f.Invoke( _
                   New UpdateMemoryUsageDelegate(AddressOf UpdateMemoryUsage), f)
                '呼び出し先の_pafrm.UpdateMemoryUsageのfはこのTimerCallback実行時(呼び出し元の+1秒後)の吸い出し(フォームの文言が変化する)
            Catch ex As Exception

            End Try
        End Sub

        Public Delegate Sub UpdateMemoryUsageDelegate(ByVal f As Form)
    End Class
End Class
