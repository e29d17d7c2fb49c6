Imports System.Threading

''' <summary>
''' Runs a test body on the UI thread the tests share and answers the program's modal dialogs: message
''' boxes (their texts are kept) and forms shown with ShowDialog (a handler per form type).
''' </summary>
Public Class Ui
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public MsgAnswer As DialogResult = DialogResult.OK
    Public ReadOnly Handlers As New Dictionary(Of String, Action(Of Form))
    Public HandlerError As Exception
    Private ReadOnly _handled As New HashSet(Of Form)
    Private WithEvents _timer As New System.Windows.Forms.Timer With {.Interval = 100}
    Private ReadOnly _queueOwner As New Control

    Public Sub New()
        ' a window first: Mono hands a timer started on a thread without one to the next thread
        ' that activates a window (the loading window's, say), and this thread's dialogs go unanswered
        Dim h = _queueOwner.Handle
        _timer.Start()
    End Sub

    ''' <summary>
    ''' The UI thread all tests share, as the program has one: Mono's WinForms posts the
    ''' BackgroundWorker's completion to the first thread that made a window. A test that hangs
    ''' leaves it, and the next test gets a new one.
    ''' </summary>
    Private Shared _uiThread As Concurrent.BlockingCollection(Of Action)

    Public Shared Sub Run(ByVal body As Action(Of Ui))
        ' the program's log folder c:\ECAdviserSetting\log\ (under the working folder on Mono), as the
        ' start script makes it
        IO.Directory.CreateDirectory("c:/ECAdviserSetting/log")
        If _uiThread Is Nothing Then
            Dim q As New Concurrent.BlockingCollection(Of Action)
            Dim th As New Thread(Sub()
                                     For Each a In q.GetConsumingEnumerable
                                         a()
                                     Next
                                 End Sub)
            th.SetApartmentState(ApartmentState.STA)
            th.IsBackground = True
            th.Start()
            _uiThread = q
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        _uiThread.Add(Sub()
                          Try
                              Using u As New Ui
                                  body(u)
                                  If u.HandlerError IsNot Nothing Then Throw u.HandlerError
                              End Using
                          Catch ex As Exception
                              err = ex
                          End Try
                          done.Set()
                      End Sub)
        If Not done.WaitOne(TimeSpan.FromMinutes(5)) Then
            _uiThread = Nothing
            Throw New TimeoutException("UI test did not finish")
        End If
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>Pumps messages until cond is true (or the time runs out).</summary>
    Public Shared Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim until = Now.AddSeconds(seconds)
        While Now < until
            If cond() Then Return True
            Application.DoEvents()
            Thread.Sleep(50)
        End While
        Return cond()
    End Function

    Public Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
    End Function

    Private Sub _timer_Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            Try
                If f.IsDisposed OrElse Not f.Visible OrElse _handled.Contains(f) Then Continue For
                If f.GetType.Name = "MessageBoxForm" AndAlso Not f.InvokeRequired Then
                    _handled.Add(f)
                    Messages.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = MsgAnswer
                ElseIf Handlers.ContainsKey(f.GetType.Name) Then
                    _handled.Add(f)
                    ' run from the message loop, not inside Tick, so dialogs it opens are answered too
                    Dim h = Handlers(f.GetType.Name)
                    f.BeginInvoke(Sub()
                                      Try
                                          h(f)
                                      Catch ex As Exception
                                          HandlerError = ex
                                          f.Close()
                                      End Try
                                  End Sub)
                End If
            Catch ex As ObjectDisposedException
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
        ' the program's mail polling ends with the test, as closing the program ends it; a stop asked
        ' before the polling has begun is lost, so it waits for the polling to begin or to give up
        Dim m = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.m_f_main
        If m IsNot Nothing AndAlso m._serviceFrom.cli_mailClient IsNot Nothing Then
            WaitFor(Function() m.cli_rootData.rp_isMailGetting OrElse Not m._serviceFrom.bgw_resvMail.IsBusy, 10)
            If m.cli_rootData.rp_isMailGetting Then m._serviceFrom.cli_mailClient.stopGetOrderMailAnaly()
        End If
        _queueOwner.Dispose()
        ' the test's windows go with it, so none is left for the next test
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.IsDisposed AndAlso Not f.InvokeRequired Then f.Dispose()
        Next
        ' and the main window's default instance, shown or not: the next test starts the program anew
        ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main = Nothing
    End Sub
End Class
