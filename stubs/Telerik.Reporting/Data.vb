' Stand-in for the Telerik.Reporting library, written from this project's calls: the groupings,
' sortings and filters whose expressions the report processor evaluates.
Namespace Telerik.Reporting.Data

    Public Class Grouping
        Public Sub New(expression As String)
            Me.Expression = expression
        End Sub

        Public Property Expression As String
    End Class

    Public Enum SortDirection
        Asc
        Desc
    End Enum

    Public Class Sorting
        Public Sub New(expression As String, direction As SortDirection)
            Me.Expression = expression
            Me.Direction = direction
        End Sub

        Public Property Expression As String
        Public Property Direction As SortDirection
    End Class

    ''' <summary>
    ''' Only Equal here; the library's FilterOperator also has other operators, such as NotEqual and
    ''' Like.
    ''' </summary>
    Public Enum FilterOperator
        Equal
    End Enum

    Public Class Filter
        Public Sub New(expression As String, [operator] As FilterOperator, value As String)
            Me.Expression = expression
            Me.Operator = [operator]
            Me.Value = value
        End Sub

        Public Property Expression As String
        Public Property [Operator] As FilterOperator
        Public Property Value As String
    End Class
End Namespace
