Imports lordatix

Public Class HsDayTests
    <Fact>
    Public Sub day_and_year_bounds_are_smalldatetime_minutes()
        Dim d = hs_day.getDayStartEndBySmallDateTime(New Date(2024, 2, 29, 15, 4, 5))
        Assert.Equal(New Date(2024, 2, 29), d(0))
        Assert.Equal(New Date(2024, 2, 29, 23, 59, 0), d(1))
        Dim y = hs_day.getYearStartEndBySmallDateTime(New Date(2024, 7, 3, 1, 2, 3))
        Assert.Equal(New Date(2024, 1, 1), y(0))
        Assert.Equal(New Date(2024, 12, 31, 23, 59, 0), y(1))
    End Sub

    <Fact>
    Public Sub delTime_drops_the_time()
        Assert.Equal(New Date(2024, 3, 5), hs_day.delTime(New Date(2024, 3, 5, 14, 3, 7)))
    End Sub
End Class
