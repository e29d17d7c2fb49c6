''' <summary>
''' Colors a DataGridViewRow as a day-per-column schedule. Column minColIndex stands for standDay,
''' and each following column is one day later. dspCol paints a cell with cor when
''' hs_comparison.period_day accepts that column's date for the given range, and stops once a date
''' passes maxDayT. standDay stays the default DateTime until reSetStandDay sets it.
''' </summary>
Public Class hs_sukejyuru
    Public minDay As DateTime
    Public maxDay As DateTime
    Public standDay As DateTime
    Public minColIndex As Integer
    Public maxColIndex As Integer
    Public cor As Color = Color.LightPink
    Public dgr As DataGridViewRow
    Public Sub New(minColIndexT As Integer, maxColIndexT As Integer)
        minColIndex = minColIndexT
        maxColIndex = maxColIndexT
    End Sub
    Public Sub reSetStandDay(standDayT As DateTime)
        standDay = standDayT
    End Sub
    Public Sub dspCol(ByRef dgrT As DataGridViewRow, minDayT As DateTime, maxDayT As DateTime)
        Dim cnt As Integer
        For cnt = minColIndex To maxColIndex
            If hs_comparison.period_day(minDayT, maxDayT, DateAdd(DateInterval.Day, cnt - minColIndex, standDay)) Then
                dgrT.Cells(cnt).Style.BackColor = cor
            End If
            If maxDayT < DateAdd(DateInterval.Day, cnt - minColIndex, standDay) Then Return
        Next
    End Sub
End Class
