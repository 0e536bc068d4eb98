''' <summary>
''' Holds one calendar entry: a title and a date-and-time, exposed as read-write properties over
''' private fields with no validation of either value.
''' </summary>
Public Class [Event]

    Private m_Title As String
    Private m_EventTime As Date

    Public Property Title() As String
        Get
            Return m_Title
        End Get
        Set(ByVal value As String)
            m_Title = value
        End Set
    End Property

    Public Property EventTime() As Date
        Get
            Return m_EventTime
        End Get
        Set(ByVal value As Date)
            m_EventTime = value
        End Set
    End Property
End Class
