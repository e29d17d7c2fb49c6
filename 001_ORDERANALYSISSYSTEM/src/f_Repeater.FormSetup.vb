' Sets up the repeater analysis form. On load it places a shared control panel and toggles the
' limited-mode label and SQL filter. It then fills the store combo box from the main form's mall
' master array, and it shows the main form again when closed. chgDgCol rebuilds the grid columns
' for one of two display types, makes the grid editable or read-only, and records the mode in
' _dgMode. Load reads _mainForm.cli_rootData with no null check, so _mainForm must be set before
' the form loads.
Option Strict On
Option Explicit On

Imports lordatix.DbConect
Imports lordatix.hs_MsgBox
Imports lordatix.hs_structure
Imports lordatix.t_CashData
Partial Public Class f_Repeater
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the calling main form again when this form closes; with no main form set, closing does
    ''' nothing extra.
    ''' </summary>
    Private Sub f_Repeater_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not (IsNothing(_mainForm)) Then
            _mainForm.Show()

        End If
    End Sub

    Private Sub f_Repeater_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A WinForms control has one parent, so adding pn_sharedControl here takes it out of any
        ' earlier container; the location is relative to Panel1.
        Me.SplitContainer4.Panel1.Controls.Add(pn_sharedControl)
        pn_sharedControl.Location = New Point(15, 35)
        If _limMode Then
            la_limDisc.Visible = True
        Else
            la_limDisc.Visible = False
        End If
        Me.Location = New Point(30, 30)


        'フォームにモールコンボボックスを初期化
        Dim cnt As Integer
        Dim tmp_item As valAndDispValItem
        ' The array is indexed (field, record). A value of "can" in field 0 of record 0 skips
        ' filling the combo box entirely.
        If Not IsNothing(_mainForm.cli_rootData.rp_mallMasData) AndAlso _mainForm.cli_rootData.rp_mallMasData(0, 0) <> "can" Then

            cnt = 0
            ' Iterates the second dimension, one pass per record, starting at 0. Records whose
            ' field 4 converts to True are skipped. CBool throws on text that is neither a boolean
            ' nor a number.
            For i = cnt To _mainForm.cli_rootData.rp_mallMasData.GetUpperBound(1)
                If CBool(_mainForm.cli_rootData.rp_mallMasData(4, i)) Then Continue For
                ' Field 0 becomes the item's value and field 2 its display text.
                tmp_item = New valAndDispValItem(_mainForm.cli_rootData.rp_mallMasData(0, i), _mainForm.cli_rootData.rp_mallMasData(2, i))
                Me.cb_store.Items.Add(tmp_item)
            Next
            ' If every record was skipped, the list is empty and setting index 0 throws.
            Me.cb_store.SelectedIndex = 0
        End If

        '初期化処理
        cb_calcTani.SelectedIndex = 0
        Me.SplitContainer2.Panel2Collapsed = True
        ct_repData.Series.Clear()
        If _limMode Then
            ' In limited mode, this prefix restricts queries to order-info codes of 500 or below.
            ' It ends in "and " so further conditions can follow it.
            _limitSqlCommand = "c_注文情報コード<=500 and "
        End If

    End Sub

    Public Sub chgDgCol(colType As e_dgDispType)
        ' Clearing first means repeated calls replace the layout instead of stacking columns.
        dg_data.Columns.Clear()

        Dim tmp_col As DataGridViewColumn
        Dim tmp_lis As New List(Of DataGridViewColumn)
        Select Case colType

            Case f_Repeater.e_dgDispType.簡易表示

                ' The simple view is editable. Column names and headers differ: the column named
                ' 数値 is headed "値", and the one named 値 is headed "単位". Code that finds cells by
                ' name must use the enum names, not the header text.
                _dgMode = e_dgDispMode.Edit
                dg_data.ReadOnly = False

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDataCol.項目名.ToString
                tmp_col.HeaderText = e_dgDataCol.項目名.ToString
                tmp_col.Width = 230
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDataCol.数値.ToString
                tmp_col.HeaderText = "値"
                tmp_col.Width = 70
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDataCol.値.ToString
                tmp_col.HeaderText = "単位"
                tmp_col.Width = 60
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDataCol.説明.ToString
                tmp_col.HeaderText = e_dgDataCol.説明.ToString
                tmp_col.Width = 670
                dg_data.Columns.Add(tmp_col)

            Case f_Repeater.e_dgDispType.詳細表示

                ' The detailed view is read-only. Headers append unit suffixes, and only the first
                ' and last columns get explicit widths; the rest keep the default.
                _dgMode = e_dgDispMode.Disp
                dg_data.ReadOnly = True

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDateCol_dit.集計期間.ToString
                tmp_col.HeaderText = e_dgDateCol_dit.集計期間.ToString
                tmp_col.Width = 230
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDateCol_dit.リピート率.ToString
                tmp_col.HeaderText = e_dgDateCol_dit.リピート率.ToString & " [％]"
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDateCol_dit.注文数.ToString
                tmp_col.HeaderText = "累計注文数 [回]"
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDateCol_dit.顧客数.ToString
                tmp_col.HeaderText = "累計顧客数 [人]"
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDateCol_dit.リピーター数.ToString
                tmp_col.HeaderText = e_dgDateCol_dit.リピーター数.ToString & " [人]"
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDateCol_dit.新規顧客.ToString
                tmp_col.HeaderText = e_dgDateCol_dit.新規顧客.ToString & " [人]"
                dg_data.Columns.Add(tmp_col)

                tmp_col = New DataGridViewColumn
                tmp_col.CellTemplate = New DataGridViewTextBoxCell()
                tmp_col.Name = e_dgDateCol_dit.平均リピート回数.ToString
                tmp_col.HeaderText = e_dgDateCol_dit.平均リピート回数.ToString & " [回]"
                tmp_col.Width = 150
                dg_data.Columns.Add(tmp_col)
        End Select

    End Sub


End Class
