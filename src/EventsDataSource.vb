''' <summary>
''' Returns an empty array when given no date; otherwise unboxes the object as a Date and returns
''' freshly generated random events.
''' </summary>
Friend Class EventsDataSource

    Public Function GetEventsForDate(ByVal [date] As Object) As IEnumerable(Of [Event])
        If [date] Is Nothing Then
            Return New [Event](-1) {}
        End If

        Return New RandomEventsGenerator().GenerateRandomEventsForDate(DirectCast([date], Date))
    End Function
End Class
