''' <summary>
''' Tests the calendar's date arithmetic: CalendarDataSource.GetDaysBetween, and ReportingCalendar's
''' shared helpers for month bounds, weekends, weekday names, day columns and week numbers. VB date
''' literals are month/day/year in any culture.
''' </summary>
Public Class CalendarDataSourceTests

    <Fact>
    Public Sub GetDaysBetweenDropsTheTimesAndIncludesTheEndDay()
        Dim source As New CalendarDataSource()

        ' The times fall away: the days run from midnight of 27 February through 1 March 2024,
        ' passing the leap day, and the end day is included.
        Assert.Equal({#2/27/2024#, #2/28/2024#, #2/29/2024#, #3/1/2024#}, source.GetDaysBetween(#2/27/2024 6:30:00 PM#, #3/1/2024 8:00:00 AM#))
        Assert.Empty(source.GetDaysBetween(#3/2/2024#, #3/1/2024 11:00:00 PM#))
    End Sub
End Class

Public Class DateHelpersTests

    <Fact>
    Public Sub MonthBoundsAndWeekends()
        Assert.Equal(#2/1/2024#, ReportingCalendar.GetFirstDayOfMonth(#2/17/2024 3:00:00 PM#))
        Assert.Equal(#2/29/2024#, ReportingCalendar.GetLastDayOfMonth(#2/17/2024 3:00:00 PM#))
        Assert.Equal(#2/28/2026#, ReportingCalendar.GetLastDayOfMonth(#2/28/2026#))
        Assert.Equal(#12/31/2026#, ReportingCalendar.GetLastDayOfMonth(#12/1/2026#))

        Assert.True(ReportingCalendar.IsWeekend(#2/28/2026#))
        Assert.True(ReportingCalendar.IsWeekend(#3/1/2026#))
        Assert.False(ReportingCalendar.IsWeekend(#3/4/2026#))
    End Sub

    ''' <summary>
    ''' en-US weeks begin on Sunday, so Sunday 1 and Monday 2 March 2026 share week 10; de-DE weeks
    ''' begin on Monday, so that Sunday falls in column 6 and week 9.
    ''' </summary>
    <Theory>
    <InlineData("en-US", "Sunday", 0, 10, 1, 10)>
    <InlineData("de-DE", "Sonntag", 6, 9, 0, 10)>
    Public Sub DayColumnsAndWeeksFollowTheCulture(culture As String, sundayName As String, sundayColumn As Integer, sundayWeek As Integer, mondayColumn As Integer, mondayWeek As Integer)
        CultureInfo.CurrentCulture = New CultureInfo(culture)

        Assert.Equal(sundayName, ReportingCalendar.GetDayOfWeekName(#3/1/2026#))
        Assert.Equal(sundayColumn, ReportingCalendar.GetDayOfWeek(#3/1/2026#))
        Assert.Equal(sundayWeek, ReportingCalendar.GetWeekOfYear(#3/1/2026#))
        Assert.Equal(mondayColumn, ReportingCalendar.GetDayOfWeek(#3/2/2026#))
        Assert.Equal(mondayWeek, ReportingCalendar.GetWeekOfYear(#3/2/2026#))
    End Sub
End Class
