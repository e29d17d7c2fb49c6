''' <summary>
''' Provides a settings window for the mall master, the mail-receiving account master and the
''' mail-reporting preferences. Load builds two dataset helpers, inserts a placeholder receive
''' account if no active one exists, and fills both grids. Mail-reporting options move between
''' My.Settings and the controls when their tab is entered or left. Closing saves the options and
''' both datasets, refreshes the main form's mall data, restarts its background mail receiver and
''' shows the main form again.
''' </summary>
Public Class f_appSetting
    ''' <summary>
    ''' Must be non-null when the constructor runs, because its cli_rootData is read there.
    ''' </summary>
    Public _mainForm As f_main = Nothing
    Public _rootData As cl_rootData = Nothing

    Public hsd_mallMas As lordatix.hs_dataSet_sousa
    Public hsd_mailMas As lordatix.hs_dataSet_sousa

    ''' <summary>
    ''' Starts True so the radio-button handler ignores changes made while the form is being built
    ''' and filled.
    ''' </summary>
    Private isLoading As Boolean = True

    ''' <summary>
    ''' Must run after hsd_mailMas is constructed in Load, since a missing active receive row is
    ''' added through it.
    ''' </summary>
    Public Sub creResvMailAddr()
        Dim foo As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)

        'データがなかったら入れる。
        If foo.sql_count_int(cl_rootData.e_localDbTables.t_メールアドレスマスタ.ToString, "c_受信用メールフラグ='true' and c_削除フラグ='false'") <= 0 Then
            Dim hed As New Hashtable

            hed.Item(cl_rootData.e_mailAdrrMasCol.c_POPサーバー.ToString) = "POPサーバーアドレスを入力してください。"
            hed.Item(cl_rootData.e_mailAdrrMasCol.c_アカウント.ToString) = "受信用のアカウントを入力してください。"
            hed.Item(cl_rootData.e_mailAdrrMasCol.c_パスワード.ToString) = "受信用のパスワードを入力してください。"
            hed.Item(cl_rootData.e_mailAdrrMasCol.c_受信ポート.ToString) = "110"
            hed.Item(cl_rootData.e_mailAdrrMasCol.c_受信用メールフラグ.ToString) = "true"
            hed.Item(cl_rootData.e_mailAdrrMasCol.c_POP_SSlフラグ.ToString) = "false"
            hed.Item(cl_rootData.e_mailAdrrMasCol.c_POP_APOPフラグ.ToString) = "false"
            hed.Item(cl_rootData.e_mailAdrrMasCol.c_削除フラグ.ToString) = "false"

            hsd_mailMas.new_row(hed, 0)
        End If

        foo.Dispose()
    End Sub

    ''' <summary>
    ''' The two report-scope radio buttons are driven by one setting, so exactly one of them ends up
    ''' checked.
    ''' </summary>
    Public Sub readApSettingDate_resvMail()
        tb_mailResvSpan_minute.Text = My.Settings.mailGettingSpanByMin
        cb_isErrRep.Checked = My.Settings.isAnalyErrRepFlag
        cb_isErrRepToBender.Checked = My.Settings.isAnalyErrRepForBender
        rb_isErrRep_mainDate.Checked = My.Settings.isAnalyErrRep_mainDataErr
        rb_isErrRep_allDate.Checked = Not My.Settings.isAnalyErrRep_mainDataErr

    End Sub

    Public Sub saveApSettingDate_resvMail()
        My.Settings.mailGettingSpanByMin = tb_mailResvSpan_minute.Text
        My.Settings.isAnalyErrRepFlag = cb_isErrRep.Checked
        My.Settings.isAnalyErrRepForBender = cb_isErrRepToBender.Checked
        ' Only the main-data button is stored; the all-data choice is saved as its negation.
        My.Settings.isAnalyErrRep_mainDataErr = rb_isErrRep_mainDate.Checked
        My.Settings.Save()
    End Sub

    Public Sub New(mainForm As f_main)

        ' この呼び出しは、 Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me._mainForm = mainForm
        Me._rootData = mainForm.cli_rootData
    End Sub

    ''' <summary>
    ''' The second row of save calls persists grid edits, and the mall master is then reloaded into
    ''' the main form so it sees any changes.
    ''' </summary>
    Private Sub f_appSetting_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        saveApSettingDate_resvMail()
        hsd_mallMas.hozon_all()
        hsd_mailMas.hozon_all()

        Dim foo As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)

        _mainForm.cli_localDbOper.setRp_mallMas(foo)

        foo.Dispose()

        'メール受信を再開させる
        _mainForm._serviceFrom.bgw_resvMail.RunWorkerAsync()

        If Not IsNothing(_mainForm) Then
            _mainForm.Show()
        End If
    End Sub

    Private Sub f_appSetting_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        isLoading = True

        hsd_mallMas = New lordatix.hs_dataSet_sousa(My.Settings.CONSTRING_LOCALDB, "c_モールコード", Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.t_モールマスタ, T_モールマスタBindingSource, "c_削除フラグ='false'", "", Me.T_モールマスタDataGridView, 0)
        hsd_mailMas = New lordatix.hs_dataSet_sousa(My.Settings.CONSTRING_LOCALDB, "c_メールアドレスコード", Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.t_メールアドレスマスタ, T_メールアドレスマスタBindingSource, "c_受信用メールフラグ='true'", "", Me.T_モールマスタDataGridView, 0)

        '受信メールアドレスを作成
        creResvMailAddr()

        'データの初期設定を行う
        hsd_mallMas.fill()
        hsd_mailMas.fill()

        isLoading = False

        If _rootData.rp_isLogin Then
            rb_isPrivenoMailUse.Checked = My.Settings.isPrivenoMailUse
            rb_isManualMailUse.Checked = Not My.Settings.isPrivenoMailUse
            tb_privenoMailAdrr.Text = _rootData.rp_userMasData.Item(cl_rootData.e_userMasCol.c_privenoMail.ToString)
        Else
            ' Without a login there is no user record to read the mail address from, so manual
            ' mail is selected.
            rb_isManualMailUse.Checked = True
        End If

    End Sub

    Private Sub bt_addMall_Click(sender As System.Object, e As System.EventArgs) Handles bt_addMall.Click
        Dim hed As New Hashtable
        hed.Item(cl_rootData.e_mallMasCol.c_モール管理名.ToString) = "新規店舗管理名"
        hed.Item(cl_rootData.e_mallMasCol.c_店舗名.ToString) = "新規店舗名"
        hed.Item(cl_rootData.e_mallMasCol.c_モール種類コード.ToString) = "1"
        hed.Item(cl_rootData.e_mallMasCol.c_削除フラグ.ToString) = "false"

        ' New malls start with placeholder names and mall type code 1, which the type text box
        ' then shows as a name.
        hsd_mallMas.new_row(hed, 0)
    End Sub

    Private Sub bt_delMall_Click(sender As System.Object, e As System.EventArgs) Handles bt_delMall.Click

        ' An empty or non-numeric code means no mall row is selected, so nothing is deleted.
        If Not IsNumeric(C_モールコードTextBox.Text) Then Return

        hsd_mallMas.delDatarow(CInt(C_モールコードTextBox.Text), "c_削除フラグ", True)

    End Sub

    Private Sub C_モール種類コードTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles C_モール種類コードTextBox.TextChanged
        If IsNumeric(C_モール種類コードTextBox.Text) Then
            ' The code text is looked up in the type dictionary to get a column index, and row 1
            ' of the type array at that index supplies the displayed name.
            tb_mallName.Text = _rootData.rp_mallTypeMasData(1, CInt(_rootData.rp_mallTypeMasDataDic.Item(C_モール種類コードTextBox.Text)))
        End If
    End Sub

    Private Sub tbp_resvMailSetting_Enter(sender As Object, e As System.EventArgs) Handles tbp_resvMailSetting.Enter
        readApSettingDate_resvMail()
    End Sub

    Private Sub tbc_Setting_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tbc_Setting.SelectedIndexChanged
        ' Leaving the mail tab for any other tab saves its options, and entering it again reloads
        ' them.
        If tbc_Setting.SelectedTab.Name <> "tbp_resvMailSetting" Then
            saveApSettingDate_resvMail()
        End If
    End Sub

    Private Sub bt_resvTest_Click(sender As System.Object, e As System.EventArgs) Handles bt_resvTest.Click

        Try


            ' A non-numeric port makes CInt throw here, which lands in the failure message like
            ' any connection or login error.
            Dim foo As New lordatix.hs_mailRes(C_POPサーバーTextBox.Text, CInt(C_受信ポートTextBox.Text), C_アカウントTextBox.Text, C_パスワードTextBox.Text, "AUTO", C_POP_SSlフラグCheckBox.Checked, C_POP_APOPフラグCheckBox.Checked)

            foo.getList()

            MsgBox("受信テスト成功")

        Catch er As Exception

            MsgBox("受信テスト失敗")

        End Try

    End Sub

    Private Sub rb_isPrivenoMailUse_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rb_isPrivenoMailUse.CheckedChanged

        If isLoading Then Return

        ' Switching to the account-linked mail address disables the manual settings group and
        ' enables the other group, and the choice is saved at once.
        If rb_isPrivenoMailUse.Checked Then
            GroupBox3.Enabled = False
            GroupBox5.Enabled = True
            My.Settings.isPrivenoMailUse = rb_isPrivenoMailUse.Checked
            My.Settings.Save()
        Else
            GroupBox3.Enabled = True
            GroupBox5.Enabled = False
            My.Settings.isPrivenoMailUse = rb_isPrivenoMailUse.Checked
            My.Settings.Save()
        End If

    End Sub

    Private Sub rb_isManualMailUse_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rb_isManualMailUse.CheckedChanged

    End Sub
End Class
