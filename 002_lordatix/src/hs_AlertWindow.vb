''' <summary>
''' 画面右下に出るお知らせウィンドウ。10 秒で閉じる。別スレッドから呼ばれたときは画面のスレッドで表示する
''' </summary>
Public Class hs_AlertWindow
    Public showSec As Integer = 10

    Public Sub showAlert(ByVal message As String, ByVal title As String)
        Dim owner As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.IsHandleCreated AndAlso Not x.IsDisposed)
        If owner IsNot Nothing AndAlso owner.InvokeRequired Then
            owner.BeginInvoke(Sub() showWindow(message, title))
        Else
            showWindow(message, title)
        End If
    End Sub

    Private Sub showWindow(ByVal message As String, ByVal title As String)
        Dim f As New Form
        f.Text = title
        f.FormBorderStyle = FormBorderStyle.FixedToolWindow
        f.ShowInTaskbar = False
        f.TopMost = True
        f.StartPosition = FormStartPosition.Manual
        f.Size = New Size(320, 120)
        Dim wa As Rectangle = Screen.PrimaryScreen.WorkingArea
        f.Location = New Point(wa.Right - f.Width - 10, wa.Bottom - f.Height - 10)
        Dim l As New Label
        l.Text = message
        l.Dock = DockStyle.Fill
        l.TextAlign = ContentAlignment.MiddleCenter
        f.Controls.Add(l)
        AddHandler l.Click, Sub() f.Close()
        Dim t As New System.Windows.Forms.Timer
        t.Interval = showSec * 1000
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               f.Close()
                           End Sub
        t.Start()
        f.Show()
    End Sub
End Class
