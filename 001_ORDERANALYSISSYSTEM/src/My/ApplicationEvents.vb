Namespace My

    ' 次のイベントは MyApplication に対して利用できます:
    ' UnhandledException: ハンドルされていない例外がアプリケーションで発生したときに発生するイベントです。
    Partial Friend Class MyApplication
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            cl_rootData.err(e.Exception)
            e.ExitApplication = False
        End Sub
    End Class

End Namespace
