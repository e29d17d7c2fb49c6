' Provides two helpers for string tables, plus a date converter. hs_orMaper holds ordered lists of
' rules and rewrites a copy of a one- or two-dimensional string array, forwards or backwards. Each
' rule does a substring replacement, a whole-value table lookup, or a call to a pluggable
' i_hs_cnvMethod converter. hs_window_sentaku builds a read-only grid of button cells from an
' array and shows it as a borderless modal popup at the mouse pointer. It returns what the user
' clicked once the grid itself closes the popup. hs_orMaperMethod_date is one converter that
' reformats date-like text.
Imports System.Windows.Forms
Imports System.Drawing

''' <summary>
''' Callers fill _d2Setting or _d1Setting before calling the matching map function; the lists
''' persist across calls, so one instance can map many arrays with the same rules.
''' </summary>
Public Class hs_orMaper

    ''' <summary>
    ''' Rules for d2ArrayMap, applied in list order so each rule sees the output of the rules before
    ''' it.
    ''' </summary>
    Public _d2Setting As New List(Of s_orMapSetting)
    ''' <summary>
    ''' Rules for d1ArrayMap, applied in list order like the two-dimensional list.
    ''' </summary>
    Public _d1Setting As New List(Of s_orMapSetting)
    ''' <summary>
    ''' 正 takes each rule from its moto side to its ato side (or through sei); 逆 goes from ato to
    ''' moto (or through gyaku).
    ''' </summary>
    Public Enum e_houkou
        正
        逆
    End Enum
    ''' <summary>
    ''' 配列の状態を指定した条件に従って、マップとして変換する
    ''' </summary>
    ''' <param name="array">指定配列</param>
    ''' <param name="houkou">指定方向　正と逆がある</param>
    Public Function d2ArrayMap(ByVal array(,) As String, Optional ByVal houkou As e_houkou = e_houkou.正) As String(,)
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0
        ' Clone gives a new array of the same shape, so the caller's array is left unchanged; the
        ' rules then overwrite elements of the copy only.
        Dim v_arrayMap(,) As String = array.Clone


        ' Rules run in list order for both 正 and 逆.
        For i = 0 To _d2Setting.Count - 1
            Select Case _d2Setting(i)._syoriCode
                Case s_orMapSetting.e_syoriCode.全体対象
                    ' Every cell is visited once per rule, with the second index in the outer loop
                    ' and the first index inner.
                    For j = 0 To v_arrayMap.GetUpperBound(1)
                        For k = 0 To v_arrayMap.GetUpperBound(0)
                            Select Case _d2Setting(i)._syoriMode
                                Case 0
                                    ' Mode 0 replaces every occurrence of the substring, e.g. moto
                                    ' "-" and ato "/" turn "a-b-c" into "a/b/c"; 逆 swaps the two
                                    ' roles.
                                    If houkou = houkou.正 Then v_arrayMap(k, j) = Replace(v_arrayMap(k, j), _d2Setting(i)._moto, _d2Setting(i)._ato)
                                    If houkou = houkou.逆 Then v_arrayMap(k, j) = Replace(v_arrayMap(k, j), _d2Setting(i)._ato, _d2Setting(i)._moto)
                                Case 1
                                    ' Mode 1 matches the whole cell value: its first position in
                                    ' _motoArray picks the entry at the same position in
                                    ' _atoArray, e.g. {"A","B"} and {"1","2"} turn "B" into "2"
                                    ' forwards and "2" back into "B" in reverse. Both lookups run
                                    ' whatever the direction, and a value found in neither table
                                    ' stays as it is.
                                    Dim motoNo As Integer = Array.IndexOf(_d2Setting(i)._motoArray, v_arrayMap(k, j))
                                    Dim atoNo As Integer = Array.IndexOf(_d2Setting(i)._atoArray, v_arrayMap(k, j))
                                    If houkou = houkou.正 AndAlso motoNo <> -1 Then v_arrayMap(k, j) = _d2Setting(i)._atoArray(motoNo)
                                    If houkou = houkou.逆 AndAlso atoNo <> -1 Then v_arrayMap(k, j) = _d2Setting(i)._motoArray(atoNo)
                                Case 2
                                    ' Mode 2 hands the cell to the rule's converter and stores
                                    ' whatever it returns.
                                    If houkou = houkou.正 Then v_arrayMap(k, j) = _d2Setting(i)._hs_cnvMethod.sei(v_arrayMap(k, j))
                                    If houkou = houkou.逆 Then v_arrayMap(k, j) = _d2Setting(i)._hs_cnvMethod.gyaku(v_arrayMap(k, j))
                            End Select
                        Next
                    Next
                ' 行対象 fixes the second index at _taisyouIndex and walks the first index, so only
                ' cells (j, _taisyouIndex) change; an index past the second bound throws
                ' IndexOutOfRangeException.
                Case s_orMapSetting.e_syoriCode.行対象
                    For j = 0 To v_arrayMap.GetUpperBound(0)
                        Select Case _d2Setting(i)._syoriMode
                            Case 0
                                If houkou = houkou.正 Then v_arrayMap(j, _d2Setting(i)._taisyouIndex) = Replace(v_arrayMap(j, _d2Setting(i)._taisyouIndex), _d2Setting(i)._moto, _d2Setting(i)._ato)
                                If houkou = houkou.逆 Then v_arrayMap(j, _d2Setting(i)._taisyouIndex) = Replace(v_arrayMap(j, _d2Setting(i)._taisyouIndex), _d2Setting(i)._ato, _d2Setting(i)._moto)
                            Case 1
                                Dim motoNo As Integer = Array.IndexOf(_d2Setting(i)._motoArray, v_arrayMap(j, _d2Setting(i)._taisyouIndex))
                                Dim atoNo As Integer = Array.IndexOf(_d2Setting(i)._atoArray, v_arrayMap(j, _d2Setting(i)._taisyouIndex))
                                If houkou = houkou.正 AndAlso motoNo <> -1 Then v_arrayMap(j, _d2Setting(i)._taisyouIndex) = _d2Setting(i)._atoArray(motoNo)
                                If houkou = houkou.逆 AndAlso atoNo <> -1 Then v_arrayMap(j, _d2Setting(i)._taisyouIndex) = _d2Setting(i)._motoArray(atoNo)
                            Case 2
                                If houkou = houkou.正 Then v_arrayMap(j, _d2Setting(i)._taisyouIndex) = _d2Setting(i)._hs_cnvMethod.sei(v_arrayMap(j, _d2Setting(i)._taisyouIndex))
                                If houkou = houkou.逆 Then v_arrayMap(j, _d2Setting(i)._taisyouIndex) = _d2Setting(i)._hs_cnvMethod.gyaku(v_arrayMap(j, _d2Setting(i)._taisyouIndex))
                        End Select
                    Next
                ' 列対象 mirrors that: the first index is fixed at _taisyouIndex and the second index
                ' is walked.
                Case s_orMapSetting.e_syoriCode.列対象
                    For j = 0 To v_arrayMap.GetUpperBound(1)
                        Select Case _d2Setting(i)._syoriMode
                            Case 0
                                If houkou = houkou.正 Then v_arrayMap(_d2Setting(i)._taisyouIndex, j) = Replace(v_arrayMap(_d2Setting(i)._taisyouIndex, j), _d2Setting(i)._moto, _d2Setting(i)._ato)
                                If houkou = houkou.逆 Then v_arrayMap(_d2Setting(i)._taisyouIndex, j) = Replace(v_arrayMap(_d2Setting(i)._taisyouIndex, j), _d2Setting(i)._ato, _d2Setting(i)._moto)
                            Case 1
                                Dim motoNo As Integer = Array.IndexOf(_d2Setting(i)._motoArray, v_arrayMap(_d2Setting(i)._taisyouIndex, j))
                                Dim atoNo As Integer = Array.IndexOf(_d2Setting(i)._atoArray, v_arrayMap(_d2Setting(i)._taisyouIndex, j))
                                If houkou = houkou.正 AndAlso motoNo <> -1 Then v_arrayMap(_d2Setting(i)._taisyouIndex, j) = _d2Setting(i)._atoArray(motoNo)
                                If houkou = houkou.逆 AndAlso atoNo <> -1 Then v_arrayMap(_d2Setting(i)._taisyouIndex, j) = _d2Setting(i)._motoArray(atoNo)
                            Case 2
                                If houkou = houkou.正 Then v_arrayMap(_d2Setting(i)._taisyouIndex, j) = _d2Setting(i)._hs_cnvMethod.sei(v_arrayMap(_d2Setting(i)._taisyouIndex, j))
                                If houkou = houkou.逆 Then v_arrayMap(_d2Setting(i)._taisyouIndex, j) = _d2Setting(i)._hs_cnvMethod.gyaku(v_arrayMap(_d2Setting(i)._taisyouIndex, j))
                        End Select
                    Next
            End Select
        Next
        Return v_arrayMap
    End Function

    ''' <summary>
    ''' 一次元配列の状態を指定した条件に従って、マップとして変換する
    ''' </summary>
    ''' <param name="array">指定配列</param>
    ''' <param name="houkou">指定方向　正と逆がある</param>
    Public Function d1ArrayMap(ByVal array() As String, Optional ByVal houkou As e_houkou = e_houkou.正) As String()
        Dim i As Integer = 0
        Dim j As Integer = 0
        ' Copied as in d2ArrayMap, so the caller's array is not modified.
        Dim v_arrayMap() As String = array.Clone


        For i = 0 To _d1Setting.Count - 1
            Select Case _d1Setting(i)._syoriCode
                ' In one dimension 行対象 changes only the single element at _taisyouIndex, which
                ' must lie within the array bounds.
                Case s_orMapSetting.e_syoriCode.行対象
                    Select Case _d1Setting(i)._syoriMode
                        Case 0
                            If houkou = houkou.正 Then v_arrayMap(_d1Setting(i)._taisyouIndex) = Replace(v_arrayMap(_d1Setting(i)._taisyouIndex), _d1Setting(i)._moto, _d1Setting(i)._ato)
                            If houkou = houkou.逆 Then v_arrayMap(_d1Setting(i)._taisyouIndex) = Replace(v_arrayMap(_d1Setting(i)._taisyouIndex), _d1Setting(i)._ato, _d1Setting(i)._moto)
                        Case 1
                            Dim motoNo As Integer = Array.IndexOf(_d1Setting(i)._motoArray, v_arrayMap(_d1Setting(i)._taisyouIndex))
                            Dim atoNo As Integer = Array.IndexOf(_d1Setting(i)._atoArray, v_arrayMap(_d1Setting(i)._taisyouIndex))
                            If houkou = houkou.正 AndAlso motoNo <> -1 Then v_arrayMap(_d1Setting(i)._taisyouIndex) = _d1Setting(i)._atoArray(motoNo)
                            If houkou = houkou.逆 AndAlso atoNo <> -1 Then v_arrayMap(_d1Setting(i)._taisyouIndex) = _d1Setting(i)._motoArray(atoNo)
                        Case 2
                            If houkou = houkou.正 Then v_arrayMap(_d1Setting(i)._taisyouIndex) = _d1Setting(i)._hs_cnvMethod.sei(v_arrayMap(_d1Setting(i)._taisyouIndex))
                            If houkou = houkou.逆 Then v_arrayMap(_d1Setting(i)._taisyouIndex) = _d1Setting(i)._hs_cnvMethod.gyaku(v_arrayMap(_d1Setting(i)._taisyouIndex))
                    End Select
                ' 全体対象 and 列対象 behave the same here: every element goes through the rule.
                Case s_orMapSetting.e_syoriCode.全体対象, s_orMapSetting.e_syoriCode.列対象
                    For j = 0 To v_arrayMap.GetUpperBound(0)
                        Select Case _d1Setting(i)._syoriMode
                            Case 0
                                If houkou = houkou.正 Then v_arrayMap(j) = Replace(v_arrayMap(j), _d1Setting(i)._moto, _d1Setting(i)._ato)
                                If houkou = houkou.逆 Then v_arrayMap(j) = Replace(v_arrayMap(j), _d1Setting(i)._ato, _d1Setting(i)._moto)
                            Case 1
                                Dim motoNo As Integer = Array.IndexOf(_d1Setting(i)._motoArray, v_arrayMap(j))
                                Dim atoNo As Integer = Array.IndexOf(_d1Setting(i)._atoArray, v_arrayMap(j))
                                If houkou = houkou.正 AndAlso motoNo <> -1 Then v_arrayMap(j) = _d1Setting(i)._atoArray(motoNo)
                                If houkou = houkou.逆 AndAlso atoNo <> -1 Then v_arrayMap(j) = _d1Setting(i)._motoArray(atoNo)
                            Case 2
                                If houkou = houkou.正 Then v_arrayMap(j) = _d1Setting(i)._hs_cnvMethod.sei(v_arrayMap(j))
                                If houkou = houkou.逆 Then v_arrayMap(j) = _d1Setting(i)._hs_cnvMethod.gyaku(v_arrayMap(j))
                        End Select
                    Next
            End Select
        Next
        Return v_arrayMap
    End Function

    ''' <summary>
    ''' One mapping rule; the constructor used decides _syoriMode, which selects how the map
    ''' functions apply it.
    ''' </summary>
    Public Structure s_orMapSetting
        Enum e_syoriCode
            全体対象
            行対象
            列対象
        End Enum

        ''' <summary>
        ''' 0 全体対象 1.行対象 2.列対象
        ''' </summary>
        Dim _syoriCode As Integer
        ''' <summary>
        ''' The fixed index for 行対象 and 列対象 rules; 全体対象 ignores it.
        ''' </summary>
        Dim _taisyouIndex As Integer
        ''' <summary>
        ''' Substring pair for mode 0: 正 replaces _moto with _ato, 逆 the reverse.
        ''' </summary>
        Dim _moto As String
        Dim _ato As String
        ''' <summary>
        ''' Converter called by mode 2.
        ''' </summary>
        Dim _hs_cnvMethod As i_hs_cnvMethod
        ''' <summary>
        ''' Lookup tables for mode 1, paired by position: entry i of one maps to entry i of the
        ''' other.
        ''' </summary>
        Dim _motoArray() As String
        Dim _atoArray() As String
        ''' <summary>
        ''' 0 substring replace, 1 table lookup, 2 converter; a structure built without a
        ''' constructor has 0 here and Nothing strings.
        ''' </summary>
        Dim _syoriMode As Integer


        ''' <summary>
        ''' Builds a mode 0 rule from one substring pair.
        ''' </summary>
        Sub New(ByVal syoriCode As e_syoriCode, ByVal taisyouIndex As Integer, ByVal moto As String, ByVal ato As String)
            _syoriCode = syoriCode
            _taisyouIndex = taisyouIndex
            _moto = moto
            _ato = ato
            _syoriMode = 0
        End Sub
        ''' <summary>
        ''' Builds a mode 1 rule; the arrays are kept by reference, so changing them afterwards
        ''' changes the rule.
        ''' </summary>
        Sub New(ByVal syoriCode As e_syoriCode, ByVal taisyouIndex As Integer, ByVal motoArray() As String, ByVal atoArray() As String)
            _syoriCode = syoriCode
            _taisyouIndex = taisyouIndex
            _atoArray = atoArray
            _motoArray = motoArray
            _syoriMode = 1

        End Sub
        ''' <summary>
        ''' Builds a mode 2 rule; the substring pair is cleared so only the converter takes part.
        ''' </summary>
        Sub New(ByVal syoriCode As e_syoriCode, ByVal taisyouIndex As Integer, ByVal hs_cnvMethod As i_hs_cnvMethod)
            _syoriCode = syoriCode
            _taisyouIndex = taisyouIndex
            _hs_cnvMethod = hs_cnvMethod
            _moto = Nothing
            _ato = Nothing
            _syoriMode = 2
        End Sub
    End Structure
#Region "hs_cnvMethod"
    ''' <summary>
    ''' Two-way converter for mode 2: sei runs for 正, gyaku for 逆.
    ''' </summary>
    Public Interface i_hs_cnvMethod
        Function sei(ByVal val As String) As String
        Function gyaku(ByVal val As String) As String
    End Interface
