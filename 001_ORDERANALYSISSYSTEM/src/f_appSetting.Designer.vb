<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_appSetting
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_appSetting))
        Me.tbc_Setting = New System.Windows.Forms.TabControl()
        Me.tbp_mallSetting = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.bt_addMall = New System.Windows.Forms.ToolStripButton()
        Me.bt_delMall = New System.Windows.Forms.ToolStripButton()
        Me.T_モールマスタDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_モールマスタBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet = New ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet()
        Me.tb_mallName = New System.Windows.Forms.TextBox()
        Me.C_モール種類コードTextBox = New System.Windows.Forms.TextBox()
        Me.C_店舗名TextBox = New System.Windows.Forms.TextBox()
        Me.C_モール管理名TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.C_モールコードTextBox = New System.Windows.Forms.TextBox()
        Me.tbp_resvMailSetting = New System.Windows.Forms.TabPage()
        Me.rb_isManualMailUse = New System.Windows.Forms.RadioButton()
        Me.rb_isPrivenoMailUse = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tb_privenoMailAdrr = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_mailResvSpan_minute = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.C_受信ポートTextBox = New System.Windows.Forms.TextBox()
        Me.T_メールアドレスマスタBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.C_パスワードTextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.C_アカウントTextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.C_POPサーバーTextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.C_POP_APOPフラグCheckBox = New System.Windows.Forms.CheckBox()
        Me.C_POP_SSlフラグCheckBox = New System.Windows.Forms.CheckBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.bt_resvTest = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cb_isErrRepToBender = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb_isErrRep_allDate = New System.Windows.Forms.RadioButton()
        Me.rb_isErrRep_mainDate = New System.Windows.Forms.RadioButton()
        Me.cb_isErrRep = New System.Windows.Forms.CheckBox()
        Me.tbp_sendMailSetting = New System.Windows.Forms.TabPage()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.T_モールマスタTableAdapter = New ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters.t_モールマスタTableAdapter()
        Me.TableAdapterManager = New ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters.TableAdapterManager()
        Me.T_メールアドレスマスタTableAdapter = New ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters.t_メールアドレスマスタTableAdapter()
        Me.tbc_Setting.SuspendLayout()
        Me.tbp_mallSetting.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.T_モールマスタDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_モールマスタBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbp_resvMailSetting.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.tb_mailResvSpan_minute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_メールアドレスマスタBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tbp_sendMailSetting.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbc_Setting
        '
        Me.tbc_Setting.Controls.Add(Me.tbp_mallSetting)
        Me.tbc_Setting.Controls.Add(Me.tbp_resvMailSetting)
        Me.tbc_Setting.Controls.Add(Me.tbp_sendMailSetting)
        Me.tbc_Setting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbc_Setting.Location = New System.Drawing.Point(0, 0)
        Me.tbc_Setting.Name = "tbc_Setting"
        Me.tbc_Setting.SelectedIndex = 0
        Me.tbc_Setting.Size = New System.Drawing.Size(603, 608)
        Me.tbc_Setting.TabIndex = 0
        '
        'tbp_mallSetting
        '
        Me.tbp_mallSetting.AutoScroll = True
        Me.tbp_mallSetting.Controls.Add(Me.ToolStrip1)
        Me.tbp_mallSetting.Controls.Add(Me.T_モールマスタDataGridView)
        Me.tbp_mallSetting.Controls.Add(Me.tb_mallName)
        Me.tbp_mallSetting.Controls.Add(Me.C_モール種類コードTextBox)
        Me.tbp_mallSetting.Controls.Add(Me.C_店舗名TextBox)
        Me.tbp_mallSetting.Controls.Add(Me.C_モール管理名TextBox)
        Me.tbp_mallSetting.Controls.Add(Me.Label3)
        Me.tbp_mallSetting.Controls.Add(Me.PictureBox2)
        Me.tbp_mallSetting.Controls.Add(Me.Label2)
        Me.tbp_mallSetting.Controls.Add(Me.PictureBox1)
        Me.tbp_mallSetting.Controls.Add(Me.Label1)
        Me.tbp_mallSetting.Controls.Add(Me.PictureBox3)
        Me.tbp_mallSetting.Controls.Add(Me.C_モールコードTextBox)
        Me.tbp_mallSetting.Location = New System.Drawing.Point(4, 22)
        Me.tbp_mallSetting.Name = "tbp_mallSetting"
        Me.tbp_mallSetting.Size = New System.Drawing.Size(595, 582)
        Me.tbp_mallSetting.TabIndex = 1
        Me.tbp_mallSetting.Text = "モール設定"
        Me.tbp_mallSetting.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_addMall, Me.bt_delMall})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(595, 31)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'bt_addMall
        '
        Me.bt_addMall.Image = CType(resources.GetObject("bt_addMall.Image"), System.Drawing.Image)
        Me.bt_addMall.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_addMall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_addMall.Name = "bt_addMall"
        Me.bt_addMall.Size = New System.Drawing.Size(84, 28)
        Me.bt_addMall.Text = "店舗追加"
        '
        'bt_delMall
        '
        Me.bt_delMall.Image = CType(resources.GetObject("bt_delMall.Image"), System.Drawing.Image)
        Me.bt_delMall.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_delMall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_delMall.Name = "bt_delMall"
        Me.bt_delMall.Size = New System.Drawing.Size(84, 28)
        Me.bt_delMall.Text = "店舗削除"
        '
        'T_モールマスタDataGridView
        '
        Me.T_モールマスタDataGridView.AllowUserToAddRows = False
        Me.T_モールマスタDataGridView.AllowUserToDeleteRows = False
        Me.T_モールマスタDataGridView.AllowUserToResizeColumns = False
        Me.T_モールマスタDataGridView.AllowUserToResizeRows = False
        Me.T_モールマスタDataGridView.AutoGenerateColumns = False
        Me.T_モールマスタDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.T_モールマスタDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.T_モールマスタDataGridView.ColumnHeadersVisible = False
        Me.T_モールマスタDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.T_モールマスタDataGridView.DataSource = Me.T_モールマスタBindingSource
        Me.T_モールマスタDataGridView.Location = New System.Drawing.Point(3, 35)
        Me.T_モールマスタDataGridView.MultiSelect = False
        Me.T_モールマスタDataGridView.Name = "T_モールマスタDataGridView"
        Me.T_モールマスタDataGridView.ReadOnly = True
        Me.T_モールマスタDataGridView.RowHeadersVisible = False
        Me.T_モールマスタDataGridView.RowTemplate.Height = 21
        Me.T_モールマスタDataGridView.Size = New System.Drawing.Size(268, 544)
        Me.T_モールマスタDataGridView.TabIndex = 14
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "c_モールコード"
        Me.DataGridViewTextBoxColumn1.HeaderText = "c_モールコード"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "c_モール管理名"
        Me.DataGridViewTextBoxColumn2.HeaderText = "c_モール管理名"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 240
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "c_店舗名"
        Me.DataGridViewTextBoxColumn3.HeaderText = "c_店舗名"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "c_モール種類コード"
        Me.DataGridViewTextBoxColumn4.HeaderText = "c_モール種類コード"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'T_モールマスタBindingSource
        '
        Me.T_モールマスタBindingSource.DataMember = "t_モールマスタ"
        Me.T_モールマスタBindingSource.DataSource = Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
        '
        'ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
        '
        Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.DataSetName = "ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet"
        Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tb_mallName
        '
        Me.tb_mallName.Location = New System.Drawing.Point(304, 130)
        Me.tb_mallName.Name = "tb_mallName"
        Me.tb_mallName.Size = New System.Drawing.Size(283, 19)
        Me.tb_mallName.TabIndex = 14
        '
        'C_モール種類コードTextBox
        '
        Me.C_モール種類コードTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_モールマスタBindingSource, "c_モール種類コード", True))
        Me.C_モール種類コードTextBox.Location = New System.Drawing.Point(304, 130)
        Me.C_モール種類コードTextBox.Name = "C_モール種類コードTextBox"
        Me.C_モール種類コードTextBox.Size = New System.Drawing.Size(283, 19)
        Me.C_モール種類コードTextBox.TabIndex = 13
        '
        'C_店舗名TextBox
        '
        Me.C_店舗名TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_モールマスタBindingSource, "c_店舗名", True))
        Me.C_店舗名TextBox.Location = New System.Drawing.Point(304, 90)
        Me.C_店舗名TextBox.Name = "C_店舗名TextBox"
        Me.C_店舗名TextBox.Size = New System.Drawing.Size(283, 19)
        Me.C_店舗名TextBox.TabIndex = 12
        '
        'C_モール管理名TextBox
        '
        Me.C_モール管理名TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_モールマスタBindingSource, "c_モール管理名", True))
        Me.C_モール管理名TextBox.Location = New System.Drawing.Point(304, 50)
        Me.C_モール管理名TextBox.Name = "C_モール管理名TextBox"
        Me.C_モール管理名TextBox.Size = New System.Drawing.Size(283, 19)
        Me.C_モール管理名TextBox.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(302, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "モール"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(277, 115)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(302, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "店舗名　(自動返信メールに記載される店舗名)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(277, 75)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(302, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "店舗管理名"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(277, 35)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'C_モールコードTextBox
        '
        Me.C_モールコードTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_モールマスタBindingSource, "c_モールコード", True))
        Me.C_モールコードTextBox.Location = New System.Drawing.Point(162, 43)
        Me.C_モールコードTextBox.Name = "C_モールコードTextBox"
        Me.C_モールコードTextBox.Size = New System.Drawing.Size(100, 19)
        Me.C_モールコードTextBox.TabIndex = 15
        '
        'tbp_resvMailSetting
        '
        Me.tbp_resvMailSetting.AutoScroll = True
        Me.tbp_resvMailSetting.Controls.Add(Me.rb_isManualMailUse)
        Me.tbp_resvMailSetting.Controls.Add(Me.rb_isPrivenoMailUse)
        Me.tbp_resvMailSetting.Controls.Add(Me.GroupBox5)
        Me.tbp_resvMailSetting.Controls.Add(Me.GroupBox3)
        Me.tbp_resvMailSetting.Controls.Add(Me.GroupBox1)
        Me.tbp_resvMailSetting.Location = New System.Drawing.Point(4, 22)
        Me.tbp_resvMailSetting.Name = "tbp_resvMailSetting"
        Me.tbp_resvMailSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tbp_resvMailSetting.Size = New System.Drawing.Size(595, 582)
        Me.tbp_resvMailSetting.TabIndex = 0
        Me.tbp_resvMailSetting.Text = "メール受信設定"
        Me.tbp_resvMailSetting.UseVisualStyleBackColor = True
        '
        'rb_isManualMailUse
        '
        Me.rb_isManualMailUse.AutoSize = True
        Me.rb_isManualMailUse.Location = New System.Drawing.Point(16, 107)
        Me.rb_isManualMailUse.Name = "rb_isManualMailUse"
        Me.rb_isManualMailUse.Size = New System.Drawing.Size(14, 13)
        Me.rb_isManualMailUse.TabIndex = 29
        Me.rb_isManualMailUse.UseVisualStyleBackColor = True
        '
        'rb_isPrivenoMailUse
        '
        Me.rb_isPrivenoMailUse.AutoSize = True
        Me.rb_isPrivenoMailUse.Checked = True
        Me.rb_isPrivenoMailUse.Location = New System.Drawing.Point(16, 8)
        Me.rb_isPrivenoMailUse.Name = "rb_isPrivenoMailUse"
        Me.rb_isPrivenoMailUse.Size = New System.Drawing.Size(14, 13)
        Me.rb_isPrivenoMailUse.TabIndex = 28
        Me.rb_isPrivenoMailUse.TabStop = True
        Me.rb_isPrivenoMailUse.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox13)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.tb_privenoMailAdrr)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(579, 90)
        Me.GroupBox5.TabIndex = 27
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "　　発行されたメールアドレスを使用する"
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(24, 43)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 10
        Me.PictureBox13.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(49, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 12)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "発行されたメールアドレス"
        '
        'tb_privenoMailAdrr
        '
        Me.tb_privenoMailAdrr.Location = New System.Drawing.Point(51, 58)
        Me.tb_privenoMailAdrr.Name = "tb_privenoMailAdrr"
        Me.tb_privenoMailAdrr.ReadOnly = True
        Me.tb_privenoMailAdrr.Size = New System.Drawing.Size(275, 19)
        Me.tb_privenoMailAdrr.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(256, 12)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "下記のメールアドレスに、メールを転送してください"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.tb_mailResvSpan_minute)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.C_受信ポートTextBox)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.C_パスワードTextBox)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.C_アカウントTextBox)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.C_POPサーバーTextBox)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.PictureBox12)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.bt_resvTest)
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 108)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(579, 323)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "　　受信メールを手動で設定する"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(206, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "現在POP３サーバーのみ指定可能です"
        '
        'tb_mailResvSpan_minute
        '
        Me.tb_mailResvSpan_minute.Location = New System.Drawing.Point(51, 187)
        Me.tb_mailResvSpan_minute.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.tb_mailResvSpan_minute.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tb_mailResvSpan_minute.Name = "tb_mailResvSpan_minute"
        Me.tb_mailResvSpan_minute.Size = New System.Drawing.Size(202, 19)
        Me.tb_mailResvSpan_minute.TabIndex = 25
        Me.tb_mailResvSpan_minute.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(24, 55)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 5
        Me.PictureBox4.TabStop = False
        '
        'C_受信ポートTextBox
        '
        Me.C_受信ポートTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_メールアドレスマスタBindingSource, "c_受信ポート", True))
        Me.C_受信ポートTextBox.Location = New System.Drawing.Point(51, 224)
        Me.C_受信ポートTextBox.Name = "C_受信ポートTextBox"
        Me.C_受信ポートTextBox.Size = New System.Drawing.Size(275, 19)
        Me.C_受信ポートTextBox.TabIndex = 24
        '
        'T_メールアドレスマスタBindingSource
        '
        Me.T_メールアドレスマスタBindingSource.DataMember = "t_メールアドレスマスタ"
        Me.T_メールアドレスマスタBindingSource.DataSource = Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(49, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "サーバーアドレス"
        '
        'C_パスワードTextBox
        '
        Me.C_パスワードTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_メールアドレスマスタBindingSource, "c_パスワード", True))
        Me.C_パスワードTextBox.Location = New System.Drawing.Point(51, 150)
        Me.C_パスワードTextBox.Name = "C_パスワードTextBox"
        Me.C_パスワードTextBox.Size = New System.Drawing.Size(275, 19)
        Me.C_パスワードTextBox.TabIndex = 23
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(24, 95)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 5
        Me.PictureBox5.TabStop = False
        '
        'C_アカウントTextBox
        '
        Me.C_アカウントTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_メールアドレスマスタBindingSource, "c_アカウント", True))
        Me.C_アカウントTextBox.Location = New System.Drawing.Point(51, 110)
        Me.C_アカウントTextBox.Name = "C_アカウントTextBox"
        Me.C_アカウントTextBox.Size = New System.Drawing.Size(275, 19)
        Me.C_アカウントTextBox.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(49, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "アカウント"
        '
        'C_POPサーバーTextBox
        '
        Me.C_POPサーバーTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_メールアドレスマスタBindingSource, "c_POPサーバー", True))
        Me.C_POPサーバーTextBox.Location = New System.Drawing.Point(51, 70)
        Me.C_POPサーバーTextBox.Name = "C_POPサーバーTextBox"
        Me.C_POPサーバーTextBox.Size = New System.Drawing.Size(275, 19)
        Me.C_POPサーバーTextBox.TabIndex = 21
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(24, 135)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(259, 190)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 12)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "分(1～1440)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(49, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "パスワード"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.C_POP_APOPフラグCheckBox)
        Me.GroupBox4.Controls.Add(Me.C_POP_SSlフラグCheckBox)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(51, 249)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(275, 65)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "オプション"
        '
        'C_POP_APOPフラグCheckBox
        '
        Me.C_POP_APOPフラグCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.T_メールアドレスマスタBindingSource, "c_POP_APOPフラグ", True))
        Me.C_POP_APOPフラグCheckBox.Location = New System.Drawing.Point(16, 38)
        Me.C_POP_APOPフラグCheckBox.Name = "C_POP_APOPフラグCheckBox"
        Me.C_POP_APOPフラグCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.C_POP_APOPフラグCheckBox.TabIndex = 26
        Me.C_POP_APOPフラグCheckBox.Text = "apopサーバー"
        Me.C_POP_APOPフラグCheckBox.UseVisualStyleBackColor = True
        '
        'C_POP_SSlフラグCheckBox
        '
        Me.C_POP_SSlフラグCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.T_メールアドレスマスタBindingSource, "c_POP_SSlフラグ", True))
        Me.C_POP_SSlフラグCheckBox.Location = New System.Drawing.Point(16, 16)
        Me.C_POP_SSlフラグCheckBox.Name = "C_POP_SSlフラグCheckBox"
        Me.C_POP_SSlフラグCheckBox.Size = New System.Drawing.Size(185, 24)
        Me.C_POP_SSlフラグCheckBox.TabIndex = 25
        Me.C_POP_SSlフラグCheckBox.Text = "暗号化された接続(SSL)が必要"
        Me.C_POP_SSlフラグCheckBox.UseVisualStyleBackColor = True
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(24, 172)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 5
        Me.PictureBox12.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(49, 172)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 12)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "メール受信間隔"
        '
        'bt_resvTest
        '
        Me.bt_resvTest.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bt_resvTest.Image = CType(resources.GetObject("bt_resvTest.Image"), System.Drawing.Image)
        Me.bt_resvTest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_resvTest.Location = New System.Drawing.Point(468, 18)
        Me.bt_resvTest.Name = "bt_resvTest"
        Me.bt_resvTest.Size = New System.Drawing.Size(105, 39)
        Me.bt_resvTest.TabIndex = 11
        Me.bt_resvTest.Text = "　受信テスト"
        Me.bt_resvTest.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_resvTest.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(24, 209)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 5
        Me.PictureBox7.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(49, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 12)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "ポート"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_isErrRepToBender)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.cb_isErrRep)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 437)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(579, 139)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "メール解析オプション"
        '
        'cb_isErrRepToBender
        '
        Me.cb_isErrRepToBender.AutoSize = True
        Me.cb_isErrRepToBender.Location = New System.Drawing.Point(62, 116)
        Me.cb_isErrRepToBender.Name = "cb_isErrRepToBender"
        Me.cb_isErrRepToBender.Size = New System.Drawing.Size(224, 16)
        Me.cb_isErrRepToBender.TabIndex = 3
        Me.cb_isErrRepToBender.Text = "取得に失敗したデータを開発元に通知する"
        Me.cb_isErrRepToBender.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb_isErrRep_allDate)
        Me.GroupBox2.Controls.Add(Me.rb_isErrRep_mainDate)
        Me.GroupBox2.Location = New System.Drawing.Point(44, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(275, 65)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "メール情報"
        '
        'rb_isErrRep_allDate
        '
        Me.rb_isErrRep_allDate.AutoSize = True
        Me.rb_isErrRep_allDate.Location = New System.Drawing.Point(18, 40)
        Me.rb_isErrRep_allDate.Name = "rb_isErrRep_allDate"
        Me.rb_isErrRep_allDate.Size = New System.Drawing.Size(204, 16)
        Me.rb_isErrRep_allDate.TabIndex = 0
        Me.rb_isErrRep_allDate.TabStop = True
        Me.rb_isErrRep_allDate.Text = "情報が一部でも取得できなかった場合"
        Me.rb_isErrRep_allDate.UseVisualStyleBackColor = True
        '
        'rb_isErrRep_mainDate
        '
        Me.rb_isErrRep_mainDate.AutoSize = True
        Me.rb_isErrRep_mainDate.Checked = True
        Me.rb_isErrRep_mainDate.Location = New System.Drawing.Point(18, 18)
        Me.rb_isErrRep_mainDate.Name = "rb_isErrRep_mainDate"
        Me.rb_isErrRep_mainDate.Size = New System.Drawing.Size(195, 16)
        Me.rb_isErrRep_mainDate.TabIndex = 0
        Me.rb_isErrRep_mainDate.TabStop = True
        Me.rb_isErrRep_mainDate.Text = "主要な情報が取得できなかった場合"
        Me.rb_isErrRep_mainDate.UseVisualStyleBackColor = True
        '
        'cb_isErrRep
        '
        Me.cb_isErrRep.AutoSize = True
        Me.cb_isErrRep.Checked = True
        Me.cb_isErrRep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_isErrRep.Location = New System.Drawing.Point(17, 23)
        Me.cb_isErrRep.Name = "cb_isErrRep"
        Me.cb_isErrRep.Size = New System.Drawing.Size(176, 16)
        Me.cb_isErrRep.TabIndex = 0
        Me.cb_isErrRep.Text = "解析に失敗した場合は通知する"
        Me.cb_isErrRep.UseVisualStyleBackColor = True
        '
        'tbp_sendMailSetting
        '
        Me.tbp_sendMailSetting.Controls.Add(Me.TextBox8)
        Me.tbp_sendMailSetting.Controls.Add(Me.TextBox9)
        Me.tbp_sendMailSetting.Controls.Add(Me.TextBox10)
        Me.tbp_sendMailSetting.Controls.Add(Me.TextBox11)
        Me.tbp_sendMailSetting.Controls.Add(Me.Label10)
        Me.tbp_sendMailSetting.Controls.Add(Me.PictureBox8)
        Me.tbp_sendMailSetting.Controls.Add(Me.Label11)
        Me.tbp_sendMailSetting.Controls.Add(Me.PictureBox9)
        Me.tbp_sendMailSetting.Controls.Add(Me.Label12)
        Me.tbp_sendMailSetting.Controls.Add(Me.PictureBox10)
        Me.tbp_sendMailSetting.Controls.Add(Me.Label13)
        Me.tbp_sendMailSetting.Controls.Add(Me.PictureBox11)
        Me.tbp_sendMailSetting.Controls.Add(Me.DataGridView2)
        Me.tbp_sendMailSetting.Controls.Add(Me.Label9)
        Me.tbp_sendMailSetting.Controls.Add(Me.ToolStrip2)
        Me.tbp_sendMailSetting.Location = New System.Drawing.Point(4, 22)
        Me.tbp_sendMailSetting.Name = "tbp_sendMailSetting"
        Me.tbp_sendMailSetting.Size = New System.Drawing.Size(595, 582)
        Me.tbp_sendMailSetting.TabIndex = 2
        Me.tbp_sendMailSetting.Text = "送信アドレス設定"
        Me.tbp_sendMailSetting.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(306, 194)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(275, 19)
        Me.TextBox8.TabIndex = 18
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(306, 154)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(275, 19)
        Me.TextBox9.TabIndex = 21
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(306, 114)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(275, 19)
        Me.TextBox10.TabIndex = 20
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(306, 74)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(275, 19)
        Me.TextBox11.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(304, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "ポート"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(279, 179)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 13
        Me.PictureBox8.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(304, 139)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "パスワード"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(279, 139)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 11
        Me.PictureBox9.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(304, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 12)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "アカウント"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(279, 99)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 12
        Me.PictureBox10.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(304, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 12)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "サーバーアドレス"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(279, 59)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = False
        '
        'DataGridView2
        '
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(3, 35)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowTemplate.Height = 21
        Me.DataGridView2.Size = New System.Drawing.Size(268, 544)
        Me.DataGridView2.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(277, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(232, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "現在SMTP認証サーバーのみ登録可能です"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(595, 31)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(108, 28)
        Me.ToolStripButton3.Text = "アドレス追加"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(108, 28)
        Me.ToolStripButton4.Text = "アドレス削除"
        '
        'T_モールマスタTableAdapter
        '
        Me.T_モールマスタTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.t_メールアドレスマスタTableAdapter = Nothing
        Me.TableAdapterManager.t_メールマスタTableAdapter = Nothing
        Me.TableAdapterManager.t_メール履歴TableAdapter = Nothing
        Me.TableAdapterManager.t_メール条件情報TableAdapter = Nothing
        Me.TableAdapterManager.t_モールマスタTableAdapter = Me.T_モールマスタTableAdapter
        Me.TableAdapterManager.t_取得失敗メール情報TableAdapter = Nothing
        Me.TableAdapterManager.t_商品マスタTableAdapter = Nothing
        Me.TableAdapterManager.t_注文情報TableAdapter = Nothing
        Me.TableAdapterManager.t_注文者情報TableAdapter = Nothing
        Me.TableAdapterManager.t_注文詳細TableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'T_メールアドレスマスタTableAdapter
        '
        Me.T_メールアドレスマスタTableAdapter.ClearBeforeFill = True
        '
        'f_appSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 608)
        Me.Controls.Add(Me.tbc_Setting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "f_appSetting"
        Me.Text = "環境設定"
        Me.tbc_Setting.ResumeLayout(False)
        Me.tbp_mallSetting.ResumeLayout(False)
        Me.tbp_mallSetting.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.T_モールマスタDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_モールマスタBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbp_resvMailSetting.ResumeLayout(False)
        Me.tbp_resvMailSetting.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.tb_mailResvSpan_minute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_メールアドレスマスタBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tbp_sendMailSetting.ResumeLayout(False)
        Me.tbp_sendMailSetting.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbc_Setting As System.Windows.Forms.TabControl
    Friend WithEvents tbp_resvMailSetting As System.Windows.Forms.TabPage
    Friend WithEvents tbp_mallSetting As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents bt_addMall As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_delMall As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents bt_resvTest As System.Windows.Forms.Button
    Friend WithEvents tbp_sendMailSetting As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_isErrRep_allDate As System.Windows.Forms.RadioButton
    Friend WithEvents rb_isErrRep_mainDate As System.Windows.Forms.RadioButton
    Friend WithEvents cb_isErrRepToBender As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet As ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
    Friend WithEvents T_モールマスタBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_モールマスタTableAdapter As ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters.t_モールマスタTableAdapter
    Friend WithEvents TableAdapterManager As ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters.TableAdapterManager
    Friend WithEvents C_モール種類コードTextBox As System.Windows.Forms.TextBox
    Friend WithEvents C_店舗名TextBox As System.Windows.Forms.TextBox
    Friend WithEvents C_モール管理名TextBox As System.Windows.Forms.TextBox
    Friend WithEvents tb_mallName As System.Windows.Forms.TextBox
    Friend WithEvents T_モールマスタDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C_モールコードTextBox As System.Windows.Forms.TextBox
    Friend WithEvents T_メールアドレスマスタBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_メールアドレスマスタTableAdapter As ORDER_ANALYSIS_SYSTEM.ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters.t_メールアドレスマスタTableAdapter
    Friend WithEvents C_パスワードTextBox As System.Windows.Forms.TextBox
    Friend WithEvents C_アカウントTextBox As System.Windows.Forms.TextBox
    Friend WithEvents C_POPサーバーTextBox As System.Windows.Forms.TextBox
    Friend WithEvents C_受信ポートTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cb_isErrRep As System.Windows.Forms.CheckBox
    Friend WithEvents C_POP_APOPフラグCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents C_POP_SSlフラグCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents tb_mailResvSpan_minute As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_isManualMailUse As System.Windows.Forms.RadioButton
    Friend WithEvents rb_isPrivenoMailUse As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tb_privenoMailAdrr As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
