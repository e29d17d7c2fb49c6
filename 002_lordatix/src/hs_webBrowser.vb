Option Strict On
Option Explicit On

Imports System.Windows.Forms

Imports System.ComponentModel


''' <summary>
''' commentWebブラウザーを遅延無く操作出来るように
''' </summary>
Partial Public Class hs_webBrowser
    Inherits WebBrowser
    Private done As Boolean
    Private timeout As TimeSpan
    Public Sub New(ByVal timeoutSec As Integer)
        Me.timeout = TimeSpan.FromSeconds(timeoutSec)
    End Sub
    '' ドキュメント読み込み完了イベントをNavigateAndWaitで利
    Protected Overrides Sub OnDocumentCompleted( _
            ByVal e As WebBrowserDocumentCompletedEventArgs)

        ' Frames raise their own completion events, so only the top-level document ends the wait.
        If (e.Url = Me.Url) Then
            Me.done = True
        End If
        MyBase.OnDocumentCompleted(e)

    End Sub
    ' 新しいウィンドウがない許可しないイベント　erアイ動きチェック
    Protected Overrides Sub OnNewWindow(ByVal e As CancelEventArgs)
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' qて処理
    ''' </summary>
    Public Function NavigateAndWait(ByVal url As String) As Boolean

        Me.Navigate(url)
        ' Reset after Navigate. Completion is only raised while messages are pumped, which first
        ' happens in the loop below.
        Me.done = False
        Dim dtStart As System.DateTime = System.DateTime.Now
        While Me.done = False
            If System.DateTime.Now - dtStart > _
                    Me.timeout Then
                ' タイムアウト
                Return False
            End If
            ' Pumps messages so that OnDocumentCompleted can run on this same thread.
            Application.DoEvents()
        End While
        Return True
    End Function
End Class
