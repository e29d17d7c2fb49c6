''' <summary>
''' Shows full-screen overlays drawn over a snapshot of the primary screen: an animated processing
''' label and a recursively drawn tree, plus a helper that reads text from a web page. hs_in_in_disp
''' captures the screen in its constructor and builds a borderless maximized form with the capture
''' as its background. On thread_start it runs main on a worker thread, which calls the overridable
''' set_disp and then shows the form. hs_loding1 fills set_disp with a darkened background and a
''' label animation. hs_graph_tree draws with the pen position and angle kept in hs_graph_time.
''' </summary>
Public Class hs_loding1
    Inherits hs_in_in_disp
    Protected Overrides Sub set_disp()
        Dim l_disp As New Label
        Dim l_disp_font As Font = New Font("MS UI Gothic", 25, FontStyle.Bold)
        l_disp.Text = "処理中..."
        l_disp.ForeColor = Color.DarkGray
        l_disp.Font = l_disp_font
        l_disp.BackColor = Color.Transparent
        l_disp.Width = 300
        l_disp.Height = 100
        ' Top and Left place the label's top-left corner at the screen centre, so the label itself
        ' sits below and right of centre.
        l_disp.Top = f.Height / 2
        l_disp.Left = f.Width / 2
        f.Controls.Add(l_disp)
        ' An Alpha of -100 overlays black at opacity 100 of 255, darkening the captured screen.
        f.BackgroundImage = Brighten(f.BackgroundImage, -100)
        Dim cn As Integer = 0
        f.Show()
        ' The loop has no exit: it changes the dot pattern about once a second and runs until its
        ' thread is stopped, for example through thread_abort, so the f.Show in main after
        ' set_disp is not reached for this class.
        Do
            Application.DoEvents()
            Select Case cn
                Case 0
                    l_disp.Text = "処理中 .."
                    System.Threading.Thread.Sleep(1000)
                    l_disp.Refresh()
                    cn = 1
                Case 1
                    l_disp.Text = "処理中. ."
                    System.Threading.Thread.Sleep(1000)
                    l_disp.Refresh()
                    cn = 2
                Case 2
                    l_disp.Text = "処理中.. "
                    System.Threading.Thread.Sleep(1000)
                    l_disp.Refresh()
                    cn = 0
            End Select
        Loop
    End Sub
