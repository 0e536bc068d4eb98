''' <summary>
''' Renders ReportingCalendar and EventsForDayReport through ReportProcessor and checks the HTML
''' with regular expressions. The date parameters go in as strings, which the processor converts
''' with the current culture, so each test sets en-US first. Events are random, so their rows are
''' checked by pattern and by count ranges rather than by value.
''' </summary>
Public Class ReportTests

    ' An event row: a time and a title.
    Private Const EventRow As String = "<div><span>([^<]*)</span> <span>([^<]*)</span></div>"

    ' A calendar cell: its style, the day number that heads the day's EventsForDayReport, and its event rows.
    Private Const Cell As String = "<td style=""([^""]*)""><div><div><span>(\d*)</span></div>((?:" & EventRow & ")*)</div></td>"

    ''' <summary>
    ''' The style attributes Css writes for a calendar cell, with colours in lowercase hex: a
    ''' weekday in the range, a weekend day, and a cell with no day of the range.
    ''' </summary>
    Private Const Plain As String = "color:#400000"
    Private Const Weekend As String = "background-color:#ffedc3;color:#ff0000"
    Private Const NoDay As String = "background-color:#e2e2e2;color:#400000"

    ' As the example host does: the values go to the report's parameters in their order.
    Private Shared Function Render(report As Report, ParamArray values As Object()) As String
        Dim source As New InstanceReportSource With {.ReportDocument = report}
        For i = 0 To values.Length - 1
            source.Parameters.Add(New Parameter(report.ReportParameters(i).Name, values(i)))
        Next
        Return Encoding.UTF8.GetString(New ReportProcessor().RenderReport("HTML", source, Nothing).DocumentBytes)
    End Function

    ' Checks each event row: a time from 8:00 AM to 7:58 PM and a title from RandomEventsGenerator's
    ' lists. Returns how many there are.
    Private Shared Function CountEvents(html As String) As Integer
        Dim rows = Regex.Matches(html, EventRow)
        For Each row As Match In rows
            Assert.InRange(DateTime.Parse(row.Groups(1).Value).TimeOfDay, New TimeSpan(8, 0, 0), New TimeSpan(19, 58, 0))
            Assert.Matches("^(Meet|Lunch with|Visit) (John|Sarah|Debora)$", row.Groups(2).Value)
        Next
        Return rows.Count
    End Function

    <Fact>
    Public Sub CalendarShowsTheRangeByMonthWeekAndWeekdayWithEachDaysEvents()
        CultureInfo.CurrentCulture = New CultureInfo("en-US")

        Dim html = Render(New ReportingCalendar(), "2026-02-26", "2026-03-03")

        Assert.Contains(">Calendar Report<", html)
        Assert.Contains(">from 2/26/2026 to 3/3/2026<", html)
        ' The range runs from Thursday 26 February to Tuesday 3 March, so only Wednesday has no
        ' column; en-US puts Sunday first.
        Assert.Equal({"Sunday", "Monday", "Tuesday", "Thursday", "Friday", "Saturday"}, Regex.Matches(html, "<th style=""[^""]*"">(\w+)</th>").Select(Function(m) m.Groups(1).Value))
        ' The first part is the page up to the table and the second is the header row, which
        ' leaves the data rows: one week for each month, weeks 9 and 10.
        Dim rows = html.Split("<tr>").Skip(2).ToArray()
        Assert.Equal(2, rows.Length)
        Assert.Matches("^<th rowspan=""1""[^>]*>February, 2026</th><th rowspan=""1""[^>]*>9</th><td", rows(0))
        Assert.Matches("^<th rowspan=""1""[^>]*>March, 2026</th><th rowspan=""1""[^>]*>10</th><td", rows(1))
        Dim cells = Regex.Matches(html, Cell)
        ' Two rows of six columns: February's Sunday to Tuesday and March's Thursday to Saturday
        ' hold no day of the range, so those cells render with an empty day number.
        Assert.Equal({"", "", "", "26", "27", "28", "1", "2", "3", "", "", ""}, cells.Select(Function(c) c.Groups(2).Value))
        ' 28 February and 1 March are the weekend days.
        Assert.Equal({NoDay, NoDay, NoDay, Plain, Plain, Weekend, Weekend, Plain, Plain, NoDay, NoDay, NoDay}, cells.Select(Function(c) c.Groups(1).Value))
        For Each c As Match In cells
            Assert.InRange(CountEvents(c.Groups(3).Value), 0, 4)
        Next
    End Sub

    <Fact>
    Public Sub CalendarWithNoParametersShowsTheCurrentMonth()
        CultureInfo.CurrentCulture = New CultureInfo("en-US")
        Dim first = New DateTime(Today.Year, Today.Month, 1)
        Dim last = first.AddMonths(1).AddDays(-1)

        Dim html = Render(New ReportingCalendar())

        Assert.Contains($">from {first:d} to {last:d}<", html)
        ' Cells come week by week, so the day numbers are sorted before they are matched against
        ' each day of the month, once each.
        Assert.Equal(Enumerable.Range(1, last.Day).Select(Function(day) day.ToString()), Regex.Matches(html, Cell).Select(Function(c) c.Groups(2).Value).Where(Function(day) day <> "").OrderBy(Function(day) CInt(day)))
    End Sub

    <Fact>
    Public Sub EventsForDayListsTheDaysEventsUnderItsNumber()
        CultureInfo.CurrentCulture = New CultureInfo("en-US")
        Dim page = "^<!DOCTYPE html><html><head><meta charset=""utf-8""></head><body><div><div><span>{0}</span></div>{1}</div></body></html>$"

        ' A day has zero to four random events: render until some come.
        Dim html = Enumerable.Range(0, 50).Select(Function(i) Render(New EventsForDayReport(), "2026-12-15")).First(Function(h) Regex.IsMatch(h, EventRow))

        Assert.Matches(String.Format(page, "15", "(?:" & EventRow & ")+"), html)
        Assert.InRange(CountEvents(html), 1, 4)
        ' Without a date, the page has an empty day number and no event row.
        Assert.Matches(String.Format(page, "", ""), Render(New EventsForDayReport()))
    End Sub
End Class
