' Stand-in for the Telerik.Reporting library, written from this project's calls: the host's
' processing. ReportProcessor renders a report as a plain HTML page: it resolves the report's
' parameters, calls its ObjectDataSources, evaluates the expressions of its text boxes, crosstab
' groups, formatting rules and subreport parameters, and writes its sections, text boxes,
' crosstabs and subreports. There is no layout, paging, page settings, units, fonts or borders.
Namespace Telerik.Reporting

    Public Class InstanceReportSource
        Public Property ReportDocument As Report
        Public ReadOnly Property Parameters As New List(Of Parameter)()
    End Class
End Namespace

Namespace Telerik.Reporting.Processing

    Public Class RenderingResult
        Public Property DocumentBytes As Byte()
    End Class

    Public Class ReportProcessor

        Public Function RenderReport(format As String, reportSource As InstanceReportSource, deviceInfo As Hashtable) As RenderingResult
            If format <> "HTML" Then Throw New NotSupportedException(format)
            Dim page = "<!DOCTYPE html><html><head><meta charset=""utf-8""></head><body>" & New ReportContext(reportSource.ReportDocument, reportSource.Parameters).Render() & "</body></html>"
            Return New RenderingResult With {.DocumentBytes = Encoding.UTF8.GetBytes(page)}
        End Function

        ' One report's processing: its parameters' values, which are never written back into the
        ' definition, and the expressions evaluated on the current data item.
        Private Class ReportContext
            Private ReadOnly report As Report
            Private ReadOnly parameters As New Dictionary(Of String, Object)()
            Private tokens As List(Of String)
            Private position As Integer
            Private dataItem As Object

            Public Sub New(report As Report, given As List(Of Parameter))
                Me.report = report
                For Each parameter In report.ReportParameters
                    Dim givenParameter = given.Find(Function(p) p.Name = parameter.Name)
                    Dim value = Eval(If(givenParameter Is Nothing, parameter.Value, givenParameter.Value), Nothing)
                    If value IsNot Nothing AndAlso parameter.Type = ReportParameterType.DateTime Then value = Convert.ToDateTime(value, CultureInfo.CurrentCulture)
                    parameters(parameter.Name) = value
                Next
            End Sub

            ' The report header once, then the detail once for each data row, or once with no data source.
            Public Function Render() As String
                Dim html As New StringBuilder($"<div{Css(report, Nothing)}>")
                For Each section In report.Items.OfType(Of ReportHeaderSection)()
                    html.Append(RenderItem(section, Nothing))
                Next
                For Each row In If(report.DataSource Is Nothing, New Object() {Nothing}, Rows(report.DataSource))
                    For Each section In report.Items.OfType(Of DetailSection)()
                        html.Append(RenderItem(section, row))
                    Next
                Next
                Return html.Append("</div>").ToString()
            End Function

            ' The item as an element with its colours: a text box as a span, others as a div, or as the
            ' crosstab's cell element that is given, such as "td".
            Private Function RenderItem(item As ReportItemBase, row As Object, Optional element As String = Nothing) As String
                Dim content As String
                If TypeOf item Is TextBox Then
                    Dim box As TextBox = item
                    Dim value = If(box.Value.StartsWith("="), Eval(box.Value, row), Embedded(box.Value, row))
                    content = WebUtility.HtmlEncode(String.Format(CultureInfo.CurrentCulture, If(box.Format, "{0}"), value))
                    element = If(element, "span")
                ElseIf TypeOf item Is SubReport Then
                    Dim subReport As SubReport = item
                    Dim given = subReport.Parameters.Select(Function(p) New Parameter(p.Name, Eval(p.Value, row))).ToList()
                    content = New ReportContext(subReport.ReportSource, given).Render()
                ElseIf TypeOf item Is Crosstab Then
                    Return RenderCrosstab(item)
                Else
                    content = String.Join(" ", item.Items.Select(Function(inner) RenderItem(inner, row)))
                End If
                element = If(element, "div")
                Return $"<{element}{Css(item, row)}>{content}</{element.Split(" "c)(0)}>"
            End Function

            ' The corner and a header cell for each column, then a row for each leaf of the row groups.
            Private Function RenderCrosstab(crosstab As Crosstab) As String
                Dim rows = Me.Rows(crosstab.DataSource).Cast(Of Object)().ToList()
                Dim columns = crosstab.ColumnGroups.SelectMany(Function(group) Split(group, rows).Select(Function(part) (group, part))).ToList()
                Dim corner = crosstab.Corner.Cells(0)
                Dim html As New StringBuilder($"<table border=""1""><tr>{RenderItem(corner.Item, Nothing, $"th rowspan=""{corner.RowSpan}"" colspan=""{corner.ColumnSpan}""")}")
                For Each column In columns
                    html.Append(RenderItem(column.group.ReportItem, column.part(0), "th"))
                Next
                html.Append("</tr>")
                For Each line In RowLines(crosstab.RowGroups, rows, columns.Select(Function(column) column.part).ToList(), crosstab.Body.Cells(0).Item)
                    html.Append($"<tr>{line}</tr>")
                Next
                Return html.Append("</table>").ToString()
            End Function

            ' The inside of a table row for each leaf of the groups: a group's header cell spans its
            ' inner rows, and a leaf ends with the body cell at each column, on the first row that
            ' falls in both, or on Nothing.
            Private Function RowLines(groups As List(Of TableGroup), rows As List(Of Object), columns As List(Of List(Of Object)), cell As ReportItemBase) As List(Of String)
                Dim lines As New List(Of String)()
                For Each group In groups
                    For Each part In Split(group, rows)
                        Dim inner = If(group.ChildGroups.Count = 0,
                            New List(Of String) From {String.Concat(columns.Select(Function(column) RenderItem(cell, part.FirstOrDefault(Function(row) column.Contains(row)), "td")))},
                            RowLines(group.ChildGroups, part, columns, cell))
                        inner(0) = RenderItem(group.ReportItem, part(0), $"th rowspan=""{inner.Count}""") & inner(0)
                        lines.AddRange(inner)
                    Next
                Next
                Return lines
            End Function

            ' Splits the rows by the group's Groupings, ordered by its Sortings on each part's first row.
            Private Function Split(group As TableGroup, rows As List(Of Object)) As List(Of List(Of Object))
                Dim parts = rows.GroupBy(Function(row) String.Join(vbTab, group.Groupings.Select(Function(grouping) Eval(grouping.Expression, row)))).Select(Function(part) part.ToList()).ToList()
                parts.Sort(Function(a, b)
                               For Each sorting In group.Sortings
                                   Dim order = Comparer.Default.Compare(Eval(sorting.Expression, a(0)), Eval(sorting.Expression, b(0)))
                                   If order <> 0 Then Return If(sorting.Direction = SortDirection.Desc, -order, order)
                               Next
                               Return 0
                           End Function)
                Return parts
            End Function

            ' The DataMember method of a new DataSource instance, called with the parameters' values.
            Private Function Rows(source As ObjectDataSource) As IEnumerable
                Dim values = source.Parameters.Select(Function(p) Convert.ChangeType(Eval(p.Value, Nothing), p.Type, CultureInfo.CurrentCulture)).ToArray()
                Return source.DataSource.GetMethod(source.DataMember).Invoke(Activator.CreateInstance(source.DataSource), values)
            End Function

            ' The item's colours as CSS, after the formatting rules whose filters all hold.
            Private Function Css(item As ReportItemBase, row As Object) As String
                Dim background = item.Style.BackgroundColor
                Dim foreground = item.Style.Color
                For Each rule In item.ConditionalFormatting
                    If rule.Filters.All(Function(filter) Equals(Eval(filter.Expression, row), Eval(filter.Value, row))) Then
                        If Not rule.Style.BackgroundColor.IsEmpty Then background = rule.Style.BackgroundColor
                        If Not rule.Style.Color.IsEmpty Then foreground = rule.Style.Color
                        If rule.StopIfTrue Then Exit For
                    End If
                Next
                Dim declarations = {("background-color", background), ("color", foreground)}.Where(Function(d) Not d.Item2.IsEmpty)
                Return If(declarations.Any(), $" style=""{String.Join(";", declarations.Select(Function(d) $"{d.Item1}:#{d.Item2.R:x2}{d.Item2.G:x2}{d.Item2.B:x2}"))}""", "")
            End Function

            ' Text with expressions embedded in { }, where {{ and }} inside one stand for braces.
            Private Function Embedded(text As String, row As Object) As String
                Return Regex.Replace(text, "\{((?:\{\{|\}\}|[^{}])*)\}", Function(m) Convert.ToString(Eval("=" & m.Groups(1).Value.Replace("{{", "{").Replace("}}", "}"), row)))
            End Function

            ' A String that starts with "=" is an expression on the data item row; other values stand as they are.
            Private Function Eval(value As Object, row As Object) As Object
                Dim text = TryCast(value, String)
                If text Is Nothing OrElse Not text.StartsWith("=") Then Return value
                tokens = Regex.Matches(text.Substring(1), "\w+|""(?:[^""]|"""")*""|\S").Select(Function(m) m.Value).ToList()
                position = 0
                dataItem = row
                Return Expression()
            End Function

            Private Function Expression() As Object
                Dim value = Primary()
                If Peek() <> "is" Then Return value
                position += 2 ' is Null
                Return value Is Nothing
            End Function

            ' A string, a call, Fields.X, Parameters.X or True, then member accesses, which give
            ' Nothing on Nothing.
            Private Function Primary() As Object
                Dim token = Take()
                Dim value As Object
                If token.StartsWith("""") Then
                    value = token.Substring(1, token.Length - 2).Replace("""""", """")
                ElseIf Peek() = "(" Then
                    Take()
                    Dim arguments As New List(Of Object)()
                    While Peek() <> ")"
                        arguments.Add(Expression())
                        If Peek() = "," Then Take()
                    End While
                    Take()
                    value = [Call](token, arguments.ToArray())
                ElseIf token = "Fields" Then
                    Take()
                    Dim name = Take()
                    ' Fields.Item is the data item itself when it is a scalar, such as a Date.
                    value = If(name = "Item" AndAlso Type.GetTypeCode(dataItem?.GetType()) <> TypeCode.Object, dataItem, Member(dataItem, name))
                ElseIf token = "Parameters" Then
                    Take()
                    Dim name = Take()
                    value = New Parameter(name, parameters(name))
                Else
                    value = Boolean.Parse(token)
                End If
                While Peek() = "."
                    Take()
                    value = Member(value, Take())
                End While
                Return value
            End Function

            Private Function [Call](name As String, arguments As Object()) As Object
                If name = "Now" Then Return DateTime.Now
                If name = "Format" Then Return String.Format(CultureInfo.CurrentCulture, arguments(0), arguments(1))
                Return report.GetType().GetMethod(name, BindingFlags.Public Or BindingFlags.Static).Invoke(Nothing, arguments)
            End Function

            Private Shared Function Member(value As Object, name As String) As Object
                Return If(value Is Nothing, Nothing, CallByName(value, name, CallType.Get))
            End Function

            Private Function Peek() As String
                Return If(position < tokens.Count, tokens(position), "")
            End Function

            Private Function Take() As String
                position += 1
                Return tokens(position - 1)
            End Function
        End Class
    End Class
End Namespace