End Class
Public MustInherit Class hs_in_in_disp

    ''' <summary>
    ''' Sized to the primary screen and filled with a screen capture by the constructor.
    ''' </summary>
    Private bmp As New System.Drawing.Bitmap(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
    Private thread1 As New Threading.Thread(AddressOf main)
    Public f As New Form

    Public Sub New()
        Dim g_1 As System.Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
        g_1.CopyFromScreen(0, 0, 0, 0, bmp.Size)
        g_1.Dispose()
        f.Top = 0
        f.Left = 0
        f.Height = Screen.PrimaryScreen.Bounds.Height
        f.Width = Screen.PrimaryScreen.Bounds.Width
        f.WindowState = FormWindowState.Maximized
        f.ShowInTaskbar = False
        f.FormBorderStyle = FormBorderStyle.None
        f.BackgroundImage = bmp
    End Sub
    Protected Overridable Sub set_disp()
    End Sub
    Public Sub main()
        set_disp()
        f.Show()
    End Sub
    Public Sub thread_start()
        ' Start is called only while the thread is still Unstarted, so repeated calls do nothing.
        If thread1.ThreadState = Threading.ThreadState.Unstarted Then
            thread1.Start()
        End If
    End Sub
    Public Sub thread_abort()
        thread1.Abort()
    End Sub
    Public Function Brighten(ByVal Source As Image,
        ByVal Alpha As Integer) As Bitmap
        '未設定なら例外をスロー
        If IsNothing(Source) Then
            Throw New NullReferenceException(
                "Sourceに値が設定されていません。")
        End If
        'Alphaが不正なら例外をスロー
        If Alpha < -255 OrElse Alpha > 255 Then
            Throw New ArgumentException(
                "Alphaは-255 から255 の範囲で指定してください。")
        End If
        'Bitmapオブジェクトの作成
        Dim Result As New Bitmap(
            Source.Width, Source.Height)
        'Graphicsオブジェクトの作成
        Dim g As Graphics = Graphics.FromImage(Result)
        '単純に描画する。
        g.DrawImage(Source, 0, 0)
        Dim Brush As SolidBrush
        ' Alpha 0 takes the else branch with a fully transparent black fill, so the result is an
        ' unchanged copy.
        If Alpha > 0 Then
            '明るくする場合
            'アルファブレンド描画
            Brush = New SolidBrush(
                Color.FromArgb(Alpha, 255, 255, 255))
            g.FillRectangle(Brush,
                Source.GetBounds(GraphicsUnit.Pixel))
        Else
            '暗くする場合
            'アルファブレンド描画
            Brush = New SolidBrush(
                Color.FromArgb(-Alpha, 0, 0, 0))
            g.FillRectangle(Brush,
                Source.GetBounds(GraphicsUnit.Pixel))
        End If
        ' The brush and Graphics are disposed here; the returned bitmap is left to the caller.
        Brush.Dispose()
        g.Dispose()
        '終了
        Return Result
    End Function
End Class
Public Class hs_glo_ip
#Disable Warning BC42016 ' .NET Framework のマニフェストで Option Strict が有効な場合に Late Binding を使用すると、コンパイル エラーが発生します。
    Public Shared Function get_glo_ip() As String
#Enable Warning BC42016 ' .NET Framework のマニフェストで Option Strict が有効な場合に Late Binding を使用すると、コンパイル エラーが発生します。
        Dim ip As String = ""
        Dim winHttp As Object
        Try
            winHttp = CreateObject("WinHttp.WinHttpRequest.5.1")
            winHttp.Open("GET", "http://www.kent-web.com/www/anhttpd/ipview.cgi")
            winHttp.Send()

            If winHttp.Status = 200 Then
                ' Takes 24 characters starting 10 after the first "size=" in the response, then
                ' keeps the text up to 3 characters before "font". Any exception is swallowed, and
                ' a non-200 status leaves ip as "".
                ip = Mid(winHttp.ResponseText(),
                         InStr(1, winHttp.ResponseText(), "size=", CompareMethod.Text) + 10, 24)
                ip = Mid(ip, 1, InStr(1, ip, "font", CompareMethod.Text) - 3)
            End If
        Catch ex As Exception
        Finally
            winHttp = Nothing
        End Try
        Return ip
    End Function
End Class
Public Class hs_graph_tree
    Inherits hs_graph_time
    Private bmp As New System.Drawing.Bitmap(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
    ''' <summary>
    ''' Each child branch is 1/1.4 the length of its parent: 100, about 71.4, about 51.0.
    ''' </summary>
    Private fact As Single = 1.4 '縮小率
    ''' <summary>
    ''' The two child branches turn 20 degrees either side of the parent's angle.
    ''' </summary>
    Private branch As Single = 20 '枝の曲り角度
    Private [from] As Form
    Public f As New Form
    Public pictbox As New PictureBox
    '再帰部
    Private Sub tree(ByVal n As Integer, _
        ByVal x0 As Single, ByVal y0 As Single, _
        ByVal leng As Single, ByVal a As Single)
        ' Depth 10 from strat draws 2^10 - 1 = 1023 segments, each after a 30 ms pause, so drawing
        ' takes more than 30 seconds.
        If n = 0 Then
            Return
        End If
        setpoint(x0, y0)
        setangle(a)
        System.Threading.Thread.Sleep(30)
        ' leng is a Single and is rounded to Integer by movel's parameter.
        movel(leng)
        ' Both children start from this segment's end point, which movel leaves in oldx and oldy.
        x0 = oldx
        y0 = oldy
        tree(n - 1, x0, y0, leng / fact, a - branch)
        tree(n - 1, x0, y0, leng / fact, a + branch)
    End Sub
    '画面をキャプチャしてバックグラウンドイメージに設定
    Public Sub strat(ByVal Form As Form)
        Dim g_1 As System.Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
        g_1.CopyFromScreen(0, 0, 0, 0, bmp.Size)
        g_1.Dispose()
        f.Visible = False
        f.Top = 0
        f.Left = 0
        f.Height = Screen.PrimaryScreen.Bounds.Height
        f.Width = Screen.PrimaryScreen.Bounds.Width
        f.WindowState = FormWindowState.Maximized
        f.ShowInTaskbar = False
        f.FormBorderStyle = FormBorderStyle.None
        f.BackgroundImage = bmp
        f.Show(Form)
        ginit(f.CreateGraphics)
        ' Starts at the screen centre with length 100 and angle 90, which movel draws straight up.
        tree(10, Screen.PrimaryScreen.Bounds.Width / 2, Screen.PrimaryScreen.Bounds.Height / 2, 100, 90)
    End Sub
    Public Sub disp()
        f.Dispose()
    End Sub

End Class
Public MustInherit Class hs_graph_time
    ' 座標変換器
    '   座標の現在地と向いている方向を記録しておく
    '   渡されたコマンドに合わせて座標を変換する

    Public g As System.Drawing.Graphics ' グラフィックスオブジェクト
    Public angle As Single              ' 現在の角度
    ''' <summary>
    ''' Factor for converting degrees to radians, about pi/180.
    ''' </summary>
    Public Const rd As Single = 0.017453277F ' ラジアン
    ' 現在地
    Public oldx As Integer
    Public oldy As Integer

    ' 初期化
    Public Sub ginit(ByVal gg As Graphics)
        Me.g = gg
        Me.angle = 0
        Me.oldx = 0
        Me.oldy = 0
    End Sub

    Public Sub setpoint(ByVal x As Integer, ByVal y As Integer)
        '  この位置に移動
        oldx = x
        oldy = y
    End Sub

    Public Sub movel(ByVal leng As Integer)
        Dim dy As Integer
        Dim dx As Integer
        ' 向いている方に指定長移動する
        '  終点を計算
        dx = CInt(leng * Math.Cos(Me.angle * rd))
        ' Later dy is subtracted from y because screen y grows downward, so angle 90 moves up;
        ' length 100 at angle 90 gives dx 0 and dy 100.
        dy = CInt(leng * Math.Sin(Me.angle * rd))

        ' 描画
        '  現在地から描画
        Me.g.DrawLine(Pens.Black,
            Me.oldx, Me.oldy, Me.oldx + dx, Me.oldy - dy)
        ' 現在地変更
        Me.oldx += dx
        Me.oldy -= dy
    End Sub
    Public Sub setangle(ByVal a As Single)
        Me.angle = a
    End Sub
    Public Sub turn(ByVal a As Single)
        ' 姿勢変更
        '  向いている方向を変更
        Me.angle += a
        ' Wraps whole degrees with Mod and keeps the fraction, so 350 + 20 = 370 becomes 10; Mod
        ' keeps the sign, so -30 stays -30. tree sets angles through setangle, not turn.
        Me.angle = Me.angle - Int(Me.angle) + Int(Me.angle) Mod 360
    End Sub

End Class
