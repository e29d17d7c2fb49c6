Imports System
Imports System.Drawing
Imports System.Collections
Imports System.ComponentModel
Imports System.Windows.Forms
''' <summary>
''' Pop-up picker for a path through a tree. Each dataMas entry is
''' "code&gt;@&gt;level1&gt;@&gt;level2...". The grid lists the distinct items at the current depth
''' under the items already chosen. Clicking an item goes one level deeper, the return button goes
''' back one level, and reaching a level with no items closes the dialog with the code and the
''' chosen path.
''' </summary>
Public Class hs_window_HierarchyTable
    Dim f As New sentaku_from
    ''' <summary>
    ''' maxRow 10 is stored as 9, and the height cap below adds 1 back, so up to 10 rows show. A
    ''' stored value of 0 or above 15 caps the grid at 6 rows. Example: 25 entries with 22-pixel
    ''' rows give h = 550, capped to 220, so the form is 225 high.
    ''' </summary>
    Public Sub New(ByVal dataMas() As String, Optional ByVal maxRow As Integer = 10, Optional ByVal minWidth As Integer = 200)
        If maxRow <> 0 Then
            maxRow = maxRow - 1
        End If

        f._maxRow = maxRow
        f._minWidth = minWidth
        f.KeyPreview = True
        With f.dg
            .ReadOnly = True
            .MultiSelect = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeRows = False
            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            .Dock = DockStyle.Bottom
            .Name = "hs_dg"
            .ScrollBars = ScrollBars.Both
            .BackgroundColor = Color.White
        End With
        f.dgCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        f.dg.Columns.Add(f.dgCol)
        f.retunButtom.Text = "戻る"
        f.retunButtom.Width = 100
        f.retunButtom.Dock = DockStyle.Top
        '高さの設定
        Dim h As Integer = (dataMas.GetUpperBound(0) + 1) * f.dg.RowTemplate.Height
        If f._maxRow = 0 OrElse f._maxRow > 15 Then
            If h > 6 * f.dg.RowTemplate.Height Then
                h = 6 * f.dg.RowTemplate.Height
            End If
        Else
            If h > (f._maxRow + 1) * f.dg.RowTemplate.Height Then
                h = (f._maxRow + 1) * f.dg.RowTemplate.Height
            End If
        End If
        With f
            .ShowIcon = False
            .ShowInTaskbar = False
            .Height = h + 5
            .FormBorderStyle = FormBorderStyle.None
        End With

        f.dirTextBox.Dock = DockStyle.Top
        f.Controls.Add(f.dirTextBox)
        f.Controls.Add(f.retunButtom)
        f.Controls.Add(f.dg)

        ' The grid is docked to the bottom and gets the height left after the path box and the
        ' return button.
        f.dg.Height = f.Height - (f.dirTextBox.Height + f.retunButtom.Height)
        Dim s As String
        Dim w As String()
        For Each s In dataMas
            ' Entry "A01>@>Food>@>Fruit" maps the key "Food>@>Fruit" to code "A01", the same
            ' string OnClosing rebuilds from the chosen items. Every entry needs at least one
            ' ">@>" so that w(1) exists. If two entries share a path, the later code wins.
            w = Split(s, ">@>", 2)
            f._delmStrToCode(w(1)) = w(0)
            f._dataMas.Add(Split(s, ">@>"))
        Next

    End Sub
    ''' <summary>
    ''' Resets the depth and path before each showing. Returns {code, path}, or Nothing when the
    ''' dialog was closed with Escape.
    ''' </summary>
    Public Function showDialog() As String()
        f._nowDepth = 0
        f._nowDepthString.Clear()
        f.ShowDialog()
        f.Dispose()
        If f._isCancel Then
            Return Nothing
        End If
        Return f._res
    End Function

    Private Class sentaku_from
        Inherits Form
        Public _nowDepth As Integer = 0
        Public _dataMas As New List(Of String())
        Public _nowDepthString As New List(Of String)
        Public _maxRow As Integer = 0
        Public _delmStrToCode As New Hashtable
        Public _isCancel As Boolean = False
        Public dg As New sentaku_dg
        Public dgCol As New DataGridViewButtonColumn
        Public retunButtom As New modoruButtom
        Public dirTextBox As New TextBox
        Public _minWidth As Integer = 200
        Public _res() As String
        ''' <summary>
        ''' The first table is built only once the form is shown, so the close made by setTable when
        ''' no items are found happens on a visible form.
        ''' </summary>
        Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
            MyBase.OnShown(e)
            setTable()
        End Sub
        ''' <summary>
        ''' Runs on every close, including Escape, so _res is always filled. If the dialog closes
        ''' partway down the path, the joined path may have no code, and res(0) is then Nothing.
        ''' </summary>
        Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
            Dim res(1) As String
            Dim s1 As String = ""
            For Each s As String In _nowDepthString
                hs_var.cnvDelimString(s1, s, ">@>")
            Next
            res(0) = _delmStrToCode(s1)

            res(1) = s1
            _res = res
            MyBase.OnClosing(e)
        End Sub
        Protected Overloads Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Opens with the top-left corner at the mouse pointer.
            Me.Location = New Point(Cursor.Position.X, Cursor.Position.Y)

            MyBase.OnLoad(e)
        End Sub
        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            'キー操作カスタマイズ
            MyBase.OnKeyDown(e)

            If e.KeyCode = Keys.Escape Then
                _isCancel = True
                Me.Close()
            End If
        End Sub
        ''' <summary>
        ''' Shows the chosen path joined with "&gt;&gt;" rather than the "&gt;@&gt;" used for
        ''' lookups.
        ''' </summary>
        Private Sub setDirTextbox()

            Dim s1 As String = ""
            For Each s As String In _nowDepthString
                hs_var.cnvDelimString(s1, s, ">>")
            Next
            Me.dirTextBox.Text = s1
        End Sub
        ''' <summary>
        ''' Example with entries "1&gt;@&gt;A&gt;@&gt;X", "2&gt;@&gt;A&gt;@&gt;Y" and "3&gt;@&gt;B".
        ''' Depth 0 lists A and B. Clicking A lists X and Y, because only entries whose level 1 is A
        ''' match. Clicking X finds nothing at depth 2 and closes, giving {"1", "A&gt;@&gt;X"}.
        ''' wkMas drops repeated items and keeps them in the order first seen.
        ''' </summary>
        Protected Friend Sub setTable()
            setDirTextbox()
            dg.Rows.Clear()

            Dim row As DataGridViewRow
            Dim rowMas As New List(Of DataGridViewRow)
            Dim depth As Integer = 0
            Dim i As Boolean = True
            Dim wkMas As New List(Of String)
            Dim str As String
            Dim header() As String
            Dim headerMas As New List(Of String)
            For Each mas() As String In _dataMas
                If _nowDepth + 1 <= mas.GetUpperBound(0) Then
                    If wkMas.Contains(mas(_nowDepth + 1)) Then
                        Continue For
                    End If
                    If _nowDepth = 0 Then
                        headerMas.Add(mas(_nowDepth + 1))
                        wkMas.Add(mas(_nowDepth + 1))
                    Else
                        i = True

                        For depth = 1 To _nowDepth
                            If _nowDepthString(depth - 1) <> mas(depth) Then
                                i = False
                                Exit For
                            End If
                        Next
                        If i Then
                            headerMas.Add(mas(_nowDepth + 1))
                            wkMas.Add(mas(_nowDepth + 1))
                        End If
                    End If
                End If
            Next
            ' Close does not stop this method; the remaining steps still run with an empty list.
            If headerMas.Count = 0 Then
                Me.Close()
            End If
            header = headerMas.ToArray
            str = ""
            For Each ward As String In header
                row = New DataGridViewRow
                row.CreateCells(dg)
                row.Height = dg.RowTemplate.Height
                row.Cells(0).Value = ward
                rowMas.Add(row)
                If str.Length < ward.Length Then
                    str = ward
                End If
            Next
            ' Rough width of 10 pixels per character plus 20: if the longest item is "Banana", the
            ' column is 80 wide.
            dg.Columns(0).Width = str.Length * 10 + 20


            dg.Rows.AddRange(rowMas.ToArray)

            ' The form width is the largest of the path text length times 10, _minWidth, and the
            ' column width.
            Dim w As Integer = dirTextBox.Text.Length * 10

            If w < _minWidth Then
                w = _minWidth
            End If
            If w < dg.Columns(0).Width Then
                w = dg.Columns(0).Width

            End If
            Me.Width = w

        End Sub

    End Class
    Private Class sentaku_dg
        Inherits DataGridView
        ''' <summary>
        ''' Depth and _nowDepthString grow together here, shrink together in modoruButtom, and are
        ''' reset together in showDialog, so Count always equals _nowDepth.
        ''' </summary>
        Protected Overloads Overrides Sub OnCellContentClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            Dim p As sentaku_from = Me.Parent

            p._nowDepth += 1

            p._nowDepthString.Add(p.dg.Item(e.ColumnIndex, e.RowIndex).Value.ToString)
            p.setTable()
        End Sub
        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            'キー操作カスタマイズ
            MyBase.OnKeyDown(e)
            ' The form also has KeyPreview set, so Escape is handled by the form as well; both
            ' paths set _isCancel before closing.
            If e.KeyCode = Keys.Escape Then
                Dim p As sentaku_from = Me.Parent
                p._isCancel = True
                p.Close()
            End If
        End Sub
    End Class


    Private Class modoruButtom
        Inherits Button
        Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
            MyBase.OnClick(e)
            Dim p As sentaku_from = Me.Parent
            ' At depth 0 the click does nothing, so the path list is never emptied past its start.
            If p._nowDepth > 0 Then
                p._nowDepth -= 1
                p._nowDepthString.RemoveAt(((p._nowDepthString.Count - 1)))
                p.setTable()
            End If
        End Sub
    End Class



End Class
