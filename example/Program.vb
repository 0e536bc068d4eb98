' The host's part: creates the report class of ReportingCalendarVB named by the first argument,
' hands the further arguments to the report's parameters in their order, renders it through
' ReportProcessor and writes the HTML page to standard output.
Module Program

    Sub Main(args As String())
        Dim report As Report = Activator.CreateInstance(GetType(ReportingCalendarVB.ReportingCalendar).Assembly.GetType("ReportingCalendarVB." & args(0), True))
        Dim source As New InstanceReportSource With {.ReportDocument = report}
        For i = 1 To args.Length - 1
            source.Parameters.Add(New Parameter(report.ReportParameters(i - 1).Name, args(i)))
        Next
        Using output = Console.OpenStandardOutput()
            output.Write(New ReportProcessor().RenderReport("HTML", source, Nothing).DocumentBytes)
        End Using
    End Sub
End Module
