Imports lordatix
Imports System.Security.Cryptography
Imports System.Security

Public Class f_login
    ''' <summary>
    ''' Must be set before the form loads, because Load copies its root data and auth-server objects
    ''' and the add-user button calls into it.
    ''' </summary>
    Public _mainForm As f_main = Nothing
    Public _rootData As cl_rootData
    Public _cli_authServerOper As cl_authServerOper

    Private Sub bt_addNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_addNewUser.Click
        _mainForm.showF_user_add()
    End Sub



    Private Sub f_login_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        My.Settings.isKeepLogin = cb_isKeepLogin.Checked
        My.Settings.isSaveLoginID = cb_isSaveLogin.Checked
        
        ' The ID is cleared only when both boxes are unchecked; with keep-login alone checked, the
        ' next block still stores the typed ID.
        If cb_isSaveLogin.Checked = True Then
            My.Settings.loginID = tb_mailAdrr.Text
        ElseIf cb_isKeepLogin.Checked = False Then
            My.Settings.loginID = ""
        End If

        If cb_isKeepLogin.Checked = True Then
            My.Settings.loginID = tb_mailAdrr.Text
            ' Kept encrypted for this Windows user (DPAPI); doAutoLogin in f_main decrypts it.
            My.Settings.pass = Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(tb_pass.Text), Nothing, DataProtectionScope.CurrentUser))
        Else
            ' Clearing on every close without keep-login means an earlier saved password does not
            ' outlive unchecking the box.
            My.Settings.pass = ""
        End If

        My.Settings.Save()

    End Sub

    Private Sub f_login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _rootData = _mainForm.cli_rootData

        _cli_authServerOper = _mainForm.cli_authServerOper

        cb_isKeepLogin.Checked = My.Settings.isKeepLogin
        cb_isSaveLogin.Checked = My.Settings.isSaveLoginID

        ' Only the ID box is refilled here; the password box is not restored.
        If My.Settings.isSaveLoginID = True Then
            tb_mailAdrr.Text = My.Settings.loginID
        End If

    End Sub


    Private Sub bt_login_Click(sender As Object, e As EventArgs) Handles bt_login.Click
        If Me.tb_mailAdrr.Text = "" OrElse Me.tb_pass.Text = "" Then
            MsgBox("ログインID(メールアドレス)とパスワードを入力してください")
            Exit Sub
        End If

        ' A new link is made for each attempt, and the Finally disposes it even when logIn returns
        ' False or throws.
        Dim dbsvLink As New hs_mySql_ins_var(My.Settings.CONSTRING_REMDB)

        Try
            If _cli_authServerOper.logIn(Me.tb_mailAdrr.Text, Me.tb_pass.Text, dbsvLink) = False Then
                MsgBox("ログインID(メールアドレス)または、パスワードが違います")
                Exit Sub
            End If
        Finally
            dbsvLink.Dispose()
        End Try
        ' The form closes only after logIn succeeds.
        Me.Close()
    End Sub

    Private Sub bt_freeUse_Click(sender As Object, e As EventArgs) Handles bt_freeUse.Click
        ' Closing still runs FormClosing, so the checkbox states and typed text are saved even
        ' without logging in.
        Me.Close()
    End Sub
End Class 'f_login
