''' <summary>
''' Builds a random schedule for a day: the public method picks how many events to make, then gives
''' each one a random title and a random time on that day. All random picks share one Random
''' instance.
''' </summary>
Friend Class RandomEventsGenerator

    Private Const minEvents As Integer = 0
    Private Const maxEvents As Integer = 5

    Private ReadOnly eventTitles As String() = {"Meet", "Lunch with", "Visit"}
    Private ReadOnly names As String() = {"John", "Sarah", "Debora"}
    Private randomizer As New Random()


    Public Function GenerateRandomEventsForDate(ByVal [date] As Date) As IEnumerable(Of [Event])
        Dim currentDate = [date].Date

        ' The upper bound of Next is exclusive, so this yields zero to four events, never five.
        Dim numEvents As Integer = randomizer.[Next](minEvents, maxEvents)
        Dim generatedEvents As New List(Of [Event])()

        For i As Integer = 0 To numEvents - 1
            generatedEvents.Add(GenerateRandomEvent(currentDate))
        Next

        Return generatedEvents
    End Function

    Private Function GenerateRandomEvent(ByVal [date] As Date) As [Event]
        Dim newEvent As New [Event]()

        newEvent.Title = GenerateRandomTitle()
        newEvent.EventTime = GenerateRandomTime([date])

        Return newEvent
    End Function

    Private Function GenerateRandomTitle() As String
        Return String.Format("{0} {1}", eventTitles(randomizer.[Next](eventTitles.Length)), names(randomizer.[Next](names.Length)))
    End Function

    Private Function GenerateRandomTime(ByVal [date] As Date) As Date
        ' Hours run from 8 to 19 and minutes from 0 to 58, so every time falls between 08:00 and
        ' 19:58.
        [date] = [date].AddHours(randomizer.[Next](8, 20))
        [date] = [date].AddMinutes(randomizer.[Next](59))

        Return [date]
    End Function
End Class
