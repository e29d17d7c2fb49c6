' Partial half of a Windows Forms window for repeat-customer and basic sales analysis, marked
' DesignerGenerated. It declares the grid columns, buttons, toolbar items, numeric spinner and
' combo box the form works with, and its constructor builds them through InitializeComponent. It
' also holds public state that other code reads and sets: the owning main form, a mouse-wheel
' flag, a display-limit flag with its SQL text, the display mode and the selected row's data
' object. Three private fields keep the period start, period end and store code chosen after the
' form loads.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_Repeater
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first in the constructor, because until it does the
    ''' WithEvents controls declared below are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed objects are
            ' left alone. components stays Nothing if no component was ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to these controls, and
    ''' reattaches them if a field is given a new instance.
    ''' </summary>
    Friend WithEvents 売上 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents アクセス人数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 転換率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 広告費 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 購入者数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 客単価 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 獲得単価 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 利益 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 粗利益 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピータでの売上予測 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピーターでの利益予測 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 総売上 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピータの売上予測 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピーターの利益予測 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bt_incrBasicData As System.Windows.Forms.Button
    Friend WithEvents bt_decrBasicData As System.Windows.Forms.Button
    Friend WithEvents bt_bunseki As System.Windows.Forms.Button
    Friend WithEvents bt_basicBunseki As System.Windows.Forms.Button
    Friend WithEvents la_limDisc As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bt_incrDay As System.Windows.Forms.Button
    Friend WithEvents bt_decrDay As System.Windows.Forms.Button
    Friend WithEvents bt_cashClaer As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nm_reidatuSpan As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents 離脱者 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 新規顧客の購入回数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピーター購入回数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 年月 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピート率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピーター人数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピーターの平均購入回数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 新規顧客数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 離脱者数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 新規顧客からの売上 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピータからの売上 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 新規顧客の客単価 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピータの客単価 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 利益率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 新規顧客がリピータになった場合の売上見込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 売上見込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents リピータを見込んだ利益 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 注文の利益 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb_cheatType As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Stays Nothing until code outside the form assigns it, so any use before that would
    ''' dereference Nothing.
    ''' </summary>
    Public _mainForm As f_main = Nothing                'メインフォーム
    ''' <summary>
    ''' Starts False, so mouse-wheel input is ignored until something turns the flag on.
    ''' </summary>
    Public isAcseptMouseWheel As Boolean = False        'マウスホイールイベント検知フラグ

    ''' <summary>
    ''' Works as a pair with _limitSqlCommand. The limit text starts empty and only matters once
    ''' this flag is True.
    ''' </summary>
    Public _limMode As Boolean = False                  '表示制限モードフラグ
    Public _limitSqlCommand As String = ""              '表示制限SQLコマンド

    '2014.09.08 add start
    '表示モード（0:リピータ分析　1:基本情報分析）
    Public _dgMode As Integer = 0

    ''' <summary>
    ''' Has no initializer, so it is Nothing until a row is selected and the field is assigned.
    ''' </summary>
    Public _nowDataClass As cl_repeaterData             '選択行データクラス

    ''' <summary>
    ''' Date is a value type, so assigning Nothing stores Date.MinValue rather than a null. A test
    ''' against Nothing therefore compares against that minimum value.
    ''' </summary>
    Dim nowStartDay As Date = Nothing                   'フォームのロード後に設定された集計期間始点
    Dim nowEndDay As Date = Nothing                     'フォームのロード後に設定された集計期間終点
    ''' <summary>
    ''' Has no initializer, so the store code is Nothing rather than an empty string until it is set
    ''' after load.
    ''' </summary>
    Dim nowStoreCode As String                          'フォームのロード後に設定された店番
End Class
