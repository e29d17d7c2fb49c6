' Shapes, places, animates and disposes WinForms forms. A form can be clipped to a rounded-corner
' region or moved so its top-left corner sits at the mouse cursor, with optional caps. A list of
' form names can be matched against an open-forms collection to dispose the first form with each
' name. The user32 AnimateWindow call is exposed together with its flag values, which can be
' combined.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Public Class hs_form
    'Windowsのアニメーション機能
    <DllImport("user32.dll", EntryPoint:="AnimateWindow")> _
    Public Shared Function AnimateWindow(ByVal hwnd As IntPtr, ByVal time As Integer, ByVal flags As AnimateWindowFlags) As Boolean
    End Function

    '角を丸くする
    Public Shared Sub formKeijyou(ByVal f As Form, Optional ByVal r As Integer = 10)
        ' r is the side of each corner arc's bounding square, so the corner radius is r/2; with
        ' the default 10 on a 300x200 form the top-left arc lies in (0,0)-(10,10) and the top edge
        ' runs from x=10 to 290.
        Dim gh As Integer = r
        Dim gp As New GraphicsPath()
        'グラフィックパスクラスのインスタンス
        gp.StartFigure()   '開始
        gp.AddArc(New Rectangle(0, 0, gh, gh), 180, 90)
        gp.AddLine(gh, 0, f.Width - gh, 0)
        gp.AddArc(New Rectangle(f.Width - gh, 0, gh, gh), -90, 90)
        gp.AddLine(f.Width, gh, f.Width, f.Height - gh)
        gp.AddArc(New Rectangle(f.Width - gh, f.Height - gh, gh, gh), 0, 90)
        gp.AddLine(f.Width - gh, f.Height, gh, f.Height)
        gp.AddArc(New Rectangle(0, f.Height - gh, gh, gh), 90, 90)
        gp.CloseFigure()   '終了

        ' The path is built from the current Width and Height, so after a resize this must be
        ' called again or the clip will no longer match the form.
        f.Region = New Region(gp) 'フォームの形状

    End Sub

    'プロシージャ:残フォームを消す
    'パラメータ(配列、最初に生成した生フォーム名
    'kiho(0)-kiho(配列) 終了フォーム名は呼び出し画面側で調整する
    Public Sub hs_disp_forms(ByVal arry() As String, ByVal fc As FormCollection)
        Dim i As Integer 'カウンタ
        Dim frm As Form
        ' For each name only the first matching form is disposed; the jump to the next name also
        ' stops the For Each from continuing after a form is disposed.
        For i = 0 To arry.GetUpperBound(0) 'カウンタを配列の範囲まで回す
            For Each frm In fc 'フォームを回す
                If frm.Name = arry(i) Then
                    frm.Dispose()
                    GoTo jump
                End If
            Next
jump:
        Next
        i = 0
        frm = Nothing
    End Sub

    Public Shared Sub hs_hyoujiiti(ByVal f As Form, Optional ByVal x_max As Integer = 99999, Optional ByVal y_max As Integer = 99999)

        Dim i, j As Integer
        ' Cursor position is in screen coordinates; e.g. a cursor at (1200, 800) with x_max 1000
        ' puts the form at (1000, 800), while the 99999 defaults leave it uncapped.
        j = Cursor.Position.X
        i = Cursor.Position.Y                            '座標を取得

        If j > x_max Then
            j = x_max
        End If

        If i > y_max Then
            i = y_max
        End If

        f.Left = j
        f.Top = i

    End Sub

    <Flags()> _
    Public Enum AnimateWindowFlags As Integer
        AW_HOR_POSITIVE = &H1
        AW_HOR_NEGATIVE = &H2
        AW_VER_POSITIVE = &H4
        AW_VER_NEGATIVE = &H8
        AW_CENTER = &H10
        AW_HIDE = &H10000
        AW_ACTIVATE = &H20000
        AW_SLIDE = &H40000
        AW_BLEND = &H80000
    End Enum

End Class
