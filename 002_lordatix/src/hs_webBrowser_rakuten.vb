Public Class hs_webBrowser_rakuten
    Inherits hs_webBrowser
    ''楽天ログイン＞
    Public _loginPage As String = "https://glogin.rms.rakuten.co.jp/?sp_id=1"

    ''楽天ｒページ移動完了するかフラグ
    Public _isComp As Boolean = False

    ''確認ページのボタンを押したかフラグ
    Private _rms4Clicked As Boolean = False

    Public Sub New()
        MyBase.New(10)
    End Sub

    ''' <summary>
    ''' Four steps run in a fixed order: shared login, user login, then two confirmation pages. Each
    ''' step waits for _isComp, those waits have no timeout, and the result is always True.
    ''' </summary>
    Public Function loginRms(ByVal sharedId As String, ByRef sharedPass As String, ByVal individuallyId As String, ByVal individuallyPass As String) As Boolean

        '共通　ログイン画面へ行く　初手ランゲール
        loginRms1(sharedId, sharedPass)
        '1ペー移動完了するか
        _isComp = False
        While _isComp = False
            Application.DoEvents()
        End While
        'ユザー認識
        _isComp = False
        loginRms2(individuallyId, individuallyPass)
        '2ペー移動完了するか
        _isComp = False
        While _isComp = False
            Application.DoEvents()
        End While

        '同受け
        _isComp = False
        loginRms3()
        '3ペー移動完了するか
        _isComp = False
        While _isComp = False
            Application.DoEvents()
        End While

        'Rピード受け
        _isComp = False
        loginRms4()
        '移動完了するか
        _isComp = False
        While _isComp = False AndAlso _rms4Clicked
            Application.DoEvents()
        End While

        _isComp = False
        Return True

    End Function

    Private Sub loginRms1(ByVal sharedId As String, ByRef sharedPass As String)
        ' Only this step navigates. The later steps act on the page reached by the previous click.
        NavigateAndWait(_loginPage)

        Dim elments As HtmlElementCollection = Me.Document.All
        Dim idEl As HtmlElementCollection = elments.GetElementsByName("login_id")
        ' Index 0 throws if the page has no field with this name.
        idEl(0).InnerText = sharedId

        Dim passElm As HtmlElementCollection = elments.GetElementsByName("passwd")
        passElm(0).InnerText = sharedPass

        Dim examination As HtmlElementCollection = elments.GetElementsByName("submit")
        examination(0).InvokeMember("click")

    End Sub


    Private Sub loginRms2(ByVal individuallyId As String, ByVal individuallyPass As String)

        Dim elments As HtmlElementCollection = Me.Document.All
        Dim idEl As HtmlElementCollection = elments.GetElementsByName("user_id")
        idEl(0).InnerText = individuallyId

        Dim passElm As HtmlElementCollection = elments.GetElementsByName("user_passwd")
        passElm(0).InnerText = individuallyPass

        Dim examination As HtmlElementCollection = elments.GetElementsByName("submit")
        examination(0).InvokeMember("click")

    End Sub

    Private Sub loginRms3()

        Dim elments As HtmlElementCollection = Me.Document.All
        Dim examination As HtmlElementCollection = elments.GetElementsByName("submit")
        examination(0).InvokeMember("click")

    End Sub

    Private Sub loginRms4()

        _rms4Clicked = False
        Dim elments As HtmlElementCollection = Me.Document.All

        For Each el As HtmlElement In elments
            ' The compare is against the exact OuterHtml the browser renders, including attribute
            ' order and case. Any change in markup means no click is made.
            If el.OuterHtml = "<INPUT value=上記を遵守していることを確認の上、RMSを利用します type=submit>" Then
                el.InvokeMember("click")
                _rms4Clicked = True
            End If
        Next

    End Sub
    ''' <summary>
    ''' ページ移動完了した時の処理
    ''' </summary>
    Protected Overrides Sub OnDocumentCompleted( _
        ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        MyBase.OnDocumentCompleted(e)
        ' Only the top-level document finishing counts as the page being done; frames are ignored.
        If e.Url = Me.Url Then
            _isComp = True
        End If
    End Sub
End Class
