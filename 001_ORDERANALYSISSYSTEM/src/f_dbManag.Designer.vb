<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_dbManag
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dg_nonGetMail = New System.Windows.Forms.DataGridView()
        Me.bt_delNonGetMail = New System.Windows.Forms.Button()
        CType(Me.dg_nonGetMail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg_nonGetMail
        '
        Me.dg_nonGetMail.AllowUserToAddRows = False
        Me.dg_nonGetMail.AllowUserToDeleteRows = False
        Me.dg_nonGetMail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dg_nonGetMail.BackgroundColor = System.Drawing.Color.White
        Me.dg_nonGetMail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_nonGetMail.Location = New System.Drawing.Point(12, 12)
        Me.dg_nonGetMail.MultiSelect = False
        Me.dg_nonGetMail.Name = "dg_nonGetMail"
        Me.dg_nonGetMail.ReadOnly = True
        Me.dg_nonGetMail.RowTemplate.Height = 21
        Me.dg_nonGetMail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_nonGetMail.Size = New System.Drawing.Size(760, 390)
        Me.dg_nonGetMail.TabIndex = 0
        '
        'bt_delNonGetMail
        '
        Me.bt_delNonGetMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_delNonGetMail.Location = New System.Drawing.Point(652, 412)
        Me.bt_delNonGetMail.Name = "bt_delNonGetMail"
        Me.bt_delNonGetMail.Size = New System.Drawing.Size(120, 39)
        Me.bt_delNonGetMail.TabIndex = 1
        Me.bt_delNonGetMail.Text = "削除"
        Me.bt_delNonGetMail.UseVisualStyleBackColor = True
        '
        'f_dbManag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.bt_delNonGetMail)
        Me.Controls.Add(Me.dg_nonGetMail)
        Me.Name = "f_dbManag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データ管理"
        CType(Me.dg_nonGetMail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dg_nonGetMail As System.Windows.Forms.DataGridView
    Friend WithEvents bt_delNonGetMail As System.Windows.Forms.Button
End Class
