' Stand-in for the Telerik.Reporting library, written from this project's calls: units, sizes,
' styles and formatting rules, kept as values; only the colours and the rules' filters are used, by
' the report processor.
Namespace Telerik.Reporting.Drawing

    ''' <summary>
    ''' Three unit types here; the library's UnitType also has others, such as Pixel and Mm.
    ''' </summary>
    Public Enum UnitType
        Cm
        Inch
        Point
    End Enum

    Public Structure Unit
        Public Sub New(value As Double, type As UnitType)
            Me.Value = value
            Me.Type = type
        End Sub

        Public ReadOnly Property Value As Double
        Public ReadOnly Property Type As UnitType

        Public Shared Function Cm(value As Double) As Unit
            Return New Unit(value, UnitType.Cm)
        End Function

        Public Shared Function Inch(value As Double) As Unit
            Return New Unit(value, UnitType.Inch)
        End Function

        Public Shared Function Point(value As Double) As Unit
            Return New Unit(value, UnitType.Point)
        End Function
    End Structure

    Public Structure PointU
        Public Sub New(x As Unit, y As Unit)
            Me.X = x
            Me.Y = y
        End Sub

        Public ReadOnly Property X As Unit
        Public ReadOnly Property Y As Unit
    End Structure

    Public Structure SizeU
        Public Sub New(width As Unit, height As Unit)
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Width As Unit
        Public ReadOnly Property Height As Unit
    End Structure

    Public Enum BorderType
        None
        Solid
    End Enum

    ''' <summary>
    ''' Only Left and Center here; the library's HorizontalAlign also has Right and Justify, and its
    ''' VerticalAlign also has Bottom.
    ''' </summary>
    Public Enum HorizontalAlign
        Left
        Center
    End Enum

    Public Enum VerticalAlign
        Top
        Middle
    End Enum

    Public Class Style
        Public Property BackgroundColor As Color
        Public Property Color As Color
        Public Property TextAlign As HorizontalAlign
        Public Property VerticalAlign As VerticalAlign
        Public ReadOnly Property BorderColor As New BorderColor()
        Public ReadOnly Property BorderStyle As New BorderStyle()
        Public ReadOnly Property Font As New Font()
    End Class

    Public Class BorderColor
        Public Property [Default] As Color
    End Class

    Public Class BorderStyle
        Public Property [Default] As BorderType
    End Class

    Public Class Font
        Public Property Bold As Boolean
        Public Property Name As String
        Public Property Size As Unit
    End Class

    Public Class FormattingRule
        Public Property StopIfTrue As Boolean
        Public ReadOnly Property Style As New Style()
        Public ReadOnly Property Filters As New List(Of Filter)()
    End Class
End Namespace
