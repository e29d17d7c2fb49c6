<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_main))
        Me.bt_repeater = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.bt_dbManag = New System.Windows.Forms.Button()
        Me.bt_account = New System.Windows.Forms.Button()
        Me.bt_setting = New System.Windows.Forms.Button()
        Me.bt_mini = New System.Windows.Forms.Button()
        Me.bt_log = New System.Windows.Forms.Button()
        Me.bt_close = New System.Windows.Forms.Button()
        Me.tb_log = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.bt_openDir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.bt_decrDay = New System.Windows.Forms.ToolStripButton()
        Me.tb_logDay = New System.Windows.Forms.ToolStripTextBox()
        Me.bt_incrDay = New System.Windows.Forms.ToolStripButton()
        Me.bt_login = New System.Windows.Forms.Button()
        Me.bt_logout = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_repeater
        '
        Me.bt_repeater.Image = CType(resources.GetObject("bt_repeater.Image"), System.Drawing.Image)
        Me.bt_repeater.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_repeater.Location = New System.Drawing.Point(0, 0)
        Me.bt_repeater.Margin = New System.Windows.Forms.Padding(0)
        Me.bt_repeater.Name = "bt_repeater"
        Me.bt_repeater.Size = New System.Drawing.Size(181, 51)
        Me.bt_repeater.TabIndex = 0
        Me.bt_repeater.Text = "　リピート率分析"
        Me.bt_repeater.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_repeater.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_repeater.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(0, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(181, 51)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "　受注メール返信"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(0, 100)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(181, 51)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "　フォローメール送信"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'bt_dbManag
        '
        Me.bt_dbManag.Image = CType(resources.GetObject("bt_dbManag.Image"), System.Drawing.Image)
        Me.bt_dbManag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_dbManag.Location = New System.Drawing.Point(0, 150)
        Me.bt_dbManag.Name = "bt_dbManag"
        Me.bt_dbManag.Size = New System.Drawing.Size(181, 51)
        Me.bt_dbManag.TabIndex = 0
        Me.bt_dbManag.Text = "　データ管理"
        Me.bt_dbManag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_dbManag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_dbManag.UseVisualStyleBackColor = True
        '
        'bt_account
        '
        Me.bt_account.Image = CType(resources.GetObject("bt_account.Image"), System.Drawing.Image)
        Me.bt_account.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_account.Location = New System.Drawing.Point(0, 200)
        Me.bt_account.Name = "bt_account"
        Me.bt_account.Size = New System.Drawing.Size(181, 51)
        Me.bt_account.TabIndex = 0
        Me.bt_account.Text = "　アカウント設定"
        Me.bt_account.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_account.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_account.UseVisualStyleBackColor = True
        '
        'bt_setting
        '
        Me.bt_setting.Image = CType(resources.GetObject("bt_setting.Image"), System.Drawing.Image)
        Me.bt_setting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_setting.Location = New System.Drawing.Point(0, 250)
        Me.bt_setting.Name = "bt_setting"
        Me.bt_setting.Size = New System.Drawing.Size(181, 51)
        Me.bt_setting.TabIndex = 4
        Me.bt_setting.Text = "　環境設定"
        Me.bt_setting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_setting.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_setting.UseVisualStyleBackColor = True
        '
        'bt_mini
        '
        Me.bt_mini.Image = CType(resources.GetObject("bt_mini.Image"), System.Drawing.Image)
        Me.bt_mini.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_mini.Location = New System.Drawing.Point(0, 400)
        Me.bt_mini.Name = "bt_mini"
        Me.bt_mini.Size = New System.Drawing.Size(181, 51)
        Me.bt_mini.TabIndex = 5
        Me.bt_mini.Text = "　最小化"
        Me.bt_mini.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_mini.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_mini.UseVisualStyleBackColor = True
        '
        'bt_log
        '
        Me.bt_log.Image = CType(resources.GetObject("bt_log.Image"), System.Drawing.Image)
        Me.bt_log.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_log.Location = New System.Drawing.Point(0, 300)
        Me.bt_log.Name = "bt_log"
        Me.bt_log.Size = New System.Drawing.Size(181, 51)
        Me.bt_log.TabIndex = 5
        Me.bt_log.Text = "　ログ表示"
        Me.bt_log.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_log.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_log.UseVisualStyleBackColor = True
        '
        'bt_close
        '
        Me.bt_close.Image = CType(resources.GetObject("bt_close.Image"), System.Drawing.Image)
        Me.bt_close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_close.Location = New System.Drawing.Point(0, 450)
        Me.bt_close.Name = "bt_close"
        Me.bt_close.Size = New System.Drawing.Size(181, 51)
        Me.bt_close.TabIndex = 5
        Me.bt_close.Text = "　終了"
        Me.bt_close.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_close.UseVisualStyleBackColor = True
        '
        'tb_log
        '
        Me.tb_log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_log.Location = New System.Drawing.Point(0, 31)
        Me.tb_log.Multiline = True
        Me.tb_log.Name = "tb_log"
        Me.tb_log.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tb_log.Size = New System.Drawing.Size(358, 420)
        Me.tb_log.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tb_log)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(184, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(358, 451)
        Me.Panel1.TabIndex = 7
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_openDir, Me.ToolStripSeparator1, Me.bt_decrDay, Me.tb_logDay, Me.bt_incrDay})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(358, 31)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'bt_openDir
        '
        Me.bt_openDir.Image = CType(resources.GetObject("bt_openDir.Image"), System.Drawing.Image)
        Me.bt_openDir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_openDir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_openDir.Name = "bt_openDir"
        Me.bt_openDir.Size = New System.Drawing.Size(108, 28)
        Me.bt_openDir.Text = "保存先を開く"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'bt_decrDay
        '
        Me.bt_decrDay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_decrDay.Image = CType(resources.GetObject("bt_decrDay.Image"), System.Drawing.Image)
        Me.bt_decrDay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_decrDay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_decrDay.Name = "bt_decrDay"
        Me.bt_decrDay.Size = New System.Drawing.Size(28, 28)
        Me.bt_decrDay.Text = "ToolStripButton2"
        '
        'tb_logDay
        '
        Me.tb_logDay.BackColor = System.Drawing.Color.White
        Me.tb_logDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_logDay.Name = "tb_logDay"
        Me.tb_logDay.ReadOnly = True
        Me.tb_logDay.Size = New System.Drawing.Size(100, 31)
        '
        'bt_incrDay
        '
        Me.bt_incrDay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_incrDay.Image = CType(resources.GetObject("bt_incrDay.Image"), System.Drawing.Image)
        Me.bt_incrDay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_incrDay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_incrDay.Name = "bt_incrDay"
        Me.bt_incrDay.Size = New System.Drawing.Size(28, 28)
        Me.bt_incrDay.Text = "ToolStripButton3"
        '
        'bt_login
        '
        Me.bt_login.Image = CType(resources.GetObject("bt_login.Image"), System.Drawing.Image)
        Me.bt_login.Location = New System.Drawing.Point(0, 350)
        Me.bt_login.Name = "bt_login"
        Me.bt_login.Size = New System.Drawing.Size(91, 51)
        Me.bt_login.TabIndex = 8
        Me.bt_login.Text = "　ログイン"
        Me.bt_login.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_login.UseVisualStyleBackColor = True
        '
        'bt_logout
        '
        Me.bt_logout.Enabled = False
        Me.bt_logout.Image = CType(resources.GetObject("bt_logout.Image"), System.Drawing.Image)
        Me.bt_logout.Location = New System.Drawing.Point(90, 350)
        Me.bt_logout.Name = "bt_logout"
        Me.bt_logout.Size = New System.Drawing.Size(91, 51)
        Me.bt_logout.TabIndex = 8
        Me.bt_logout.Text = "ログアウト"
        Me.bt_logout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_logout.UseVisualStyleBackColor = True
        '
        'f_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(180, 500)
        Me.Controls.Add(Me.bt_logout)
        Me.Controls.Add(Me.bt_login)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_log)
        Me.Controls.Add(Me.bt_close)
        Me.Controls.Add(Me.bt_mini)
        Me.Controls.Add(Me.bt_setting)
        Me.Controls.Add(Me.bt_account)
        Me.Controls.Add(Me.bt_dbManag)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.bt_repeater)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f_main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "メインメニュー"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bt_repeater As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents bt_dbManag As System.Windows.Forms.Button
    Friend WithEvents bt_account As System.Windows.Forms.Button
    Friend WithEvents bt_setting As System.Windows.Forms.Button
    Friend WithEvents bt_mini As System.Windows.Forms.Button
    Friend WithEvents bt_log As System.Windows.Forms.Button
    Friend WithEvents bt_close As System.Windows.Forms.Button
    Friend WithEvents tb_log As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents bt_openDir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bt_decrDay As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_logDay As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents bt_incrDay As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_login As System.Windows.Forms.Button
    Friend WithEvents bt_logout As System.Windows.Forms.Button
End Class
