<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_autoStoreName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_autoStoreName))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cb_sotreName = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb_chengStoreName = New System.Windows.Forms.RadioButton()
        Me.rb_addNewStoreName = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bt_upData = New System.Windows.Forms.Button()
        Me.la_storeName = New System.Windows.Forms.Label()
        Me.la_mallType = New System.Windows.Forms.Label()
        Me.bt_close = New System.Windows.Forms.Button()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(377, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "登録されていない店舗名を検出しました。処理を選択してください。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "店舗名を変更する店舗"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(16, 25)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(19, 12)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'cb_sotreName
        '
        Me.cb_sotreName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_sotreName.FormattingEnabled = True
        Me.cb_sotreName.Location = New System.Drawing.Point(43, 40)
        Me.cb_sotreName.Name = "cb_sotreName"
        Me.cb_sotreName.Size = New System.Drawing.Size(301, 20)
        Me.cb_sotreName.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.cb_sotreName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(26, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 73)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "　　既存店舗の店舗名を変更"
        '
        'rb_chengStoreName
        '
        Me.rb_chengStoreName.AutoSize = True
        Me.rb_chengStoreName.Location = New System.Drawing.Point(34, 157)
        Me.rb_chengStoreName.Name = "rb_chengStoreName"
        Me.rb_chengStoreName.Size = New System.Drawing.Size(14, 13)
        Me.rb_chengStoreName.TabIndex = 9
        Me.rb_chengStoreName.UseVisualStyleBackColor = True
        '
        'rb_addNewStoreName
        '
        Me.rb_addNewStoreName.AutoSize = True
        Me.rb_addNewStoreName.Checked = True
        Me.rb_addNewStoreName.Location = New System.Drawing.Point(34, 96)
        Me.rb_addNewStoreName.Name = "rb_addNewStoreName"
        Me.rb_addNewStoreName.Size = New System.Drawing.Size(14, 13)
        Me.rb_addNewStoreName.TabIndex = 11
        Me.rb_addNewStoreName.TabStop = True
        Me.rb_addNewStoreName.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(26, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 45)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "　　新規店舗として追加"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(316, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "管理名は自動で登録されますので、環境設定から変更してください"
        '
        'bt_upData
        '
        Me.bt_upData.Image = CType(resources.GetObject("bt_upData.Image"), System.Drawing.Image)
        Me.bt_upData.Location = New System.Drawing.Point(291, 243)
        Me.bt_upData.Name = "bt_upData"
        Me.bt_upData.Size = New System.Drawing.Size(95, 39)
        Me.bt_upData.TabIndex = 12
        Me.bt_upData.Text = "　実行"
        Me.bt_upData.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_upData.UseVisualStyleBackColor = True
        '
        'la_storeName
        '
        Me.la_storeName.AutoSize = True
        Me.la_storeName.Location = New System.Drawing.Point(29, 46)
        Me.la_storeName.Name = "la_storeName"
        Me.la_storeName.Size = New System.Drawing.Size(89, 12)
        Me.la_storeName.TabIndex = 13
        Me.la_storeName.Text = "検出した店舗名："
        '
        'la_mallType
        '
        Me.la_mallType.AutoSize = True
        Me.la_mallType.Location = New System.Drawing.Point(29, 69)
        Me.la_mallType.Name = "la_mallType"
        Me.la_mallType.Size = New System.Drawing.Size(40, 12)
        Me.la_mallType.TabIndex = 13
        Me.la_mallType.Text = "モール："
        '
        'bt_close
        '
        Me.bt_close.Image = CType(resources.GetObject("bt_close.Image"), System.Drawing.Image)
        Me.bt_close.Location = New System.Drawing.Point(190, 243)
        Me.bt_close.Name = "bt_close"
        Me.bt_close.Size = New System.Drawing.Size(95, 39)
        Me.bt_close.TabIndex = 12
        Me.bt_close.Text = "処理しない"
        Me.bt_close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_close.UseVisualStyleBackColor = True
        '
        'f_autoStoreName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 292)
        Me.Controls.Add(Me.la_mallType)
        Me.Controls.Add(Me.la_storeName)
        Me.Controls.Add(Me.bt_close)
        Me.Controls.Add(Me.bt_upData)
        Me.Controls.Add(Me.rb_addNewStoreName)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.rb_chengStoreName)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_autoStoreName"
        Me.Text = "店舗情報調整"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents cb_sotreName As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_chengStoreName As System.Windows.Forms.RadioButton
    Friend WithEvents rb_addNewStoreName As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bt_upData As System.Windows.Forms.Button
    Friend WithEvents la_storeName As System.Windows.Forms.Label
    Friend WithEvents la_mallType As System.Windows.Forms.Label
    Friend WithEvents bt_close As System.Windows.Forms.Button
End Class
