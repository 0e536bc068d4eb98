' Telerik report whose shared helpers turn a date into calendar positions. The last day of a month
' is found by adding one month to day 1 and stepping back a day, so February 2024 gives the 29th.
' Week number and day-of-week index follow the current culture's first day of week, and week 1 is
' the week holding January 1. The index is (day + 7 - first) Mod 7, so Sunday (0) under a Monday
' start gives 6. Day names come from the culture, while the weekend test is fixed to Saturday or
' Sunday.
Partial Public Class ReportingCalendar
    Inherits Telerik.Reporting.Report
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "public"

    Public Shared Function GetFirstDayOfMonth(ByVal value As DateTime) As DateTime
        Return New DateTime(value.Year, value.Month, 1)
    End Function

    Public Shared Function GetLastDayOfMonth(ByVal value As DateTime) As DateTime
        Return New DateTime(value.Year, value.Month, 1).AddMonths(1).AddDays(-1.0)
    End Function

    Public Shared Function GetWeekOfYear(ByVal value As DateTime) As Integer
        Dim firstDay As DayOfWeek = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
        Return System.Globalization.CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(value, Globalization.CalendarWeekRule.FirstDay, firstDay)
    End Function

    Public Shared Function GetDayOfWeek(ByVal value As DateTime) As Integer
        Dim firstIndex As Integer = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
        Dim dayIndex As Integer = value.DayOfWeek
        Return (dayIndex + 7 - firstIndex) Mod 7
    End Function

    Public Shared Function GetDayOfWeekName(ByVal value As DateTime) As String
        Dim names As String() = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.DayNames
        Return names(value.DayOfWeek)
    End Function

    Public Shared Function IsWeekend(ByVal value As DateTime) As Boolean
        Return value.DayOfWeek = DayOfWeek.Sunday OrElse value.DayOfWeek = DayOfWeek.Saturday
    End Function

#End Region
End Class
