Imports System.Threading

''' <summary>
''' Runs a test body on its own STA thread and answers the program's modal dialogs: message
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

    Public Sub New()
        _timer.Start()
    End Sub

    Public Shared Sub Run(ByVal body As Action(Of Ui))
        ' the program's log folder c:\ECAdviserSetting\log\ as Mono maps it, as the start script makes it
        IO.Directory.CreateDirectory("c:/ECAdviserSetting/log")
        Dim err As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Try
                                     Using u As New Ui
                                         body(u)
                                         If u.HandlerError IsNot Nothing Then Throw u.HandlerError
                                     End Using
                                 Catch ex As Exception
                                     err = ex
                                 End Try
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        If Not th.Join(TimeSpan.FromMinutes(5)) Then Throw New TimeoutException("UI test did not finish")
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
        ' the test's windows go with it, so none is left for the next test
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.IsDisposed AndAlso Not f.InvokeRequired Then f.Dispose()
        Next
    End Sub
End Class
