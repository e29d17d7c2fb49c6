Option Explicit On

Imports Microsoft.Office.Interop
Imports System.Drawing

''' <summary>
''' データーグリッドビューの内容をExcelに出力する。
''' </summary>
Public Class hs_dgPrint
    Implements IDisposable
    ''' <summary>
    ''' Each printDg call starts its own Excel instance and quits it before returning.
    ''' </summary>
    Private _dg As DataGridView
    Public Sub New(ByVal dg As DataGridView)

        _dg = dg
    End Sub

    ''' <summary>
    ''' データーグリッドをプリント
    ''' </summary>
    Public Sub printDg(Optional ByVal isViewColHeader As Boolean = True, Optional ByVal isAutoFit As Boolean = True, Optional ByVal isTatePrint As Boolean = True, Optional ByVal isColorSet As Boolean = True, Optional ByVal isFileOutPut As Boolean = False, Optional ByVal isFileOutPutName As String = "", Optional ByVal isPrintOut As Boolean = True)
        Dim colM As Integer
        Dim rowM As Integer
        Dim xlRow As Integer
        Dim xlCol As Integer
        Dim xlRowMax As Integer
        Dim xlColMax As Integer
        Dim kaigyoF As Boolean
        Dim maxColume As Integer
        Dim maxRow As Integer
        Dim maxColume_rtn As Integer
        Dim maxRow_rtn As Integer

        Dim xls As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xls.Workbooks.Add
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlBook.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)
        Try

            xlRow = 1
            xlCol = 1
            rowM = 0
            colM = 0
            kaigyoF = False
            maxColume = 1
            maxRow = 1
            maxColume_rtn = 0
            maxRow_rtn = 0
            ' Hidden columns are skipped, so header cells are packed to the left with no gaps.
            If isViewColHeader Then
                For colM = 0 To _dg.Columns.Count - 1
                    If _dg.Columns(colM).Visible = False Then
                        Continue For
                    End If

                    xlSheet.Cells(xlRow, xlCol).Value = _dg.Columns(colM).HeaderText

                    xlCol = xlCol + 1

                    If isColorSet Then
                        ' RGB packs the channels as the OLE color Excel takes, for example (255,0,0)
                        ' gives 255.
                        xlSheet.Cells(xlRow, xlCol - 1).Font.Color = RGB(_dg.Columns(colM).HeaderCell.Style.ForeColor.R, _
                                                                         _dg.Columns(colM).HeaderCell.Style.ForeColor.G, _
                                                                         _dg.Columns(colM).HeaderCell.Style.ForeColor.B)

                        ' Color.Empty has the name "0", so cells without an explicit back color keep
                        ' Excel's default fill.
                        If _dg.Columns(colM).HeaderCell.Style.BackColor.Name <> "0" Then
                            'セルの色
                            xlSheet.Cells(xlRow, xlCol - 1).Interior.Color = _
                               RGB(_dg.Columns(colM).HeaderCell.Style.BackColor.R, _
                                   _dg.Columns(colM).HeaderCell.Style.BackColor.G, _
                                   _dg.Columns(colM).HeaderCell.Style.BackColor.B)

                        End If
                    End If
                Next

                xlRow = 2
            End If
            xlCol = 1

            ' Hidden cells are skipped the same way, so data lines up under the packed headers.
            For rowM = 0 To _dg.Rows.Count - 1
                kaigyoF = False
                For colM = 0 To _dg.Columns.Count - 1
                    If xlCol > maxColume Then
                        maxColume = xlCol
                    End If
                    If _dg.Item(colM, rowM).Visible = False Then
                        Continue For
                    End If
                    'データー
                    xlSheet.Cells(xlRow, xlCol).Value = _dg.Item(colM, rowM).Value


                    If isColorSet Then
                        xlSheet.Cells(xlRow, xlCol).Font.Color = RGB(_dg.Item(colM, rowM).Style.ForeColor.R, _
                                                                     _dg.Item(colM, rowM).Style.ForeColor.G, _
                                                                     _dg.Item(colM, rowM).Style.ForeColor.B)

                        If _dg.Item(colM, rowM).Style.BackColor.Name <> "0" Then
                            'セルの色
                            xlSheet.Cells(xlRow, xlCol).Interior.Color = _
                               RGB(_dg.Item(colM, rowM).Style.BackColor.R, _
                                   _dg.Item(colM, rowM).Style.BackColor.G, _
                                   _dg.Item(colM, rowM).Style.BackColor.B)

                        End If

                    End If


                    xlCol = xlCol + 1
                    kaigyoF = True
                Next
                ' Both limits point one past the last filled cell. With a header and 2 rows of 3
                ' visible cells, maxRow is 4 and maxColume_rtn is 4.
                If maxRow < xlCol Then
                    maxRow = xlCol
                End If
                xlCol = 1
                ' A row with no visible cells leaves no blank line in the sheet.
                If kaigyoF Then
                    xlRow = xlRow + 1
                End If
                If xlRow > maxColume_rtn Then
                    maxColume_rtn = xlRow
                End If
            Next
            If isAutoFit Then xlSheet.Columns.AutoFit()

            ' Subclasses adjust the sheet here, after AutoFit and before printing or saving, so their
            ' changes appear in both.
            munualAdjustment(xlSheet, maxColume_rtn, maxRow)

            If isPrintOut Then
                If Not isTatePrint Then xlSheet.PageSetup.Orientation = Excel.XlPageOrientation.xlLandscape

                ' Zoom must be False or Excel ignores the FitToPages settings.
                xlSheet.PageSetup.Zoom = False
                xlSheet.PageSetup.FitToPagesTall = 1 '１枚にお
                xlSheet.PageSetup.FitToPagesWide = 1 '１枚にお
                xlSheet.PrintOut()
            End If

            If isFileOutPut Then
                Dim fpath As String = lordatix.hs_dialog.folder_dialog
                If isFileOutPutName = "" Then
                    isFileOutPutName = "名称未設定.xlsx"
                End If
                ' An empty folder path skips saving.
                If fpath <> "" Then
                    xlBook.SaveAs(fpath & "\" & isFileOutPutName)
                End If
            End If
        Finally
            '[xlBook]を保存せず閉じ
            xlBook.Close(False)

            '終了処
            xls.Quit()
        End Try

        'オブジェクトの解放
        xlSheet = Nothing
        xlBook = Nothing
        xls = Nothing

        ' Collecting after dropping the references lets the COM objects be released so the Excel
        ' process can exit.
        GC.Collect()
    End Sub
    Public Overridable Sub munualAdjustment(ByRef _xlSheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal _maxRowIndex As Integer, ByVal _maxColIndex As Integer)

    End Sub

    Private disposedValue As Boolean

    ''' <summary>
    ''' Nothing is held between calls, because the Excel objects are created and closed inside
    ''' printDg.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposedValue = False Then
            ' Releasing unmanaged resource...

            ' Handle freeing managed resources.
            If disposing Then
                ' Releasing managed resource...
            End If
        End If
        Me.disposedValue = True
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
