<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_user_add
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_user_add))
        Me.cb_doui = New System.Windows.Forms.CheckBox()
        Me.tb_pass = New System.Windows.Forms.TextBox()
        Me.tb_jyusyo2 = New System.Windows.Forms.TextBox()
        Me.tb_mail = New System.Windows.Forms.TextBox()
        Me.tb_jyusyo1 = New System.Windows.Forms.TextBox()
        Me.tb_tel = New System.Windows.Forms.TextBox()
        Me.tb_zipCode = New System.Windows.Forms.TextBox()
        Me.tb_houjinmei = New System.Windows.Forms.TextBox()
        Me.tb_name = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.bt_userSet = New System.Windows.Forms.Button()
        Me.tab_manager = New System.Windows.Forms.TabControl()
        Me.tbp_accManag = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_rePass = New System.Windows.Forms.TextBox()
        Me.tb_hurigana = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbp_funcManag = New System.Windows.Forms.TabPage()
        Me.dg_funcTable = New System.Windows.Forms.DataGridView()
        Me.機能コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.有効フラグ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.機能名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.開始日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.終了日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.有効 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsb_addAcc = New System.Windows.Forms.ToolStripButton()
        Me.tab_manager.SuspendLayout()
        Me.tbp_accManag.SuspendLayout()
        Me.tbp_funcManag.SuspendLayout()
        CType(Me.dg_funcTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cb_doui
        '
        Me.cb_doui.AutoSize = True
        Me.cb_doui.Location = New System.Drawing.Point(187, 348)
        Me.cb_doui.Name = "cb_doui"
        Me.cb_doui.Size = New System.Drawing.Size(124, 16)
        Me.cb_doui.TabIndex = 10
        Me.cb_doui.Text = "利用規約に同意する"
        Me.cb_doui.UseVisualStyleBackColor = True
        '
        'tb_pass
        '
        Me.tb_pass.Location = New System.Drawing.Point(187, 274)
        Me.tb_pass.Name = "tb_pass"
        Me.tb_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_pass.Size = New System.Drawing.Size(289, 19)
        Me.tb_pass.TabIndex = 8
        '
        'tb_jyusyo2
        '
        Me.tb_jyusyo2.Location = New System.Drawing.Point(187, 199)
        Me.tb_jyusyo2.Name = "tb_jyusyo2"
        Me.tb_jyusyo2.Size = New System.Drawing.Size(289, 19)
        Me.tb_jyusyo2.TabIndex = 5
        '
        'tb_mail
        '
        Me.tb_mail.Location = New System.Drawing.Point(187, 249)
        Me.tb_mail.Name = "tb_mail"
        Me.tb_mail.Size = New System.Drawing.Size(289, 19)
        Me.tb_mail.TabIndex = 7
        '
        'tb_jyusyo1
        '
        Me.tb_jyusyo1.Location = New System.Drawing.Point(187, 174)
        Me.tb_jyusyo1.Name = "tb_jyusyo1"
        Me.tb_jyusyo1.Size = New System.Drawing.Size(289, 19)
        Me.tb_jyusyo1.TabIndex = 4
        '
        'tb_tel
        '
        Me.tb_tel.Location = New System.Drawing.Point(187, 224)
        Me.tb_tel.Name = "tb_tel"
        Me.tb_tel.Size = New System.Drawing.Size(122, 19)
        Me.tb_tel.TabIndex = 6
        '
        'tb_zipCode
        '
        Me.tb_zipCode.Location = New System.Drawing.Point(187, 149)
        Me.tb_zipCode.Name = "tb_zipCode"
        Me.tb_zipCode.Size = New System.Drawing.Size(122, 19)
        Me.tb_zipCode.TabIndex = 3
        '
        'tb_houjinmei
        '
        Me.tb_houjinmei.Location = New System.Drawing.Point(187, 124)
        Me.tb_houjinmei.Name = "tb_houjinmei"
        Me.tb_houjinmei.Size = New System.Drawing.Size(289, 19)
        Me.tb_houjinmei.TabIndex = 2
        '
        'tb_name
        '
        Me.tb_name.Location = New System.Drawing.Point(187, 74)
        Me.tb_name.Name = "tb_name"
        Me.tb_name.Size = New System.Drawing.Size(122, 19)
        Me.tb_name.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(25, 277)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(156, 12)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "パスワード(半角英数4～8文字)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(112, 252)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 12)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "メールアドレス"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(128, 227)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "電話番号"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(88, 202)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 12)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "住所２(番地以降)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(152, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "住所"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(128, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 105
        Me.Label5.Text = "郵便番号"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(315, 227)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(157, 12)
        Me.Label19.TabIndex = 116
        Me.Label19.Text = "例) ○○-○○○○-○○○○"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(315, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 12)
        Me.Label18.TabIndex = 115
        Me.Label18.Text = "例) ○○○-○○○○"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(140, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "法人名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(24, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 12)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "お名前（法人の場合担当者様）"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 12)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "ユーザー登録"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(317, 336)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(124, 39)
        Me.Button6.TabIndex = 139
        Me.Button6.TabStop = False
        Me.Button6.Text = "　利用規約表示"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = True
        '
        'bt_userSet
        '
        Me.bt_userSet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bt_userSet.Image = CType(resources.GetObject("bt_userSet.Image"), System.Drawing.Image)
        Me.bt_userSet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_userSet.Location = New System.Drawing.Point(187, 387)
        Me.bt_userSet.Name = "bt_userSet"
        Me.bt_userSet.Size = New System.Drawing.Size(105, 39)
        Me.bt_userSet.TabIndex = 140
        Me.bt_userSet.TabStop = False
        Me.bt_userSet.Text = "　登　録"
        Me.bt_userSet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_userSet.UseVisualStyleBackColor = True
        '
        'tab_manager
        '
        Me.tab_manager.Controls.Add(Me.tbp_accManag)
        Me.tab_manager.Controls.Add(Me.tbp_funcManag)
        Me.tab_manager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_manager.Location = New System.Drawing.Point(0, 0)
        Me.tab_manager.Name = "tab_manager"
        Me.tab_manager.SelectedIndex = 0
        Me.tab_manager.Size = New System.Drawing.Size(504, 463)
        Me.tab_manager.TabIndex = 141
        Me.tab_manager.TabStop = False
        '
        'tbp_accManag
        '
        Me.tbp_accManag.Controls.Add(Me.Label1)
        Me.tbp_accManag.Controls.Add(Me.bt_userSet)
        Me.tbp_accManag.Controls.Add(Me.Button6)
        Me.tbp_accManag.Controls.Add(Me.Label2)
        Me.tbp_accManag.Controls.Add(Me.cb_doui)
        Me.tbp_accManag.Controls.Add(Me.Label3)
        Me.tbp_accManag.Controls.Add(Me.tb_rePass)
        Me.tbp_accManag.Controls.Add(Me.tb_pass)
        Me.tbp_accManag.Controls.Add(Me.tb_jyusyo2)
        Me.tbp_accManag.Controls.Add(Me.Label4)
        Me.tbp_accManag.Controls.Add(Me.tb_mail)
        Me.tbp_accManag.Controls.Add(Me.Label18)
        Me.tbp_accManag.Controls.Add(Me.tb_jyusyo1)
        Me.tbp_accManag.Controls.Add(Me.Label19)
        Me.tbp_accManag.Controls.Add(Me.tb_tel)
        Me.tbp_accManag.Controls.Add(Me.Label5)
        Me.tbp_accManag.Controls.Add(Me.tb_zipCode)
        Me.tbp_accManag.Controls.Add(Me.Label6)
        Me.tbp_accManag.Controls.Add(Me.tb_houjinmei)
        Me.tbp_accManag.Controls.Add(Me.Label7)
        Me.tbp_accManag.Controls.Add(Me.tb_hurigana)
        Me.tbp_accManag.Controls.Add(Me.Label8)
        Me.tbp_accManag.Controls.Add(Me.tb_name)
        Me.tbp_accManag.Controls.Add(Me.Label11)
        Me.tbp_accManag.Controls.Add(Me.Label9)
        Me.tbp_accManag.Controls.Add(Me.Label17)
        Me.tbp_accManag.Controls.Add(Me.Label12)
        Me.tbp_accManag.Location = New System.Drawing.Point(4, 22)
        Me.tbp_accManag.Name = "tbp_accManag"
        Me.tbp_accManag.Padding = New System.Windows.Forms.Padding(3)
        Me.tbp_accManag.Size = New System.Drawing.Size(496, 437)
        Me.tbp_accManag.TabIndex = 1
        Me.tbp_accManag.Text = "アカウント管理"
        Me.tbp_accManag.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(138, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 12)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "ふりがな"
        '
        'tb_rePass
        '
        Me.tb_rePass.Location = New System.Drawing.Point(187, 299)
        Me.tb_rePass.Name = "tb_rePass"
        Me.tb_rePass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_rePass.Size = New System.Drawing.Size(289, 19)
        Me.tb_rePass.TabIndex = 9
        '
        'tb_hurigana
        '
        Me.tb_hurigana.Location = New System.Drawing.Point(187, 99)
        Me.tb_hurigana.Name = "tb_hurigana"
        Me.tb_hurigana.Size = New System.Drawing.Size(122, 19)
        Me.tb_hurigana.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(93, 302)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 12)
        Me.Label9.TabIndex = 123
        Me.Label9.Text = "パスワード再入力"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(185, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 12)
        Me.Label17.TabIndex = 121
        Me.Label17.Text = "※全て入力必須です"
        '
        'tbp_funcManag
        '
        Me.tbp_funcManag.Controls.Add(Me.dg_funcTable)
        Me.tbp_funcManag.Controls.Add(Me.ToolStrip2)
        Me.tbp_funcManag.Location = New System.Drawing.Point(4, 22)
        Me.tbp_funcManag.Name = "tbp_funcManag"
        Me.tbp_funcManag.Padding = New System.Windows.Forms.Padding(3)
        Me.tbp_funcManag.Size = New System.Drawing.Size(496, 437)
        Me.tbp_funcManag.TabIndex = 0
        Me.tbp_funcManag.Text = "機能管理"
        Me.tbp_funcManag.UseVisualStyleBackColor = True
        '
        'dg_funcTable
        '
        Me.dg_funcTable.AllowUserToAddRows = False
        Me.dg_funcTable.AllowUserToDeleteRows = False
        Me.dg_funcTable.AllowUserToResizeRows = False
        Me.dg_funcTable.BackgroundColor = System.Drawing.Color.White
        Me.dg_funcTable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dg_funcTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_funcTable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.機能コード, Me.有効フラグ, Me.機能名, Me.開始日, Me.終了日, Me.有効})
        Me.dg_funcTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_funcTable.Location = New System.Drawing.Point(3, 34)
        Me.dg_funcTable.Name = "dg_funcTable"
        Me.dg_funcTable.ReadOnly = True
        Me.dg_funcTable.RowHeadersVisible = False
        Me.dg_funcTable.RowTemplate.Height = 21
        Me.dg_funcTable.Size = New System.Drawing.Size(490, 400)
        Me.dg_funcTable.TabIndex = 10
        '
        '機能コード
        '
        Me.機能コード.HeaderText = "機能コード"
        Me.機能コード.Name = "機能コード"
        Me.機能コード.ReadOnly = True
        Me.機能コード.Visible = False
        '
        '有効フラグ
        '
        Me.有効フラグ.HeaderText = "有効フラグ"
        Me.有効フラグ.Name = "有効フラグ"
        Me.有効フラグ.ReadOnly = True
        Me.有効フラグ.Visible = False
        '
        '機能名
        '
        Me.機能名.HeaderText = "機能名"
        Me.機能名.Name = "機能名"
        Me.機能名.ReadOnly = True
        Me.機能名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.機能名.Width = 170
        '
        '開始日
        '
        Me.開始日.HeaderText = "開始日"
        Me.開始日.Name = "開始日"
        Me.開始日.ReadOnly = True
        Me.開始日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.開始日.Width = 110
        '
        '終了日
        '
        Me.終了日.HeaderText = "終了日"
        Me.終了日.Name = "終了日"
        Me.終了日.ReadOnly = True
        Me.終了日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.終了日.Width = 110
        '
        '有効
        '
        Me.有効.HeaderText = "状態"
        Me.有効.Name = "有効"
        Me.有効.ReadOnly = True
        Me.有効.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.有効.Width = 60
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb_addAcc})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(490, 31)
        Me.ToolStrip2.TabIndex = 11
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsb_addAcc
        '
        Me.tsb_addAcc.Image = CType(resources.GetObject("tsb_addAcc.Image"), System.Drawing.Image)
        Me.tsb_addAcc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsb_addAcc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb_addAcc.Name = "tsb_addAcc"
        Me.tsb_addAcc.Size = New System.Drawing.Size(120, 28)
        Me.tsb_addAcc.Text = "ライセンス追加"
        '
        'f_user_add
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(504, 463)
        Me.Controls.Add(Me.tab_manager)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "f_user_add"
        Me.Text = "アカウント登録"
        Me.tab_manager.ResumeLayout(False)
        Me.tbp_accManag.ResumeLayout(False)
        Me.tbp_accManag.PerformLayout()
        Me.tbp_funcManag.ResumeLayout(False)
        Me.tbp_funcManag.PerformLayout()
        CType(Me.dg_funcTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cb_doui As System.Windows.Forms.CheckBox
    Friend WithEvents tb_pass As System.Windows.Forms.TextBox
    Friend WithEvents tb_jyusyo2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_mail As System.Windows.Forms.TextBox
    Friend WithEvents tb_jyusyo1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_tel As System.Windows.Forms.TextBox
    Friend WithEvents tb_zipCode As System.Windows.Forms.TextBox
    Friend WithEvents tb_houjinmei As System.Windows.Forms.TextBox
    Friend WithEvents tb_name As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents bt_userSet As System.Windows.Forms.Button
    Friend WithEvents tab_manager As System.Windows.Forms.TabControl
    Friend WithEvents tbp_funcManag As System.Windows.Forms.TabPage
    Friend WithEvents tbp_accManag As System.Windows.Forms.TabPage
    Friend WithEvents dg_funcTable As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsb_addAcc As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_rePass As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents 機能コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 有効フラグ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 機能名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 開始日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 終了日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 有効 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_hurigana As System.Windows.Forms.TextBox
End Class
