Partial Class f_Repeater
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Repeater))
        ChartArea1 = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        ChartArea2 = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Legend1 = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.bt_basicBunseki = New System.Windows.Forms.Button
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.dg_basicCalc = New System.Windows.Forms.DataGridView
        Me.新規顧客の購入回数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.リピーター購入回数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.年月 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.リピート率 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.リピーター人数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.リピーターの平均購入回数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.新規顧客数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.離脱者数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.新規顧客からの売上 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.リピータからの売上 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.新規顧客の客単価 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.リピータの客単価 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.利益率 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.新規顧客がリピータになった場合の売上見込 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.売上見込 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.リピータを見込んだ利益 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.注文の利益 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bt_incrBasicData = New System.Windows.Forms.Button
        Me.bt_decrBasicData = New System.Windows.Forms.Button
        Me.ct_basicCalc = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.bt_bunseki = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pn_sharedControl = New System.Windows.Forms.Panel
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.nm_reidatuSpan = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.nm_repSpan = New System.Windows.Forms.NumericUpDown
        Me.cb_store = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.cb_calcTani = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cb_autoTarmSet = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.bt_syukei_year = New System.Windows.Forms.Button
        Me.bt_taisyou_today = New System.Windows.Forms.Button
        Me.bt_taisyou_year = New System.Windows.Forms.Button
        Me.bt_taisyou_month = New System.Windows.Forms.Button
        Me.bt_taisyou_week = New System.Windows.Forms.Button
        Me.bt_syukei_today = New System.Windows.Forms.Button
        Me.bt_syukei_month = New System.Windows.Forms.Button
        Me.bt_syukei_week = New System.Windows.Forms.Button
        Me.cb_isTaisyoukikanSet = New System.Windows.Forms.CheckBox
        Me.cb_isSyukiKikanSet = New System.Windows.Forms.CheckBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtp_taisyou_end = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtp_syukei_end = New System.Windows.Forms.DateTimePicker
        Me.dtp_syukei_start = New System.Windows.Forms.DateTimePicker
        Me.dtp_taisyou_start = New System.Windows.Forms.DateTimePicker
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.dg_data = New System.Windows.Forms.DataGridView
        Me.項目名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.値 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.単位 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.説明 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bt_incrDay = New System.Windows.Forms.Button
        Me.bt_decrDay = New System.Windows.Forms.Button
        Me.ct_repData = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.bt_close = New System.Windows.Forms.ToolStripButton
        Me.bt_cashClaer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.bt_basicCalc = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.bt_calc = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.bt_ditCalc = New System.Windows.Forms.ToolStripButton
        Me.bt_chertArea = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.全データ再集計 = New System.Windows.Forms.ToolStripButton
        Me.la_limDisc = New System.Windows.Forms.ToolStripLabel
        Me.cb_cheatType = New System.Windows.Forms.ComboBox
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.dg_basicCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ct_basicCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pn_sharedControl.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_reidatuSpan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_repSpan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dg_data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ct_repData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer3)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1110, 716)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1110, 765)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer3.Panel2Collapsed = True
        Me.SplitContainer3.Size = New System.Drawing.Size(1110, 716)
        Me.SplitContainer3.SplitterDistance = 370
        Me.SplitContainer3.TabIndex = 1
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.bt_basicBunseki)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer4.Size = New System.Drawing.Size(1110, 716)
        Me.SplitContainer4.SplitterDistance = 84
        Me.SplitContainer4.TabIndex = 0
        '
        'bt_basicBunseki
        '
        Me.bt_basicBunseki.Location = New System.Drawing.Point(8, 3)
        Me.bt_basicBunseki.Name = "bt_basicBunseki"
        Me.bt_basicBunseki.Size = New System.Drawing.Size(75, 23)
        Me.bt_basicBunseki.TabIndex = 0
        Me.bt_basicBunseki.Text = "分析開始"
        Me.bt_basicBunseki.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.dg_basicCalc)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer5.Panel2.Controls.Add(Me.cb_cheatType)
        Me.SplitContainer5.Panel2.Controls.Add(Me.bt_incrBasicData)
        Me.SplitContainer5.Panel2.Controls.Add(Me.bt_decrBasicData)
        Me.SplitContainer5.Panel2.Controls.Add(Me.ct_basicCalc)
        Me.SplitContainer5.Size = New System.Drawing.Size(1110, 628)
        Me.SplitContainer5.SplitterDistance = 154
        Me.SplitContainer5.TabIndex = 0
        '
        'dg_basicCalc
        '
        Me.dg_basicCalc.AllowUserToAddRows = False
        Me.dg_basicCalc.AllowUserToDeleteRows = False
        Me.dg_basicCalc.BackgroundColor = System.Drawing.Color.White
        Me.dg_basicCalc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_basicCalc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.新規顧客の購入回数, Me.リピーター購入回数, Me.年月, Me.リピート率, Me.リピーター人数, Me.リピーターの平均購入回数, Me.新規顧客数, Me.離脱者数, Me.新規顧客からの売上, Me.リピータからの売上, Me.新規顧客の客単価, Me.リピータの客単価, Me.利益率, Me.新規顧客がリピータになった場合の売上見込, Me.売上見込, Me.リピータを見込んだ利益, Me.注文の利益})
        Me.dg_basicCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_basicCalc.Location = New System.Drawing.Point(0, 0)
        Me.dg_basicCalc.Name = "dg_basicCalc"
        Me.dg_basicCalc.RowTemplate.Height = 21
        Me.dg_basicCalc.Size = New System.Drawing.Size(1108, 152)
        Me.dg_basicCalc.TabIndex = 0
        '
        '新規顧客の購入回数
        '
        Me.新規顧客の購入回数.HeaderText = "新規顧客の購入回数"
        Me.新規顧客の購入回数.Name = "新規顧客の購入回数"
        Me.新規顧客の購入回数.Visible = False
        '
        'リピーター購入回数
        '
        Me.リピーター購入回数.HeaderText = "リピーター購入回数"
        Me.リピーター購入回数.Name = "リピーター購入回数"
        Me.リピーター購入回数.Visible = False
        '
        '年月
        '
        Me.年月.HeaderText = "年月"
        Me.年月.Name = "年月"
        '
        'リピート率
        '
        DataGridViewCellStyle1.Format = "#.#""%"""
        DataGridViewCellStyle1.NullValue = Nothing
        Me.リピート率.DefaultCellStyle = DataGridViewCellStyle1
        Me.リピート率.HeaderText = "リピート率"
        Me.リピート率.Name = "リピート率"
        '
        'リピーター人数
        '
        DataGridViewCellStyle8.Format = "#人"
        Me.リピーター人数.DefaultCellStyle = DataGridViewCellStyle8
        Me.リピーター人数.HeaderText = "リピーター人数"
        Me.リピーター人数.Name = "リピーター人数"
        '
        'リピーターの平均購入回数
        '
        DataGridViewCellStyle2.Format = "#.#回"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.リピーターの平均購入回数.DefaultCellStyle = DataGridViewCellStyle2
        Me.リピーターの平均購入回数.HeaderText = "リピーターの平均購入回数"
        Me.リピーターの平均購入回数.Name = "リピーターの平均購入回数"
        '
        '新規顧客数
        '
        DataGridViewCellStyle3.Format = "#人"
        Me.新規顧客数.DefaultCellStyle = DataGridViewCellStyle3
        Me.新規顧客数.HeaderText = "新規顧客数"
        Me.新規顧客数.Name = "新規顧客数"
        '
        '離脱者数
        '
        DataGridViewCellStyle4.Format = "#人"
        Me.離脱者数.DefaultCellStyle = DataGridViewCellStyle4
        Me.離脱者数.HeaderText = "離脱者数"
        Me.離脱者数.Name = "離脱者数"
        '
        '新規顧客からの売上
        '
        DataGridViewCellStyle5.Format = "C0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.新規顧客からの売上.DefaultCellStyle = DataGridViewCellStyle5
        Me.新規顧客からの売上.HeaderText = "新規顧客からの売上"
        Me.新規顧客からの売上.Name = "新規顧客からの売上"
        '
        'リピータからの売上
        '
        DataGridViewCellStyle9.Format = "C0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.リピータからの売上.DefaultCellStyle = DataGridViewCellStyle9
        Me.リピータからの売上.HeaderText = "リピータからの売上"
        Me.リピータからの売上.Name = "リピータからの売上"
        '
        '新規顧客の客単価
        '
        DataGridViewCellStyle10.Format = "C0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.新規顧客の客単価.DefaultCellStyle = DataGridViewCellStyle10
        Me.新規顧客の客単価.HeaderText = "新規顧客の客単価"
        Me.新規顧客の客単価.Name = "新規顧客の客単価"
        '
        'リピータの客単価
        '
        DataGridViewCellStyle11.Format = "C0"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.リピータの客単価.DefaultCellStyle = DataGridViewCellStyle11
        Me.リピータの客単価.HeaderText = "リピータの客単価"
        Me.リピータの客単価.Name = "リピータの客単価"
        '
        '利益率
        '
        DataGridViewCellStyle6.Format = "#.#""%"""
        DataGridViewCellStyle6.NullValue = Nothing
        Me.利益率.DefaultCellStyle = DataGridViewCellStyle6
        Me.利益率.HeaderText = "利益率"
        Me.利益率.Name = "利益率"
        '
        '新規顧客がリピータになった場合の売上見込
        '
        DataGridViewCellStyle7.Format = "C0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.新規顧客がリピータになった場合の売上見込.DefaultCellStyle = DataGridViewCellStyle7
        Me.新規顧客がリピータになった場合の売上見込.HeaderText = "新規顧客がリピータになった場合の売上見込"
        Me.新規顧客がリピータになった場合の売上見込.Name = "新規顧客がリピータになった場合の売上見込"
        '
        '売上見込
        '
        DataGridViewCellStyle12.Format = "C0"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.売上見込.DefaultCellStyle = DataGridViewCellStyle12
        Me.売上見込.HeaderText = "売上見込"
        Me.売上見込.Name = "売上見込"
        '
        'リピータを見込んだ利益
        '
        DataGridViewCellStyle13.Format = "C0"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.リピータを見込んだ利益.DefaultCellStyle = DataGridViewCellStyle13
        Me.リピータを見込んだ利益.HeaderText = "リピータを見込んだ利益"
        Me.リピータを見込んだ利益.Name = "リピータを見込んだ利益"
        '
        '注文の利益
        '
        DataGridViewCellStyle14.Format = "C0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.注文の利益.DefaultCellStyle = DataGridViewCellStyle14
        Me.注文の利益.HeaderText = "１注文の利益"
        Me.注文の利益.Name = "注文の利益"
        '
        'bt_incrBasicData
        '
        Me.bt_incrBasicData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_incrBasicData.Image = CType(resources.GetObject("bt_incrBasicData.Image"), System.Drawing.Image)
        Me.bt_incrBasicData.Location = New System.Drawing.Point(1073, 120)
        Me.bt_incrBasicData.Name = "bt_incrBasicData"
        Me.bt_incrBasicData.Size = New System.Drawing.Size(28, 242)
        Me.bt_incrBasicData.TabIndex = 2
        Me.bt_incrBasicData.UseVisualStyleBackColor = True
        '
        'bt_decrBasicData
        '
        Me.bt_decrBasicData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bt_decrBasicData.Image = CType(resources.GetObject("bt_decrBasicData.Image"), System.Drawing.Image)
        Me.bt_decrBasicData.Location = New System.Drawing.Point(8, 120)
        Me.bt_decrBasicData.Name = "bt_decrBasicData"
        Me.bt_decrBasicData.Size = New System.Drawing.Size(28, 242)
        Me.bt_decrBasicData.TabIndex = 1
        Me.bt_decrBasicData.UseVisualStyleBackColor = True
        '
        'ct_basicCalc
        '
        Me.ct_basicCalc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY2.MajorGrid.Enabled = False
        ChartArea1.Name = "ChartArea1"
        Me.ct_basicCalc.ChartAreas.Add(ChartArea1)
        Me.ct_basicCalc.Location = New System.Drawing.Point(0, 33)
        Me.ct_basicCalc.Name = "ct_basicCalc"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.ct_basicCalc.Series.Add(Series2)
        Me.ct_basicCalc.Size = New System.Drawing.Size(1108, 435)
        Me.ct_basicCalc.TabIndex = 0
        Me.ct_basicCalc.Text = "Chart1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.bt_bunseki)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(96, 100)
        Me.SplitContainer1.SplitterDistance = 71
        Me.SplitContainer1.TabIndex = 0
        '
        'bt_bunseki
        '
        Me.bt_bunseki.Location = New System.Drawing.Point(11, 7)
        Me.bt_bunseki.Name = "bt_bunseki"
        Me.bt_bunseki.Size = New System.Drawing.Size(75, 23)
        Me.bt_bunseki.TabIndex = 21
        Me.bt_bunseki.Text = "分析開始"
        Me.bt_bunseki.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pn_sharedControl)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.bt_syukei_year)
        Me.GroupBox1.Controls.Add(Me.bt_taisyou_today)
        Me.GroupBox1.Controls.Add(Me.bt_taisyou_year)
        Me.GroupBox1.Controls.Add(Me.bt_taisyou_month)
        Me.GroupBox1.Controls.Add(Me.bt_taisyou_week)
        Me.GroupBox1.Controls.Add(Me.bt_syukei_today)
        Me.GroupBox1.Controls.Add(Me.bt_syukei_month)
        Me.GroupBox1.Controls.Add(Me.bt_syukei_week)
        Me.GroupBox1.Controls.Add(Me.cb_isTaisyoukikanSet)
        Me.GroupBox1.Controls.Add(Me.cb_isSyukiKikanSet)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtp_taisyou_end)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dtp_syukei_end)
        Me.GroupBox1.Controls.Add(Me.dtp_syukei_start)
        Me.GroupBox1.Controls.Add(Me.dtp_taisyou_start)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1094, 161)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "情報分析・推移集計共通オプション"
        '
        'pn_sharedControl
        '
        Me.pn_sharedControl.Controls.Add(Me.PictureBox6)
        Me.pn_sharedControl.Controls.Add(Me.Label10)
        Me.pn_sharedControl.Controls.Add(Me.nm_reidatuSpan)
        Me.pn_sharedControl.Controls.Add(Me.Label12)
        Me.pn_sharedControl.Controls.Add(Me.PictureBox4)
        Me.pn_sharedControl.Controls.Add(Me.PictureBox1)
        Me.pn_sharedControl.Controls.Add(Me.Label1)
        Me.pn_sharedControl.Controls.Add(Me.nm_repSpan)
        Me.pn_sharedControl.Controls.Add(Me.cb_store)
        Me.pn_sharedControl.Controls.Add(Me.Label11)
        Me.pn_sharedControl.Controls.Add(Me.Label8)
        Me.pn_sharedControl.Controls.Add(Me.Label9)
        Me.pn_sharedControl.Location = New System.Drawing.Point(18, 26)
        Me.pn_sharedControl.Name = "pn_sharedControl"
        Me.pn_sharedControl.Size = New System.Drawing.Size(997, 50)
        Me.pn_sharedControl.TabIndex = 27
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(667, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 21
        Me.PictureBox6.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(692, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(169, 12)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "リピーターを離脱者と判断する間隔"
        '
        'nm_reidatuSpan
        '
        Me.nm_reidatuSpan.Location = New System.Drawing.Point(694, 15)
        Me.nm_reidatuSpan.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nm_reidatuSpan.Name = "nm_reidatuSpan"
        Me.nm_reidatuSpan.Size = New System.Drawing.Size(42, 19)
        Me.nm_reidatuSpan.TabIndex = 23
        Me.nm_reidatuSpan.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(742, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(238, 12)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "ヶ月間注文のないリピータは、離脱者と判断する。"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(352, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(377, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(203, 12)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "同一注文者をリピーターと判断しない間隔"
        '
        'nm_repSpan
        '
        Me.nm_repSpan.Location = New System.Drawing.Point(379, 15)
        Me.nm_repSpan.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nm_repSpan.Name = "nm_repSpan"
        Me.nm_repSpan.Size = New System.Drawing.Size(42, 19)
        Me.nm_repSpan.TabIndex = 18
        Me.nm_repSpan.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cb_store
        '
        Me.cb_store.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_store.FormattingEnabled = True
        Me.cb_store.Location = New System.Drawing.Point(89, 17)
        Me.cb_store.Name = "cb_store"
        Me.cb_store.Size = New System.Drawing.Size(239, 20)
        Me.cb_store.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(427, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(210, 12)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "時間以内の注文は、リピーターと判断しない"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "店舗指定"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "対象店舗"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox5)
        Me.GroupBox2.Controls.Add(Me.cb_calcTani)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cb_autoTarmSet)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(733, 79)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(335, 76)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "推移集計オプション"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(14, 27)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'cb_calcTani
        '
        Me.cb_calcTani.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_calcTani.FormattingEnabled = True
        Me.cb_calcTani.Items.AddRange(New Object() {"月", "週", "日"})
        Me.cb_calcTani.Location = New System.Drawing.Point(103, 44)
        Me.cb_calcTani.Name = "cb_calcTani"
        Me.cb_calcTani.Size = New System.Drawing.Size(179, 20)
        Me.cb_calcTani.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(39, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "集計単位"
        '
        'cb_autoTarmSet
        '
        Me.cb_autoTarmSet.AutoSize = True
        Me.cb_autoTarmSet.Checked = True
        Me.cb_autoTarmSet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_autoTarmSet.Location = New System.Drawing.Point(103, 26)
        Me.cb_autoTarmSet.Name = "cb_autoTarmSet"
        Me.cb_autoTarmSet.Size = New System.Drawing.Size(173, 16)
        Me.cb_autoTarmSet.TabIndex = 18
        Me.cb_autoTarmSet.Text = "データが多い時は自動調整する"
        Me.cb_autoTarmSet.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "単位指定"
        '
        'bt_syukei_year
        '
        Me.bt_syukei_year.Location = New System.Drawing.Point(45, 127)
        Me.bt_syukei_year.Name = "bt_syukei_year"
        Me.bt_syukei_year.Size = New System.Drawing.Size(72, 23)
        Me.bt_syukei_year.TabIndex = 26
        Me.bt_syukei_year.Text = "今年"
        Me.bt_syukei_year.UseVisualStyleBackColor = True
        '
        'bt_taisyou_today
        '
        Me.bt_taisyou_today.Location = New System.Drawing.Point(626, 127)
        Me.bt_taisyou_today.Name = "bt_taisyou_today"
        Me.bt_taisyou_today.Size = New System.Drawing.Size(72, 23)
        Me.bt_taisyou_today.TabIndex = 25
        Me.bt_taisyou_today.Text = "本日"
        Me.bt_taisyou_today.UseVisualStyleBackColor = True
        '
        'bt_taisyou_year
        '
        Me.bt_taisyou_year.Location = New System.Drawing.Point(398, 127)
        Me.bt_taisyou_year.Name = "bt_taisyou_year"
        Me.bt_taisyou_year.Size = New System.Drawing.Size(72, 23)
        Me.bt_taisyou_year.TabIndex = 24
        Me.bt_taisyou_year.Text = "今年"
        Me.bt_taisyou_year.UseVisualStyleBackColor = True
        '
        'bt_taisyou_month
        '
        Me.bt_taisyou_month.Location = New System.Drawing.Point(474, 127)
        Me.bt_taisyou_month.Name = "bt_taisyou_month"
        Me.bt_taisyou_month.Size = New System.Drawing.Size(72, 23)
        Me.bt_taisyou_month.TabIndex = 24
        Me.bt_taisyou_month.Text = "今月"
        Me.bt_taisyou_month.UseVisualStyleBackColor = True
        '
        'bt_taisyou_week
        '
        Me.bt_taisyou_week.Location = New System.Drawing.Point(550, 127)
        Me.bt_taisyou_week.Name = "bt_taisyou_week"
        Me.bt_taisyou_week.Size = New System.Drawing.Size(72, 23)
        Me.bt_taisyou_week.TabIndex = 23
        Me.bt_taisyou_week.Text = "直近7日"
        Me.bt_taisyou_week.UseVisualStyleBackColor = True
        '
        'bt_syukei_today
        '
        Me.bt_syukei_today.Location = New System.Drawing.Point(273, 127)
        Me.bt_syukei_today.Name = "bt_syukei_today"
        Me.bt_syukei_today.Size = New System.Drawing.Size(72, 23)
        Me.bt_syukei_today.TabIndex = 22
        Me.bt_syukei_today.Text = "本日"
        Me.bt_syukei_today.UseVisualStyleBackColor = True
        '
        'bt_syukei_month
        '
        Me.bt_syukei_month.Location = New System.Drawing.Point(121, 127)
        Me.bt_syukei_month.Name = "bt_syukei_month"
        Me.bt_syukei_month.Size = New System.Drawing.Size(72, 23)
        Me.bt_syukei_month.TabIndex = 21
        Me.bt_syukei_month.Text = "今月"
        Me.bt_syukei_month.UseVisualStyleBackColor = True
        '
        'bt_syukei_week
        '
        Me.bt_syukei_week.Location = New System.Drawing.Point(197, 127)
        Me.bt_syukei_week.Name = "bt_syukei_week"
        Me.bt_syukei_week.Size = New System.Drawing.Size(72, 23)
        Me.bt_syukei_week.TabIndex = 21
        Me.bt_syukei_week.Text = "直近7日"
        Me.bt_syukei_week.UseVisualStyleBackColor = True
        '
        'cb_isTaisyoukikanSet
        '
        Me.cb_isTaisyoukikanSet.AutoSize = True
        Me.cb_isTaisyoukikanSet.Location = New System.Drawing.Point(479, 83)
        Me.cb_isTaisyoukikanSet.Name = "cb_isTaisyoukikanSet"
        Me.cb_isTaisyoukikanSet.Size = New System.Drawing.Size(181, 16)
        Me.cb_isTaisyoukikanSet.TabIndex = 11
        Me.cb_isTaisyoukikanSet.Text = "集計するデータの期間を指定する"
        Me.cb_isTaisyoukikanSet.UseVisualStyleBackColor = True
        '
        'cb_isSyukiKikanSet
        '
        Me.cb_isSyukiKikanSet.AutoSize = True
        Me.cb_isSyukiKikanSet.Location = New System.Drawing.Point(126, 83)
        Me.cb_isSyukiKikanSet.Name = "cb_isSyukiKikanSet"
        Me.cb_isSyukiKikanSet.Size = New System.Drawing.Size(181, 16)
        Me.cb_isSyukiKikanSet.TabIndex = 11
        Me.cb_isSyukiKikanSet.Text = "集計するデータの期間を指定する"
        Me.cb_isSyukiKikanSet.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(18, 84)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(540, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "～"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(370, 84)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(187, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "～"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(43, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "集計期間指定"
        '
        'dtp_taisyou_end
        '
        Me.dtp_taisyou_end.Location = New System.Drawing.Point(563, 102)
        Me.dtp_taisyou_end.Name = "dtp_taisyou_end"
        Me.dtp_taisyou_end.Size = New System.Drawing.Size(136, 19)
        Me.dtp_taisyou_end.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(396, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "対象期間指定"
        '
        'dtp_syukei_end
        '
        Me.dtp_syukei_end.Location = New System.Drawing.Point(210, 102)
        Me.dtp_syukei_end.Name = "dtp_syukei_end"
        Me.dtp_syukei_end.Size = New System.Drawing.Size(136, 19)
        Me.dtp_syukei_end.TabIndex = 4
        '
        'dtp_syukei_start
        '
        Me.dtp_syukei_start.Location = New System.Drawing.Point(45, 102)
        Me.dtp_syukei_start.Name = "dtp_syukei_start"
        Me.dtp_syukei_start.Size = New System.Drawing.Size(136, 19)
        Me.dtp_syukei_start.TabIndex = 4
        '
        'dtp_taisyou_start
        '
        Me.dtp_taisyou_start.Location = New System.Drawing.Point(398, 102)
        Me.dtp_taisyou_start.Name = "dtp_taisyou_start"
        Me.dtp_taisyou_start.Size = New System.Drawing.Size(136, 19)
        Me.dtp_taisyou_start.TabIndex = 4
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dg_data)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_incrDay)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_decrDay)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ct_repData)
        Me.SplitContainer2.Size = New System.Drawing.Size(96, 25)
        Me.SplitContainer2.SplitterDistance = 25
        Me.SplitContainer2.TabIndex = 0
        '
        'dg_data
        '
        Me.dg_data.AllowUserToAddRows = False
        Me.dg_data.AllowUserToDeleteRows = False
        Me.dg_data.BackgroundColor = System.Drawing.Color.White
        Me.dg_data.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dg_data.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_data.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.項目名, Me.値, Me.単位, Me.説明})
        Me.dg_data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_data.Location = New System.Drawing.Point(0, 0)
        Me.dg_data.Name = "dg_data"
        Me.dg_data.ReadOnly = True
        Me.dg_data.RowTemplate.Height = 21
        Me.dg_data.Size = New System.Drawing.Size(734, 234)
        Me.dg_data.TabIndex = 0
        '
        '項目名
        '
        Me.項目名.HeaderText = "項目名"
        Me.項目名.Name = "項目名"
        Me.項目名.ReadOnly = True
        Me.項目名.Width = 230
        '
        '値
        '
        Me.値.HeaderText = "値"
        Me.値.Name = "値"
        Me.値.ReadOnly = True
        Me.値.Width = 70
        '
        '単位
        '
        Me.単位.HeaderText = "単位"
        Me.単位.Name = "単位"
        Me.単位.ReadOnly = True
        Me.単位.Width = 60
        '
        '説明
        '
        Me.説明.HeaderText = "説明"
        Me.説明.Name = "説明"
        Me.説明.ReadOnly = True
        Me.説明.Width = 670
        '
        'bt_incrDay
        '
        Me.bt_incrDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_incrDay.Image = CType(resources.GetObject("bt_incrDay.Image"), System.Drawing.Image)
        Me.bt_incrDay.Location = New System.Drawing.Point(58, 90)
        Me.bt_incrDay.Name = "bt_incrDay"
        Me.bt_incrDay.Size = New System.Drawing.Size(28, 446)
        Me.bt_incrDay.TabIndex = 4
        Me.bt_incrDay.UseVisualStyleBackColor = True
        '
        'bt_decrDay
        '
        Me.bt_decrDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bt_decrDay.Image = CType(resources.GetObject("bt_decrDay.Image"), System.Drawing.Image)
        Me.bt_decrDay.Location = New System.Drawing.Point(8, 90)
        Me.bt_decrDay.Name = "bt_decrDay"
        Me.bt_decrDay.Size = New System.Drawing.Size(28, 446)
        Me.bt_decrDay.TabIndex = 3
        Me.bt_decrDay.UseVisualStyleBackColor = True
        '
        'ct_repData
        '
        ChartArea2.AxisX.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisX2.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisY.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisY2.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisY2.MajorGrid.Enabled = False
        ChartArea2.AxisY2.MajorGrid.Interval = 0.0R
        ChartArea2.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea2.BorderColor = System.Drawing.Color.Gray
        ChartArea2.Name = "ChartArea1"
        Me.ct_repData.ChartAreas.Add(ChartArea2)
        Me.ct_repData.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.Center
        Legend1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend1.Name = "Legend1"
        Legend1.ShadowOffset = 2
        Me.ct_repData.Legends.Add(Legend1)
        Me.ct_repData.Location = New System.Drawing.Point(0, 0)
        Me.ct_repData.Name = "ct_repData"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series1.Name = "Series1"
        Me.ct_repData.Series.Add(Series1)
        Me.ct_repData.Size = New System.Drawing.Size(734, 268)
        Me.ct_repData.TabIndex = 0
        Me.ct_repData.Text = "Chart1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_close, Me.bt_cashClaer, Me.ToolStripSeparator1, Me.bt_basicCalc, Me.ToolStripSeparator4, Me.bt_calc, Me.ToolStripSeparator3, Me.bt_ditCalc, Me.bt_chertArea, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.全データ再集計, Me.la_limDisc})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(490, 49)
        Me.ToolStrip1.TabIndex = 0
        '
        'bt_close
        '
        Me.bt_close.Image = CType(resources.GetObject("bt_close.Image"), System.Drawing.Image)
        Me.bt_close.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_close.Name = "bt_close"
        Me.bt_close.Size = New System.Drawing.Size(48, 46)
        Me.bt_close.Text = "閉じる"
        Me.bt_close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bt_cashClaer
        '
        Me.bt_cashClaer.Image = CType(resources.GetObject("bt_cashClaer.Image"), System.Drawing.Image)
        Me.bt_cashClaer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_cashClaer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_cashClaer.Name = "bt_cashClaer"
        Me.bt_cashClaer.Size = New System.Drawing.Size(60, 46)
        Me.bt_cashClaer.Text = "結果消去"
        Me.bt_cashClaer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 49)
        '
        'bt_basicCalc
        '
        Me.bt_basicCalc.Image = CType(resources.GetObject("bt_basicCalc.Image"), System.Drawing.Image)
        Me.bt_basicCalc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_basicCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_basicCalc.Name = "bt_basicCalc"
        Me.bt_basicCalc.Size = New System.Drawing.Size(60, 46)
        Me.bt_basicCalc.Text = "基本分析"
        Me.bt_basicCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 49)
        '
        'bt_calc
        '
        Me.bt_calc.Image = CType(resources.GetObject("bt_calc.Image"), System.Drawing.Image)
        Me.bt_calc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_calc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_calc.Name = "bt_calc"
        Me.bt_calc.Size = New System.Drawing.Size(60, 46)
        Me.bt_calc.Text = "情報分析"
        Me.bt_calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bt_calc.Visible = True
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 49)
        '
        'bt_ditCalc
        '
        Me.bt_ditCalc.Image = CType(resources.GetObject("bt_ditCalc.Image"), System.Drawing.Image)
        Me.bt_ditCalc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_ditCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_ditCalc.Name = "bt_ditCalc"
        Me.bt_ditCalc.Size = New System.Drawing.Size(60, 46)
        Me.bt_ditCalc.Text = "詳細分析"
        Me.bt_ditCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bt_ditCalc.Visible = True
        '
        'bt_chertArea
        '
        Me.bt_chertArea.Enabled = False
        Me.bt_chertArea.Image = CType(resources.GetObject("bt_chertArea.Image"), System.Drawing.Image)
        Me.bt_chertArea.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bt_chertArea.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_chertArea.Name = "bt_chertArea"
        Me.bt_chertArea.Size = New System.Drawing.Size(84, 46)
        Me.bt_chertArea.Text = "グラフエリア"
        Me.bt_chertArea.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bt_chertArea.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 49)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(60, 46)
        Me.ToolStripButton4.Text = "休眠顧客"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton4.Visible = False
        '
        '全データ再集計
        '
        Me.全データ再集計.Image = CType(resources.GetObject("全データ再集計.Image"), System.Drawing.Image)
        Me.全データ再集計.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.全データ再集計.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.全データ再集計.Name = "全データ再集計"
        Me.全データ再集計.Size = New System.Drawing.Size(96, 46)
        Me.全データ再集計.Text = "全データ再集計"
        Me.全データ再集計.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.全データ再集計.Visible = False
        '
        'la_limDisc
        '
        Me.la_limDisc.ForeColor = System.Drawing.Color.Maroon
        Me.la_limDisc.Name = "la_limDisc"
        Me.la_limDisc.Size = New System.Drawing.Size(286, 46)
        Me.la_limDisc.Text = "制限モード:分析対象500件　計算結果を保存しない"
        '
        'cb_cheatType
        '
        Me.cb_cheatType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cb_cheatType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_cheatType.FormattingEnabled = True
        Me.cb_cheatType.Items.AddRange(New Object() {"顧客数ベースでグラフを見る", "売上金額ベースでグラフを見る", "単価と利益ベースでグラフを見る"})
        Me.cb_cheatType.Location = New System.Drawing.Point(830, 5)
        Me.cb_cheatType.Name = "cb_cheatType"
        Me.cb_cheatType.Size = New System.Drawing.Size(271, 20)
        Me.cb_cheatType.TabIndex = 3
        '
        'f_Repeater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1110, 765)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Repeater"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "リピート率分析"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.dg_basicCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ct_basicCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pn_sharedControl.ResumeLayout(False)
        Me.pn_sharedControl.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_reidatuSpan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_repSpan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dg_data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ct_repData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
