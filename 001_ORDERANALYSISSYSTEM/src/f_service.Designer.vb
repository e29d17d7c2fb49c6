<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_service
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_service))
        Me.service = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cms_service = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.bt_showMain = New System.Windows.Forms.ToolStripMenuItem
        Me.bgw_resvMail = New System.ComponentModel.BackgroundWorker
        Me.cms_service.SuspendLayout()
        Me.SuspendLayout()
        '
        'service
        '
        Me.service.ContextMenuStrip = Me.cms_service
        Me.service.Icon = CType(resources.GetObject("service.Icon"), System.Drawing.Icon)
        Me.service.Text = "ORDER_ANALYSIS_SYSTEM"
        Me.service.Visible = True
        '
        'cms_service
        '
        Me.cms_service.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_showMain})
        Me.cms_service.Name = "cms_service"
        Me.cms_service.Size = New System.Drawing.Size(221, 26)
        '
        'bt_showMain
        '
        Me.bt_showMain.Name = "bt_showMain"
        Me.bt_showMain.Size = New System.Drawing.Size(220, 22)
        Me.bt_showMain.Text = "メインメニューを表示する"
        '
        'bgw_resvMail
        '
        '
        'f_service
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(188, 114)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "f_service"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "f_service"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.cms_service.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents service As System.Windows.Forms.NotifyIcon
    Friend WithEvents cms_service As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents bt_showMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgw_resvMail As System.ComponentModel.BackgroundWorker
End Class
