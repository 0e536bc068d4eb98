' Stand-in for the Telerik.Reporting library, written from this project's calls: the report items
' that the reports' InitializeComponent builds. They only keep their values for the report
' processor; nothing of layout, units or styles is computed.
Namespace Telerik.Reporting

    Public Class ReportItemBase
        Public Property Name As String
        Public Property Location As PointU
        Public Property Size As SizeU
        Public Property StyleName As String
        Public Property DataSource As ObjectDataSource
        Public ReadOnly Property Style As New Style()
        Public ReadOnly Property Items As New List(Of ReportItemBase)()
        Public ReadOnly Property ConditionalFormatting As New List(Of FormattingRule)()
    End Class

    Public Class Report
        Inherits ReportItemBase
        Implements ISupportInitialize

        Public Property Width As Unit
        Public ReadOnly Property PageSettings As New PageSettings()
        Public ReadOnly Property ReportParameters As New List(Of ReportParameter)()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PageSettings
        Public Property Landscape As Boolean
        Public Property PaperKind As Printing.PaperKind
        Public Property PaperSize As SizeU
        Public ReadOnly Property Margins As New Margins()
    End Class

    Public Class Margins
        Public Property Top As Unit
        Public Property Bottom As Unit
        Public Property Left As Unit
        Public Property Right As Unit
    End Class

    Public Class ReportSectionBase
        Inherits ReportItemBase
        Public Property Height As Unit
    End Class

    Public Class DetailSection
        Inherits ReportSectionBase
    End Class

    Public Class ReportHeaderSection
        Inherits ReportSectionBase
    End Class

    Public Class TextBox
        Inherits ReportItemBase
        Public Property Value As String
        Public Property Format As String
        Public Property Angle As Double
        Public Property CanGrow As Boolean
    End Class

    Public Class SubReport
        Inherits ReportItemBase
        Public Property ReportSource As Report
        Public ReadOnly Property Parameters As New List(Of Parameter)()
    End Class

    Public Class Crosstab
        Inherits ReportItemBase
        Public ReadOnly Property Body As New TableBody()
        Public ReadOnly Property Corner As New TableCorner()
        Public ReadOnly Property ColumnGroups As New List(Of TableGroup)()
        Public ReadOnly Property RowGroups As New List(Of TableGroup)()
    End Class

    Public Class TableGroup
        Public Property Name As String
        Public Property ReportItem As ReportItemBase
        Public ReadOnly Property Groupings As New List(Of Grouping)()
        Public ReadOnly Property Sortings As New List(Of Sorting)()
        Public ReadOnly Property ChildGroups As New List(Of TableGroup)()
    End Class

    Public Class TableCell
        Public Property Row As Integer
        Public Property Column As Integer
        Public Property Item As ReportItemBase
        Public Property RowSpan As Integer
        Public Property ColumnSpan As Integer
    End Class

    Public Class TableCorner
        Public ReadOnly Property Cells As New List(Of TableCell)()

        Public Sub SetCellContent(row As Integer, column As Integer, item As ReportItemBase, Optional rowSpan As Integer = 1, Optional columnSpan As Integer = 1)
            Cells.Add(New TableCell With {.Row = row, .Column = column, .Item = item, .RowSpan = rowSpan, .ColumnSpan = columnSpan})
        End Sub
    End Class

    Public Class TableBody
        Inherits TableCorner
        Public ReadOnly Property Columns As New List(Of TableBodyColumn)()
        Public ReadOnly Property Rows As New List(Of TableBodyRow)()
    End Class

    Public Class TableBodyColumn
        Public Sub New(width As Unit)
            Me.Width = width
        End Sub

        Public Property Width As Unit
    End Class

    Public Class TableBodyRow
        Public Sub New(height As Unit)
            Me.Height = height
        End Sub

        Public Property Height As Unit
    End Class

    Public Class ObjectDataSource
        Public Property Name As String
        ''' <summary>
        ''' A Type here, from which the processor creates an instance; the library types
        ''' ObjectDataSource.DataSource as Object, which can also hold an instance or a type name.
        ''' </summary>
        Public Property DataSource As Type
        Public Property DataMember As String
        Public ReadOnly Property Parameters As New List(Of ObjectDataSourceParameter)()
    End Class

    Public Class ObjectDataSourceParameter
        Public Sub New(name As String, type As Type, value As Object)
            Me.Name = name
            Me.Type = type
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Type As Type
        Public Property Value As Object
    End Class

    ''' <summary>
    ''' Only String and DateTime here; the library's ReportParameterType also has Boolean, Integer
    ''' and Float.
    ''' </summary>
    Public Enum ReportParameterType
        [String]
        [DateTime]
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public Property Text As String
        Public Property Type As ReportParameterType
        Public Property Value As Object
        Public Property Visible As Boolean
        Public Property AllowNull As Boolean
    End Class

    Public Class Parameter
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class
End Namespace
