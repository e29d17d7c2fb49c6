''' <summary>
''' Shows an error message and lets the user choose whether to send a note about it. The caller sets
''' msg before the form loads. After the form closes, reSwitch is 1 and reMas holds the typed text
''' only if Send was pressed; otherwise they stay 2 and empty.
''' </summary>
Public Class f_errDialog
    Public msg As String = ""
    Public reMas As String = ""
    ''' <summary>
    ''' Starts at 2, so closing the form any way but the send button counts as not sending.
    ''' </summary>
    Public reSwitch As Integer = 2
    '------------------------------'
    'フォームロード時
    '------------------------------'
    Private Sub f_errDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'メッセージの設定
        la_errTex.Text = msg

    End Sub
    '------------------------------'
    '送信する押下時
    '------------------------------'
    Private Sub bt_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_send.Click


        reSwitch = 1
        reMas = tb_msg.Text

        Me.Close()
    End Sub
    '------------------------------'
    '送信しない押下時
    '------------------------------'
    Private Sub bt_nonSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_nonSend.Click

        Me.Close()
    End Sub
    '------------------------------'
    'テキスト変更
    '------------------------------'
    Private Sub tb_msg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_msg.TextChanged

    End Sub
End Class
