Imports System.Threading

''' <summary>
''' 画面右下に出るお知らせウィンドウ。どのスレッドから呼んでも、自分のスレッドで表示し 10 秒で閉じる
''' </summary>
Public Class hs_AlertWindow
    Public showSec As Integer = 10

    Public Sub showAlert(ByVal message As String, ByVal title As String)
        Dim th As New Thread(Sub()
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
                                 AddHandler t.Tick, Sub() f.Close()
                                 t.Start()
                                 Application.Run(f)
                                 t.Dispose()
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
    End Sub
End Class
