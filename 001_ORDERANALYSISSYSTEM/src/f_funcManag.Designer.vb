<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_funcManag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_funcManag))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cb_addFuncSelect = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tb_kupon = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.cb_spanSelect = New System.Windows.Forms.ComboBox()
        Me.dg_reding = New System.Windows.Forms.DataGridView()
        Me.適用 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.単価 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.単位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.bt_add = New System.Windows.Forms.Button()
        Me.bt_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.la_kuponCont = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg_reding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "追加機能選択"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(16, 23)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'cb_addFuncSelect
        '
        Me.cb_addFuncSelect.FormattingEnabled = True
        Me.cb_addFuncSelect.Location = New System.Drawing.Point(43, 38)
        Me.cb_addFuncSelect.Name = "cb_addFuncSelect"
        Me.cb_addFuncSelect.Size = New System.Drawing.Size(283, 20)
        Me.cb_addFuncSelect.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "契約期間選択"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'tb_kupon
        '
        Me.tb_kupon.Location = New System.Drawing.Point(43, 119)
        Me.tb_kupon.Name = "tb_kupon"
        Me.tb_kupon.Size = New System.Drawing.Size(283, 19)
        Me.tb_kupon.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(41, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "コード　(分かる場合は入力して下さい)"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 104)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'cb_spanSelect
        '
        Me.cb_spanSelect.FormattingEnabled = True
        Me.cb_spanSelect.Items.AddRange(New Object() {"1ヶ月", "3ヶ月", "6ヶ月", "1年", "2年"})
        Me.cb_spanSelect.Location = New System.Drawing.Point(43, 79)
        Me.cb_spanSelect.Name = "cb_spanSelect"
        Me.cb_spanSelect.Size = New System.Drawing.Size(283, 20)
        Me.cb_spanSelect.TabIndex = 9
        '
        'dg_reding
        '
        Me.dg_reding.AllowUserToAddRows = False
        Me.dg_reding.AllowUserToDeleteRows = False
        Me.dg_reding.AllowUserToResizeRows = False
        Me.dg_reding.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_reding.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dg_reding.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_reding.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.適用, Me.単価, Me.数量, Me.単位, Me.金額})
        Me.dg_reding.Location = New System.Drawing.Point(16, 195)
        Me.dg_reding.Name = "dg_reding"
        Me.dg_reding.ReadOnly = True
        Me.dg_reding.RowHeadersVisible = False
        Me.dg_reding.RowTemplate.Height = 21
        Me.dg_reding.Size = New System.Drawing.Size(521, 185)
        Me.dg_reding.TabIndex = 16
        '
        '適用
        '
        Me.適用.HeaderText = "適       　 用"
        Me.適用.Name = "適用"
        Me.適用.ReadOnly = True
        Me.適用.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.適用.Width = 235
        '
        '単価
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.単価.DefaultCellStyle = DataGridViewCellStyle2
        Me.単価.HeaderText = "単　価"
        Me.単価.Name = "単価"
        Me.単価.ReadOnly = True
        Me.単価.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.単価.Width = 60
        '
        '数量
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.数量.DefaultCellStyle = DataGridViewCellStyle3
        Me.数量.HeaderText = "数　量"
        Me.数量.Name = "数量"
        Me.数量.ReadOnly = True
        Me.数量.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.数量.Width = 60
        '
        '単位
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.単位.DefaultCellStyle = DataGridViewCellStyle4
        Me.単位.HeaderText = "単　位"
        Me.単位.Name = "単位"
        Me.単位.ReadOnly = True
        Me.単位.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.単位.Width = 60
        '
        '金額
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.金額.DefaultCellStyle = DataGridViewCellStyle5
        Me.金額.HeaderText = "金　　額"
        Me.金額.Name = "金額"
        Me.金額.ReadOnly = True
        Me.金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(41, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "明細"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(16, 177)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 17
        Me.PictureBox4.TabStop = False
        '
        'bt_add
        '
        Me.bt_add.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bt_add.Image = CType(resources.GetObject("bt_add.Image"), System.Drawing.Image)
        Me.bt_add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_add.Location = New System.Drawing.Point(417, 403)
        Me.bt_add.Name = "bt_add"
        Me.bt_add.Size = New System.Drawing.Size(120, 39)
        Me.bt_add.TabIndex = 19
        Me.bt_add.Text = "　ライセンス追加"
        Me.bt_add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_add.UseVisualStyleBackColor = True
        '
        'bt_cancel
        '
        Me.bt_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bt_cancel.Image = CType(resources.GetObject("bt_cancel.Image"), System.Drawing.Image)
        Me.bt_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_cancel.Location = New System.Drawing.Point(291, 403)
        Me.bt_cancel.Name = "bt_cancel"
        Me.bt_cancel.Size = New System.Drawing.Size(120, 39)
        Me.bt_cancel.TabIndex = 19
        Me.bt_cancel.Text = "　キャンセル"
        Me.bt_cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 468)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(521, 94)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "連絡・お問い合わせ先"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(99, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(327, 60)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "株式会社 サンプルシステム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "東京都千代田区見本町1-1　見本ビル1階" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TEL:000-0000-0000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "URL:http://www.sample-system.example/　MAIL:support@sample-system.example"
        '
        'la_kuponCont
        '
        Me.la_kuponCont.AutoSize = True
        Me.la_kuponCont.Location = New System.Drawing.Point(50, 141)
        Me.la_kuponCont.Name = "la_kuponCont"
        Me.la_kuponCont.Size = New System.Drawing.Size(0, 12)
        Me.la_kuponCont.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(454, 383)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 12)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "価格は税込です"
        '
        'f_funcManag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(552, 574)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.la_kuponCont)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bt_cancel)
        Me.Controls.Add(Me.bt_add)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.dg_reding)
        Me.Controls.Add(Me.tb_kupon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cb_spanSelect)
        Me.Controls.Add(Me.cb_addFuncSelect)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f_funcManag"
        Me.ShowInTaskbar = False
        Me.Text = "ライセンス追加"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg_reding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents cb_addFuncSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tb_kupon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cb_spanSelect As System.Windows.Forms.ComboBox
    Friend WithEvents dg_reding As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents bt_add As System.Windows.Forms.Button
    Friend WithEvents bt_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents la_kuponCont As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 適用 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 単価 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 単位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
