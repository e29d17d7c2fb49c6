''' <summary>
''' Helpers for WinForms controls: they fill DataGridView, ComboBox, ListBox and TreeView controls
''' from DataTables, arrays or hs_sql results, place a form near the cursor inside the primary
''' working area, write date headers over grid columns and shift DateTimePicker values. No state is
''' kept between calls; each method works only on the controls passed in. DataTable rows always pass
''' through a DataView filtered by the caller's RowFilter expression j with an empty sort, so they
''' keep table order. The Subs without Shared need an hs_contorol instance.
''' </summary>
Public Class hs_contorol

    ''' <summary>
    ''' Makes the current cell the first visible column of the first row whose colIndex cell equals
    ''' serchVal, using a late-bound comparison of the cell value with the string.
    ''' </summary>
    Public Shared Sub selDgColFromCode(ByRef dg As DataGridView, ByVal colIndex As Integer, ByVal serchVal As String)
        If dg.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim rIndex As Integer = 0
        '行のサーチ
        For Each r As DataGridViewRow In dg.Rows
            rIndex = r.Index
            If r.Cells(colIndex).Value = serchVal Then
                Exit For
            End If
        Next

        '列インデックス取得
        Dim colI As Integer = -1
        ' Setting CurrentCell to a hidden column throws, so the first Visible column is chosen and
        ' nothing happens if there is none.
        For Each c As DataGridViewColumn In dg.Columns
            If c.Visible = True Then
                colI = c.Index
                Exit For
            End If

        Next
        If colI = -1 Then
            Exit Sub
        End If

        dg.CurrentCell = dg(colI, rIndex)

    End Sub

    ''' <summary>
    ''' Centers the form on the cursor, then clamps it into the working-area size. With a 1920x1040
    ''' area and a 400x300 form, cursor (1900,1000) gives (1700,850), clamped to (1520,740); cursor
    ''' (100,50) gives (-100,-100), clamped to (0,0). The zero clamps run last, so an oversized form
    ''' lands at 0.
    ''' </summary>
    Public Shared Sub setMousePointForFrom_fromCenter(ByVal fromIns As Form)
        'マウスの位置を取得する
        Dim p As Point = Cursor.Position
        p.X = p.X - (fromIns.Width / 2)
        p.Y = p.Y - (fromIns.Height / 2)
        Dim maxW As Integer
        maxW = SystemInformation.WorkingArea.Width
        '如何に場所
        Dim wW As Integer = maxW - fromIns.Width
        If wW < p.X Then
            p.X = wW
        End If


        Dim maxH = SystemInformation.WorkingArea.Height
        Dim wH As Integer = maxH - fromIns.Height
        If wH < p.Y Then
            p.Y = wH
        End If

        If p.X < 0 Then
            p.X = 0
        End If
        If p.Y < 0 Then
            p.Y = 0
        End If

        '座標を設定する
        fromIns.Left = p.X
        fromIns.Top = p.Y
    End Sub

    ''' <summary>
    ''' Same clamping as setMousePointForFrom_fromCenter, but the form's top-left corner starts at
    ''' the cursor.
    ''' </summary>
    Public Shared Sub setMousePointForFrom(ByVal fromIns As Form)

        'マウスの位置を取得する
        Dim p As Point = Cursor.Position

        '如何に場所
        Dim maxW As Integer = SystemInformation.WorkingArea.Width
        '如何に場所
        Dim wW As Integer = maxW - fromIns.Width
        If wW < p.X Then
            p.X = wW
        End If


        Dim maxH = SystemInformation.WorkingArea.Height
        Dim wH As Integer = maxH - fromIns.Height
        If wH < p.Y Then
            p.Y = wH
        End If

        If p.X < 0 Then
            p.X = 0
        End If
        If p.Y < 0 Then
            p.Y = 0
        End If

        '座標を設定する
        fromIns.Left = p.X
        fromIns.Top = p.Y
    End Sub

    ''' <summary>
    ''' Builds a one-column criteria array of "1", 9 and the name box text for
    ''' hs_var.getArrayRowsFull, then shows the matches through hs_window_sentaku.d2sentaku. A
    ''' Nothing result clears both boxes; otherwise ansD(0, 0) fills the code box and ansD(1, 0) the
    ''' name box.
    ''' </summary>
    Public Shared Sub textBoxValSelect(ByRef codeTexBox As TextBox, ByRef nameTextBox As TextBox, ByVal selectDate As String(,), Optional widthPluth As Integer = 0)
        Dim strarr(2, 0) As String
        strarr(0, 0) = "1"
        strarr(1, 0) = 9
        strarr(2, 0) = nameTextBox.Text
        Dim ansData As String(,) = hs_var.getArrayRowsFull(selectDate, strarr)

        Dim ansD As String(,)
        ansD = hs_window_sentaku.d2sentaku(ansData, , , widthPluth)
        If IsNothing(ansD) = True Then
            codeTexBox.Text = ""
            nameTextBox.Text = ""
            Exit Sub
        End If
        codeTexBox.Text = ansD(0, 0)
        nameTextBox.Text = ansD(1, 0)
    End Sub

    ''' <summary>
    ''' Replacing Text moves the caret, so it is put back just past the insert: "abcd" with caret 2
    ''' and "XY" becomes "abXYcd" with caret 4. A selection is not replaced; the text goes in front
    ''' of it.
    ''' </summary>
    Public Shared Sub textboxInString(ByRef textbox As TextBox, ByVal inString As String)
        '選択開始位置を取得
        Dim st As Integer = textbox.SelectionStart
        '挿入する
        textbox.Text = textbox.Text.Insert(st, inString)
        '挿入後の文字列の、末尾にカーソルを移動する
        textbox.SelectionStart = st + inString.Length
    End Sub

    ''' <summary>
    ''' SortMode is set only on columns that exist now, so call this after the grid's columns are
    ''' defined.
    ''' </summary>
    Public Shared Sub dataGridSetting(ByRef dg As DataGridView)
        dg.ReadOnly = True
        dg.AllowUserToDeleteRows = False
        dg.AllowUserToOrderColumns = False
        dg.AllowUserToResizeColumns = False
        dg.AllowUserToResizeRows = False

        dg.MultiSelect = False

        dg.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing


        For Each c As DataGridViewColumn In dg.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Each row of arry pairs a grid column arry(k, 0) with a DataTable column arry(k, 1); every
    ''' filtered row is appended and filled pair by pair. Rows.Clear and Rows.Add need a grid
    ''' without a DataSource.
    ''' </summary>
    Public Shared Sub datagrid_datateble(ByVal dg As DataGridView, ByVal dt As DataTable, ByVal j As String, ByVal arry As String(,))
        dg.Rows.Clear()
        Dim tableView As New DataView(dt, j, "", System.Data.DataViewRowState.CurrentRows)


        Dim ii As Integer
        Dim iii As Integer

        For ii = 0 To tableView.Count - 1
            dg.Rows.Add()
            For iii = 0 To arry.GetUpperBound(0)
                dg.Item(arry(iii, 0), dg.Rows.Count - 1).Value = tableView(ii).Item(arry(iii, 1))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Column start_col_int + k gets d plus k days as M/dd(weekday), so columns 3 to 9 show d to d
    ''' + 6; headers whose abbreviated weekday name equals "日" turn maroon and all others are set
    ''' black, resetting colours from earlier calls.
    ''' </summary>
    Sub grid_hiduke_2(ByRef dg As DataGridView, ByVal d As Date, ByVal start_col_int As Integer, ByVal end_col_int As Integer) 'データグリッドに上段日付を入れる
        dg.Columns(start_col_int).HeaderText = Format(d, "M/dd") & "(" & WeekdayName(Weekday(d, FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday) & ")"

        If WeekdayName(Weekday(d, FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday) = "日" Then
            dg.Columns(start_col_int).HeaderCell.Style.ForeColor = Color.Maroon
        Else
            dg.Columns(start_col_int).HeaderCell.Style.ForeColor = Color.Black
        End If

        For i As Integer = start_col_int To end_col_int
            dg.Columns(i).HeaderText = Format(DateAdd("d", i - start_col_int, d), "M/dd") & "(" & WeekdayName(Weekday(DateAdd("d", i - start_col_int, d), FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday) & ")"
            If WeekdayName(Weekday(DateAdd("d", i - start_col_int, d), FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday) = "日" Then
                dg.Columns(i).HeaderCell.Style.ForeColor = Color.Maroon
            Else
                dg.Columns(i).HeaderCell.Style.ForeColor = Color.Black
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same dating as grid_hiduke_2, but the weekday sits on a second header line after vbNewLine
    ''' and the highlight is DarkRed.
    ''' </summary>
    Sub grid_hiduke(ByVal dg As DataGridView, ByVal d As Date, ByVal start_col_int As Integer, ByVal end_col_int As Integer) 'データグリッドに上段日付を入れる
        dg.Columns(start_col_int).HeaderText = Format(d, "M/dd") & vbNewLine & WeekdayName(Weekday(d, FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday)
        If WeekdayName(Weekday(d, FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday) = "日" Then
            dg.Columns(start_col_int).HeaderCell.Style.ForeColor = Color.DarkRed
        Else
            dg.Columns(start_col_int).HeaderCell.Style.ForeColor = Color.Black
        End If

        For i As Integer = start_col_int To end_col_int
            dg.Columns(i).HeaderText = Format(DateAdd("d", i - start_col_int, d), "M/dd") & vbNewLine & WeekdayName(Weekday(DateAdd("d", i - start_col_int, d), FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday)
            If WeekdayName(Weekday(DateAdd("d", i - start_col_int, d), FirstDayOfWeek.Sunday), True, FirstDayOfWeek.Sunday) = "日" Then
                dg.Columns(i).HeaderCell.Style.ForeColor = Color.DarkRed
            Else
                dg.Columns(i).HeaderCell.Style.ForeColor = Color.Black
            End If
        Next

    End Sub

    ''' <summary>
    ''' Adds one top-level node titled one after any existing nodes, with the strings of tow as its
    ''' children in order; an empty tow gives a node with no children.
    ''' </summary>
    Sub tree_make(ByVal tree As TreeView, ByVal one As String, ByVal tow() As String) '所定のツリーを作る（文字列のみ,文字列のみ）
        Dim itemTowTemp(tow.GetUpperBound(0)) As TreeNode

        Dim itemTowBase As TreeNode
        Dim itemOne() As TreeNode

        Dim iii As Integer
        For iii = 0 To tow.GetUpperBound(0)
            itemTowBase = New TreeNode(tow(iii))
            itemTowTemp(iii) = itemTowBase
        Next

        itemOne = New TreeNode() {New TreeNode(one, itemTowTemp)}

        tree.Nodes.AddRange(itemOne)

    End Sub

    ''' <summary>
    ''' img(k) is both ImageIndex and SelectedImageIndex of child k, so img needs at least as many
    ''' entries as tow.
    ''' </summary>
    Sub tree_make(ByVal tree As TreeView, ByVal one As String, ByVal tow() As String, ByVal img() As Integer) '所定のツリーを作る（文字列のみ,イメージ）
        Dim itemTowTemp(tow.GetUpperBound(0)) As TreeNode

        Dim itemTowBase As TreeNode
        Dim itemOne() As TreeNode

        Dim iii As Integer
        For iii = 0 To tow.GetUpperBound(0)
            itemTowBase = New TreeNode(tow(iii), img(iii), img(iii))
            itemTowTemp(iii) = itemTowBase
        Next

        itemOne = New TreeNode() {New TreeNode(one, itemTowTemp)}

        tree.Nodes.AddRange(itemOne)

    End Sub

    ''' <summary>
    ''' Inserts the root at position 0 with tow as children keyed by their own text; each thrre row
    ''' whose column 0 equals a child's text adds a grandchild named by column 1. img is indexed by
    ''' thrre row, so it needs one entry per thrre row.
    ''' </summary>
    Sub tree_make_2(ByVal tree As TreeView, ByVal one As String, ByVal tow() As String, ByVal thrre(,) As String, ByVal img() As Integer) 'ツリーを作る（文字列のみ,文字列のみ,文字列のみ)
        Dim ii As Integer = 0
        Dim iii As Integer = 0

        tree.Nodes.Insert(0, one)

        Dim twoItem As TreeNode
        For ii = 0 To tow.GetUpperBound(0)
            twoItem = tree.Nodes.Item(0)
            twoItem.Nodes.Add(tow(ii), tow(ii))

            For iii = 0 To thrre.GetUpperBound(0)
                If tow(ii) = thrre(iii, 0) Then
                    tree.Nodes.Item(0).Nodes.Item(ii).Nodes.Add(thrre(iii, 1), thrre(iii, 1), img(iii), img(iii))
                End If
            Next iii
        Next ii

    End Sub

    ''' <summary>
    ''' Same tree as the overload with images, but the root gets key "0" and no node gets an image.
    ''' </summary>
    Sub tree_make_2(ByVal tree As TreeView, ByVal one As String, ByVal tow() As String, ByVal thrre(,) As String) 'ツリーを作る（文字列のみ,文字列のみ,文字列のみ)
        Dim ii As Integer = 0
        Dim iii As Integer = 0

        ' The root goes to position 0, so Nodes.Item(0) in the loop always reaches it.
        tree.Nodes.Insert(0, "0", one)

        Dim twoItem As TreeNode
        For ii = 0 To tow.GetUpperBound(0)
            twoItem = tree.Nodes.Item(0)
            twoItem.Nodes.Add(tow(ii), tow(ii))

            For iii = 0 To thrre.GetUpperBound(0)
                If tow(ii) = thrre(iii, 0) Then
                    tree.Nodes.Item(0).Nodes.Item(ii).Nodes.Add(thrre(iii, 1), thrre(iii, 1))
                End If
            Next iii
        Next ii

    End Sub

    ''' <summary>
    ''' Each item's Key is the arry columns each followed by a space (columns A and B give "A B "),
    ''' its Value is val_colum, and DisplayMember and ValueMember name those DictionaryEntry
    ''' properties. Exceptions are swallowed so EndUpdate still runs, leaving DataSource unset on
    ''' failure.
    ''' </summary>
    Sub cmbo_in(ByVal combobox As ComboBox, ByVal table As DataTable, ByVal j As String, ByVal arry As String(), ByVal val_colum As String)
        combobox.DataSource = Nothing
        '描画を中止する
        combobox.BeginUpdate()

        Try
            Dim lhList As New ArrayList()
            Dim tableView As New DataView(table, j, "", System.Data.DataViewRowState.CurrentRows)

            Dim ii As Integer
            Dim iii As Integer = 0
            Dim addstr As String

            For ii = 0 To tableView.Count - 1
                addstr = ""
                For iii = 0 To arry.GetUpperBound(0)
                    addstr = addstr & tableView.Item(ii).Item(arry(iii)) & " "
                Next

                'ComboBoxのデータソースに追加
                lhList.Add(New DictionaryEntry(addstr, tableView.Item(ii).Item(val_colum)))
            Next

            combobox.DisplayMember = "Key"
            combobox.ValueMember = "Value"
            combobox.DataSource = lhList

        Catch ex As Exception
        End Try

        '描画を再開する
        combobox.EndUpdate()
    End Sub

    ''' <summary>
    ''' Same binding as cmbo_in for a ListBox; the DataView is disposed once the list is bound.
    ''' </summary>
    Sub listbox_in(ByVal listbox As ListBox, ByVal table As DataTable, ByVal j As String, ByVal arry As String(), ByVal val_colum As String)
        listbox.DataSource = Nothing
        '描画を中止する
        listbox.BeginUpdate()

        Try
            Dim lhList As New ArrayList()
            Dim tableView As New DataView(table, j, "", System.Data.DataViewRowState.CurrentRows)

            Dim ii As Integer
            Dim iii As Integer = 0
            Dim addstr As String
            For ii = 0 To tableView.Count - 1
                addstr = ""
                For iii = 0 To arry.GetUpperBound(0)
                    addstr = addstr & tableView.Item(ii).Item(arry(iii)) & " "
                Next

                'ListBoxのデータソースに追加
                lhList.Add(New DictionaryEntry(addstr, tableView.Item(ii).Item(val_colum)))
            Next

            listbox.DisplayMember = "Key"
            listbox.ValueMember = "Value"
            listbox.DataSource = lhList
            tableView.Dispose()

        Catch ex As Exception
        End Try

        '描画を再開する
        listbox.EndUpdate()
    End Sub

    ''' <summary>
    ''' Adds plain strings with no value column; Items.Clear runs outside the Try and needs a
    ''' ListBox without a DataSource.
    ''' </summary>
    Sub listbox_in(ByVal listbox As ListBox, ByVal table As DataTable, ByVal j As String, ByVal arry As String())
        listbox.Items.Clear()
        '描画を中止する
        listbox.BeginUpdate()

        Try
            Dim tableView As New DataView(table, j, "", System.Data.DataViewRowState.CurrentRows)

            Dim ii As Integer
            Dim iii As Integer
            Dim addstr As String
            For ii = 0 To tableView.Count - 1
                addstr = ""
                For iii = 0 To arry.GetUpperBound(0)
                    addstr = addstr & tableView.Item(ii).Item(arry(iii)) & " "
                Next

                'ListBoxに追加
                listbox.Items.Add(addstr)
            Next

            tableView.Dispose()

        Catch ex As Exception
        End Try

        '描画を再開する
        listbox.EndUpdate()
    End Sub

    ''' <summary>
    ''' DateAdd with "M" keeps the day when the target month has it, otherwise takes that month's
    ''' last day, so day 31 moved into a 30-day month becomes 30; a result outside MinDate to
    ''' MaxDate throws.
    ''' </summary>
    Public Shared Sub datetimepicker_M(ByVal dtp As DateTimePicker, ByVal val As Double)
        dtp.Value = DateAdd("M", val, dtp.Value)
    End Sub

    Public Shared Sub datetimepicker_d(ByVal dtp As DateTimePicker, ByVal val As Double)
        dtp.Value = DateAdd("D", val, dtp.Value)
    End Sub

    ''' <summary>
    ''' A val outside min to max throws ArgumentOutOfRangeException; Update repaints at once so the
    ''' bar moves while the UI thread stays busy.
    ''' </summary>
    Public Shared Sub ProgressBar(ByVal pb As ProgressBar, min As Integer, max As Integer, val As Integer)
        pb.Minimum = min
        pb.Maximum = max
        pb.Value = val
        pb.Update()
    End Sub


    ''' <summary>
    ''' データグリッドの作成
    ''' </summary>
    ''' <param name="con">データベースのコネクション</param>
    ''' <param name="tName">テーブル名</param>
    ''' <param name="dg">データグリッド</param>
    ''' <param name="j">ジョイント（指定省略可能）</param>
    Public Shared Sub creDatagrid(ByVal con As String, ByVal tName As String, ByRef dg As DataGridView, Optional ByVal j As String = "")
        If dg Is Nothing = True Then
            Exit Sub
        End If
        Dim i As Integer = 0
        Dim ii As Integer = 0

        Dim getCol(dg.Columns.Count - 1) As String
        For i = 0 To dg.Columns.Count - 1
            getCol(i) = dg.Columns(i).Name
        Next

        Dim dt As String(,) = hs_sql.sql_dr_return(con, tName, getCol, j)
        If dt(0, 0) = "can" Then
            Exit Sub
        End If

        dg.Rows.Clear()
        For i = 0 To dt.GetUpperBound(1)
            dg.Rows.Add()
            For ii = 0 To getCol.GetUpperBound(0)
                dg.Item(ii, i).Value = dt(ii, i)
            Next
        Next

    End Sub
    ''' <summary>
    ''' データグリッドの作成
    ''' </summary>
    ''' <param name="con">データベースのコネクション</param>
    ''' <param name="tName">テーブル名</param>
    ''' <param name="dg">データグリッド</param>
    ''' <param name="colView">カラムデータ,1文字目、データベースのカラムデータ、2文字目データグリッドのカラムデータ</param>
    ''' <param name="j">ジョイント（指定省略可能）</param>
    Public Shared Sub creDatagrid(ByVal con As String, ByVal tName As String, ByRef dg As DataGridView, ByVal colView As String(,), Optional ByVal j As String = "")
        If dg Is Nothing = True Then
            Exit Sub
        End If
        Dim i As Integer = 0
        Dim ii As Integer = 0
        ' getCol comes from colView through hs_var.arry2_arry1 with 0, while dt(ii, ...) goes to
        ' the grid column named colView(1, ii), so the two must line up by position.
        Dim getCol As String() = hs_var.arry2_arry1(colView, 0)
        Dim dt As String(,) = hs_sql.sql_dr_return(con, tName, getCol, j)
        If dt(0, 0) = "can" Then
            Exit Sub
        End If

        dg.Rows.Clear()
        For i = 0 To dt.GetUpperBound(1)
            dg.Rows.Add()
            For ii = 0 To getCol.GetUpperBound(0)
                dg.Item(colView(1, ii), i).Value = dt(ii, i)
            Next
        Next

    End Sub

End Class
