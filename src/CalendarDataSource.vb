''' <summary>
''' Returns each calendar day from startDate through endDate inclusive, with the time of day dropped
''' from both; an end before the start gives an empty list.
''' </summary>
Public Class CalendarDataSource

    Public Function GetDaysBetween(ByVal startDate As DateTime, ByVal endDate As DateTime) As IEnumerable(Of DateTime)
        Dim currentDate As DateTime = startDate.Date
        endDate = endDate.Date

        Dim days As New List(Of DateTime)()

        While currentDate <= endDate
            days.Add(currentDate)
            currentDate = currentDate.AddDays(1)
        End While

        Return days
    End Function
End Class
