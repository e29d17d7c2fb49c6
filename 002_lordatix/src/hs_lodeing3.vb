Imports System.Threading

''' <summary>
''' 読込中画像とメッセージの待機ウィンドウ。呼び出し側が待っている間も描画できるよう自分のスレッドで表示する
''' </summary>
Public Class hs_lodeing3
    Private _img As Image
    Private _msg As String
    Private _bounds As Rectangle
    Private _f As Form
    Private _shown As New ManualResetEvent(False)
    Private _th As Thread

    Public Sub New(ByVal img As Image, ByVal owner As Form, ByVal msg As String)
        _img = img
        _msg = msg
        _bounds = If(owner Is Nothing, Screen.PrimaryScreen.WorkingArea, owner.Bounds)
    End Sub

    Public Sub showWindow()
        _th = New Thread(Sub()
                             _f = New Form
                             _f.FormBorderStyle = FormBorderStyle.None
                             _f.ShowInTaskbar = False
                             _f.TopMost = True
                             _f.StartPosition = FormStartPosition.Manual
                             _f.Size = New Size(Math.Max(_img.Width, 300) + 20, _img.Height + 60)
                             _f.Location = New Point(_bounds.Left + (_bounds.Width - _f.Width) \ 2, _bounds.Top + (_bounds.Height - _f.Height) \ 2)
                             Dim p As New PictureBox
                             p.Image = _img
                             p.SizeMode = PictureBoxSizeMode.CenterImage
                             p.Dock = DockStyle.Fill
                             Dim l As New Label
                             l.Text = _msg
                             l.Dock = DockStyle.Bottom
                             l.TextAlign = ContentAlignment.MiddleCenter
                             _f.Controls.Add(p)
                             _f.Controls.Add(l)
                             AddHandler _f.Shown, Sub() _shown.Set()
                             Application.Run(_f)
                         End Sub)
        _th.SetApartmentState(ApartmentState.STA)
        _th.IsBackground = True
        _th.Start()
        _shown.WaitOne(5000)
    End Sub

    Public Sub Closewindow()
        If _f IsNot Nothing AndAlso _f.IsHandleCreated Then
            _f.Invoke(Sub() _f.Close())
        End If
        If _th IsNot Nothing Then _th.Join(5000)
    End Sub
End Class
