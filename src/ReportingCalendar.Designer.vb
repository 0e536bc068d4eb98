Partial Class ReportingCalendar
    ''' <summary>
    ''' Required method for telerik Reporting designer support -
    ''' do not change the contents of this method with the code editor.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim group1 As New Telerik.Reporting.TableGroup()
        Dim group2 As New Telerik.Reporting.TableGroup()
        Dim group3 As New Telerik.Reporting.TableGroup()
        Dim formattingRule1 As New Telerik.Reporting.Drawing.FormattingRule()
        Dim formattingRule2 As New Telerik.Reporting.Drawing.FormattingRule()
        Dim reportParameter1 As New Telerik.Reporting.ReportParameter()
        Dim reportParameter2 As New Telerik.Reporting.ReportParameter()
        Me.textBox3 = New Telerik.Reporting.TextBox()
        Me.textBox5 = New Telerik.Reporting.TextBox()
        Me.textBox4 = New Telerik.Reporting.TextBox()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.crosstab1 = New Telerik.Reporting.Crosstab()
        Me.subReport1 = New Telerik.Reporting.SubReport()
        Me.eventsForDayReport1 = New ReportingCalendarVB.EventsForDayReport()
        Me.textBox1 = New Telerik.Reporting.TextBox()
        Me.calendarObjectDataSource = New Telerik.Reporting.ObjectDataSource()
        Me.reportHeaderSection1 = New Telerik.Reporting.ReportHeaderSection()
        Me.textBox2 = New Telerik.Reporting.TextBox()
        Me.textBox6 = New Telerik.Reporting.TextBox()
        CType(Me.eventsForDayReport1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'textBox3
        '
        Me.textBox3.Name = "textBox3"
        Me.textBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.6777088642120361R), Telerik.Reporting.Drawing.Unit.Cm(1.2699999809265137R))
        Me.textBox3.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.textBox3.Style.BorderColor.Default = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox3.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.textBox3.Style.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox3.Style.Font.Bold = True
        Me.textBox3.Style.Font.Name = "Trebuchet MS"
        Me.textBox3.Value = "=GetDayOfWeekName(Fields.Item)"
        '
        'textBox5
        '
        Me.textBox5.Name = "textBox5"
        Me.textBox5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.59374994039535522R), Telerik.Reporting.Drawing.Unit.Inch(0.28124994039535522R))
        Me.textBox5.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.textBox5.Style.BorderColor.Default = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox5.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.textBox5.Style.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox5.Style.Font.Name = "Trebuchet MS"
        Me.textBox5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.textBox5.StyleName = ""
        Me.textBox5.Value = "= GetWeekOfYear(Fields.Item)"
        '
        'textBox4
        '
        Me.textBox4.Angle = -90.0R
        Me.textBox4.CanGrow = False
        Me.textBox4.Format = "{0:MMMM, yyyy}"
        Me.textBox4.Name = "textBox4"
        Me.textBox4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.77000010013580322R), Telerik.Reporting.Drawing.Unit.Inch(0.28124994039535522R))
        Me.textBox4.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.textBox4.Style.BorderColor.Default = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox4.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.textBox4.Style.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox4.Style.Font.Bold = True
        Me.textBox4.Style.Font.Name = "Trebuchet MS"
        Me.textBox4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(12.0R)
        Me.textBox4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.textBox4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.textBox4.Value = "= Fields.Item"
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(1.2000000476837158R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.crosstab1})
        Me.detail.Name = "detail"
        '
        'crosstab1
        '
        Me.crosstab1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(3.6777107715606689R)))
        Me.crosstab1.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.714374840259552R)))
        Me.crosstab1.Body.SetCellContent(0, 0, Me.subReport1)
        group1.Groupings.AddRange(New Telerik.Reporting.Data.Grouping() {New Telerik.Reporting.Data.Grouping("= GetDayOfWeek(Fields.Item)")})
        group1.Name = "DayOfWeekGroup"
        group1.ReportItem = Me.textBox3
        group1.Sortings.AddRange(New Telerik.Reporting.Data.Sorting() {New Telerik.Reporting.Data.Sorting("= GetDayOfWeek(Fields.Item)", Telerik.Reporting.Data.SortDirection.Asc)})
        Me.crosstab1.ColumnGroups.Add(group1)
        Me.crosstab1.Corner.SetCellContent(0, 0, Me.textBox1, 1, 2)
        Me.crosstab1.DataSource = Me.calendarObjectDataSource
        Me.crosstab1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.subReport1, Me.textBox3, Me.textBox1, Me.textBox4, Me.textBox5})
        Me.crosstab1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.0R), Telerik.Reporting.Drawing.Unit.Inch(0.0R))
        Me.crosstab1.Name = "crosstab1"
        group3.Groupings.AddRange(New Telerik.Reporting.Data.Grouping() {New Telerik.Reporting.Data.Grouping("= GetWeekOfYear(Fields.Item)")})
        group3.Name = "WeekOfYearGroup"
        group3.ReportItem = Me.textBox5
        group3.Sortings.AddRange(New Telerik.Reporting.Data.Sorting() {New Telerik.Reporting.Data.Sorting("= GetWeekOfYear(Fields.Item)", Telerik.Reporting.Data.SortDirection.Asc)})
        group2.ChildGroups.Add(group3)
        group2.Groupings.AddRange(New Telerik.Reporting.Data.Grouping() {New Telerik.Reporting.Data.Grouping("= Fields.Item.Year"), New Telerik.Reporting.Data.Grouping("= Fields.Item.Month")})
        group2.Name = "YearMonthGroup"
        group2.ReportItem = Me.textBox4
        group2.Sortings.AddRange(New Telerik.Reporting.Data.Sorting() {New Telerik.Reporting.Data.Sorting("= Fields.Item.Year", Telerik.Reporting.Data.SortDirection.Asc), New Telerik.Reporting.Data.Sorting("= Fields.Item.Month", Telerik.Reporting.Data.SortDirection.Asc)})
        Me.crosstab1.RowGroups.Add(group2)
        Me.crosstab1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(2.8116674423217773R), Telerik.Reporting.Drawing.Unit.Inch(0.78124988079071045R))
        formattingRule1.Filters.AddRange(New Telerik.Reporting.Data.Filter() {New Telerik.Reporting.Data.Filter("= Fields.Item is Null", Telerik.Reporting.Data.FilterOperator.Equal, "= True")})
        formattingRule1.StopIfTrue = True
        formattingRule1.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        formattingRule2.Filters.AddRange(New Telerik.Reporting.Data.Filter() {New Telerik.Reporting.Data.Filter("= IsWeekend(Fields.Item)", Telerik.Reporting.Data.FilterOperator.Equal, "= True")})
        formattingRule2.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(195, Byte), Integer))
        formattingRule2.Style.Color = System.Drawing.Color.Red
        Me.subReport1.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {formattingRule1, formattingRule2})
        Me.subReport1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.0R), Telerik.Reporting.Drawing.Unit.Inch(0.0R))
        Me.subReport1.Name = "subReport1"
        Me.subReport1.Parameters.Add(New Telerik.Reporting.Parameter("date", "=Fields.Item"))
        Me.subReport1.ReportSource = Me.eventsForDayReport1
        Me.subReport1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.4479175806045532R), Telerik.Reporting.Drawing.Unit.Inch(0.28124994039535522R))
        Me.subReport1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.subReport1.Style.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.subReport1.Style.Font.Name = "Trebuchet MS"
        '
        'eventsForDayReport1
        '
        Me.eventsForDayReport1.Name = "eventsForDayReport1"
        '
        'textBox1
        '
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.3637499809265137R), Telerik.Reporting.Drawing.Unit.Inch(0.5R))
        Me.textBox1.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.textBox1.Style.BorderColor.Default = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.textBox1.Style.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox1.Style.Font.Name = "Trebuchet MS"
        Me.textBox1.Value = "Year" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Month" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Week"
        '
        'calendarObjectDataSource
        '
        Me.calendarObjectDataSource.DataMember = "GetDaysBetween"
        Me.calendarObjectDataSource.DataSource = GetType(CalendarDataSource)
        Me.calendarObjectDataSource.Name = "calendarDataSource"
        Me.calendarObjectDataSource.Parameters.AddRange(New Telerik.Reporting.ObjectDataSourceParameter() {New Telerik.Reporting.ObjectDataSourceParameter("startDate", GetType(Date), "=Parameters.FromDate.Value"), New Telerik.Reporting.ObjectDataSourceParameter("endDate", GetType(Date), "=Parameters.ToDate.Value")})
        '
        'reportHeaderSection1
        '
        Me.reportHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(1.0R)
        Me.reportHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.textBox2, Me.textBox6})
        Me.reportHeaderSection1.Name = "reportHeaderSection1"
        Me.reportHeaderSection1.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.reportHeaderSection1.Style.BorderColor.Default = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reportHeaderSection1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'textBox2
        '
        Me.textBox2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.000039418537198798731R), Telerik.Reporting.Drawing.Unit.Inch(0.19999997317790985R))
        Me.textBox2.Name = "textBox2"
        Me.textBox2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(2.799960851669312R), Telerik.Reporting.Drawing.Unit.Inch(0.40000000596046448R))
        Me.textBox2.Style.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox2.Style.Font.Name = "Trebuchet MS"
        Me.textBox2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(20.0R)
        Me.textBox2.Value = "Calendar Report"
        '
        'textBox6
        '
        Me.textBox6.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.000039418537198798731R), Telerik.Reporting.Drawing.Unit.Inch(0.6000787615776062R))
        Me.textBox6.Name = "textBox6"
        Me.textBox6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(5.2999215126037598R), Telerik.Reporting.Drawing.Unit.Inch(0.29992127418518066R))
        Me.textBox6.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.textBox6.Style.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textBox6.Style.Font.Name = "Trebuchet MS"
        Me.textBox6.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(16.0R)
        Me.textBox6.Value = "from {Format(""{{0:d}}"", Parameters.FromDate.Value)} to {Format(""{{0:d}}"", Parameters" & _
    ".ToDate.Value)}"
        '
        'ReportingCalendar
        '
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.detail, Me.reportHeaderSection1})
        Me.PageSettings.Landscape = True
        Me.PageSettings.Margins.Bottom = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.Margins.Left = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.Margins.Right = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.Margins.Top = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.PageSettings.PaperSize = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(8.5R), Telerik.Reporting.Drawing.Unit.Inch(12.5R))
        reportParameter1.Name = "FromDate"
        reportParameter1.Type = Telerik.Reporting.ReportParameterType.[DateTime]
        reportParameter1.Value = "= GetFirstDayOfMonth(Now())"
        reportParameter1.Visible = True
        reportParameter2.Name = "ToDate"
        reportParameter2.Type = Telerik.Reporting.ReportParameterType.[DateTime]
        reportParameter2.Value = "= GetLastDayOfMonth(Now())"
        reportParameter2.Visible = True
        Me.ReportParameters.Add(reportParameter1)
        Me.ReportParameters.Add(reportParameter2)
        Me.Style.BackgroundColor = System.Drawing.Color.White
        Me.Style.BorderColor.Default = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Width = Telerik.Reporting.Drawing.Unit.Inch(5.3000006675720215R)
        CType(Me.eventsForDayReport1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private detail As Telerik.Reporting.DetailSection
    Private crosstab1 As Telerik.Reporting.Crosstab
    Private textBox3 As Telerik.Reporting.TextBox
    Private textBox1 As Telerik.Reporting.TextBox
    Private textBox4 As Telerik.Reporting.TextBox
    Private calendarObjectDataSource As Telerik.Reporting.ObjectDataSource
    Private textBox5 As Telerik.Reporting.TextBox
    Private subReport1 As Telerik.Reporting.SubReport
    Private eventsForDayReport1 As EventsForDayReport
    Private reportHeaderSection1 As Telerik.Reporting.ReportHeaderSection
    Private textBox2 As Telerik.Reporting.TextBox
    Private textBox6 As Telerik.Reporting.TextBox
End Class