#End Region

End Class

Public Class hs_window_sentaku
    ''' <summary>
    ''' Shows val as a pick list and returns the chosen pair as a 2×1 array, or Nothing if the popup
    ''' closes without a click; val(0, i) sits in a hidden column and val(1, i) is shown, one row
    ''' per second index i.
    ''' </summary>
    Public Shared Function d2sentaku(ByVal val(,) As String, Optional ByVal maxRow As Integer = 0, Optional ByVal enptyHyde As Boolean = True, Optional ByVal widthUserPluth As Integer = 0) As String(,)
        ' 0 means "no limit given" and becomes -1. Otherwise the value becomes the last row
        ' index, e.g. maxRow 4 becomes 3 and caps the height at 4 rows.
        If maxRow <> 0 Then maxRow = maxRow - 1 Else maxRow = -1
        Dim dg As New sentakuTow_dg
        With dg
            .ReadOnly = True
            .MultiSelect = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeRows = False
            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            .Dock = DockStyle.Fill
            ' The result is read back after ShowDialog by finding the grid under this name in the
            ' form's Controls.
            .Name = "hs_dg"
        End With

        ' Button cells make a click raise OnCellContentClick, which the grid subclasses use to
        ' take the chosen row.
        Dim Column1 As DataGridViewButtonColumn
        Column1 = New DataGridViewButtonColumn
        Column1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' The first column carries val(0, i) into the result but is never shown.
        Column1.Visible = False
        dg.Columns.Add(Column1)

        Column1 = New DataGridViewButtonColumn
        Column1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        dg.Columns.Add(Column1)

        Dim oneDt As DataGridViewRow
        Dim DtAddSotowList As New List(Of DataGridViewRow)

        Dim GitsuM As String = ""


        For i As Integer = 0 To val.GetUpperBound(1)
            ' With enptyHyde, rows whose shown value is empty are skipped, so their hidden value
            ' cannot be chosen.
            If enptyHyde AndAlso val(1, i) = "" Then Continue For
            oneDt = New DataGridViewRow
            oneDt.CreateCells(dg)
            oneDt.Height = dg.RowTemplate.Height
            oneDt.Cells(0).Value = val(0, i)
            oneDt.Cells(1).Value = val(1, i)
            DtAddSotowList.Add(oneDt)
            ' Keeps the longest shown text by character count, the first one on ties, as the
            ' sample for measuring width.
            If GitsuM.Length < Len(val(1, i)) Then GitsuM = val(1, i)
        Next
        ' Column width is that text's pixel width plus a 10-pixel margin.
        dg.Columns(1).Width = TextRenderer.MeasureText(GitsuM, Column1.DefaultCellStyle.Font, dg.Columns(1).CellTemplate.Size).Width + 10
        dg.Rows.AddRange(DtAddSotowList.ToArray)

        Dim sen As New sentaku_from
        ' Height starts from every entry in val, including rows skipped as empty.
        Dim leng As Integer = (val.GetUpperBound(1) + 1) * dg.RowTemplate.Height
        ' With no limit, or more than 16 rows asked for, at most 6 rows show, e.g. maxRow 20
        ' becomes 19 and lands here; otherwise the cap is the requested count, so asking for 16
        ' still shows up to 16.
        If maxRow = -1 OrElse maxRow > 15 Then
            If leng > 6 * dg.RowTemplate.Height Then leng = 6 * dg.RowTemplate.Height
        Else
            If leng > (maxRow + 1) * dg.RowTemplate.Height Then leng = (maxRow + 1) * dg.RowTemplate.Height
        End If
        With sen
            .ShowIcon = False
            .ShowInTaskbar = False
            ' The form is 5 pixels wider than the column plus any extra width the caller passes;
            ' the height adds 5 pixels below the rows.
            .Width = TextRenderer.MeasureText(GitsuM, Column1.DefaultCellStyle.Font, dg.Columns(1).CellTemplate.Size).Width + 15 + widthUserPluth
            .Height = leng + 5
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End With

        sen.Controls.Add(dg)
        ' ShowDialog blocks until the grid closes the form on a click or Escape.
        sen.ShowDialog()
        ' The result is read from the grid before Dispose releases the form and its controls.
        Dim res = CType(sen.Controls("hs_dg"), sentakuTow_dg).res
        sen.Dispose()
        Return res
    End Function

    ''' <summary>
    ''' Single-column variant: returns the clicked string, or an empty string when the popup is
    ''' closed with Escape.
    ''' </summary>
    Public Shared Function d1sentaku(ByVal val() As String, Optional ByVal maxRow As Integer = 0, Optional ByVal enptyHyde As Boolean = True, Optional ByVal widthUserPluth As Integer = 0) As String
        If maxRow <> 0 Then maxRow = maxRow - 1 Else maxRow = -1
        Dim dg As New sentaku_dg
        With dg
            .ReadOnly = True
            .MultiSelect = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeRows = False
            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            .Dock = DockStyle.Fill
            .Name = "hs_dg"
        End With

        Dim Column1 As DataGridViewButtonColumn
        Column1 = New DataGridViewButtonColumn
        Column1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dg.Columns.Add(Column1)

        Dim oneDt As DataGridViewRow
        Dim DtAddSotowList As New List(Of DataGridViewRow)

        Dim GitsuM As String = ""


        ' Each element becomes one row; with enptyHyde, empty strings are skipped.
        For Each v_string As String In val
            If enptyHyde AndAlso v_string = "" Then Continue For
            oneDt = New DataGridViewRow
            oneDt.CreateCells(dg)
            oneDt.Height = dg.RowTemplate.Height
            oneDt.Cells(0).Value = v_string
            DtAddSotowList.Add(oneDt)
            If GitsuM.Length < Len(v_string) Then GitsuM = v_string
        Next


        dg.Columns(0).Width = TextRenderer.MeasureText(GitsuM, Column1.DefaultCellStyle.Font, dg.Columns(0).CellTemplate.Size).Width + 10
        dg.Rows.AddRange(DtAddSotowList.ToArray)

        Dim sen As New sentaku_from
        ' Sizing follows d2sentaku, counting every element of val.
        Dim leng As Integer = (val.GetUpperBound(0) + 1) * dg.RowTemplate.Height
        If maxRow = -1 OrElse maxRow > 15 Then
            If leng > 6 * dg.RowTemplate.Height Then leng = 6 * dg.RowTemplate.Height
        Else
            If leng > (maxRow + 1) * dg.RowTemplate.Height Then leng = (maxRow + 1) * dg.RowTemplate.Height
        End If
        With sen
            .ShowIcon = False
            .ShowInTaskbar = False
            .Width = TextRenderer.MeasureText(GitsuM, Column1.DefaultCellStyle.Font, dg.Columns(0).CellTemplate.Size).Width + 15 + widthUserPluth
            .Height = leng + 5
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End With
        sen.Controls.Add(dg)
        sen.ShowDialog()
        Dim res = CType(sen.Controls("hs_dg"), sentaku_dg).res
        sen.Dispose()
        Return res
    End Function

    Private Class sentaku_from
        Inherits Form

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Puts the popup's top-left corner at the mouse pointer before it appears.
            Me.Location = New Point(Cursor.Position.X, Cursor.Position.Y)
            MyBase.OnLoad(e)
        End Sub
    End Class

    Private Class sentaku_dg
        Inherits DataGridView
        ''' <summary>
        ''' Stays an empty string unless a cell is clicked.
        ''' </summary>
        Public res As String = ""
        Protected Overrides Sub OnCellContentClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            ' The grid has a single column, so the current cell holds the clicked value.
            res = CurrentCell.Value.ToString
            ' The parent is the popup form, because the grid was added straight to its Controls.
            Dim basefrm As Form = Me.Parent
            basefrm.Close()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            MyBase.OnKeyDown(e)
            ' Key code 27 is Escape; it closes the popup and leaves res unchanged.
            If e.KeyCode = 27 Then
                Dim basefrm As Form = Me.Parent
                basefrm.Close()
            End If
        End Sub

    End Class
    Private Class sentakuTow_dg
        Inherits DataGridView
        ''' <summary>
        ''' 0列目 = icod 1列目　＝　値
        ''' </summary>
        Public res(,) As String = Nothing
        Protected Overrides Sub OnCellContentClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            ' ReDim makes a fresh 2×1 array: (0,0) comes from the hidden first column and (1,0)
            ' from the shown column of the current row, whichever cell was clicked.
            ReDim res(1, 0)
            res(0, 0) = Me.Item(0, CurrentRow.Index).Value.ToString
            res(1, 0) = Me.Item(1, CurrentRow.Index).Value.ToString
            Dim basefrm As Form = Me.Parent
            basefrm.Close()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            MyBase.OnKeyDown(e)
            ' Escape closes the popup with res still Nothing.
            If e.KeyCode = 27 Then
                Dim basefrm As Form = Me.Parent
                basefrm.Close()
            End If
        End Sub

    End Class
End Class

''' <summary>
''' Mode 2 converter for hs_orMaper that rewrites date-like text in the format given at
''' construction.
''' </summary>
Public Class hs_orMaperMethod_date
    Implements hs_orMaper.i_hs_cnvMethod

    Private _sitei As String = ""
    Public Sub New(ByVal sitei As Object)
        ' The format is fixed for the converter's lifetime.
        _sitei = sitei
    End Sub
    ''' <summary>
    ''' Text that IsDate accepts is parsed with CDate under the current culture and rewritten in the
    ''' stored format; other text is returned unchanged.
    ''' </summary>
    Public Function gyaku(ByVal val As String) As String Implements hs_orMaper.i_hs_cnvMethod.gyaku
        If Not IsDate(val) Then Return val
        Return CDate(val).ToString(_sitei)
    End Function

    ''' <summary>
    ''' Identical to gyaku, so 正 and 逆 give the same result with this converter.
    ''' </summary>
    Public Function sei(ByVal val As String) As String Implements hs_orMaper.i_hs_cnvMethod.sei
        If Not IsDate(val) Then Return val
        Return CDate(val).ToString(_sitei)
    End Function
End Class
