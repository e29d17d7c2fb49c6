''' <summary>
''' データ管理。取り込みに失敗したメール (t_取得失敗メール情報) を一覧し、選んだものを削除する
''' </summary>
Public Class f_dbManag
    Public _mainForm As f_main = Nothing

    Public Sub New(mainForm As f_main)

        ' この呼び出しは、 Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me._mainForm = mainForm
    End Sub

    ''' <summary>
    ''' 取得失敗メールを読み直す
    ''' </summary>
    Public Sub showNonGetMail()
        Dim cols() As String = [Enum].GetNames(GetType(cl_rootData.e_nonGetMailCol))
        Dim sqlClient As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
        Dim res(,) As String = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_取得失敗メール情報.ToString, cols)
        sqlClient.Dispose()

        dg_nonGetMail.Rows.Clear()
        If dg_nonGetMail.Columns.Count = 0 Then
            For Each c As String In cols
                dg_nonGetMail.Columns.Add(c, c)
            Next
        End If
        If res(0, 0) = "can" Then Exit Sub
        For i As Integer = 0 To res.GetUpperBound(1)
            dg_nonGetMail.Rows.Add()
            For c As Integer = 0 To cols.GetUpperBound(0)
                dg_nonGetMail.Item(c, i).Value = res(c, i)
            Next
        Next
    End Sub

    Private Sub f_dbManag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        showNonGetMail()
    End Sub

    Private Sub bt_delNonGetMail_Click(sender As Object, e As EventArgs) Handles bt_delNonGetMail.Click
        If dg_nonGetMail.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("選択したメールを削除します。よろしいですか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        _mainForm.cli_localDbOper.delNonGetMailData(dg_nonGetMail.CurrentRow.Cells(cl_rootData.e_nonGetMailCol.c_取得失敗メールコード).Value)
        showNonGetMail()
    End Sub

    Private Sub f_dbManag_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not IsNothing(_mainForm) Then
            _mainForm.Show()
        End If
    End Sub
End Class
