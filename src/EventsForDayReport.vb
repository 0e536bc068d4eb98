''' <summary>
''' Lists one day's events by short time and title under a header showing the day number. A null
''' date gives no rows.
''' </summary>
Public Class EventsForDayReport
    Inherits Telerik.Reporting.Report

    Private detail As Telerik.Reporting.DetailSection
    ''' <summary>
    ''' Calls GetEventsForDate on EventsDataSource with the report's date parameter value, and each
    ''' returned item fills one detail row.
    ''' </summary>
    Private eventsDataSource As Telerik.Reporting.ObjectDataSource
    ''' <summary>
    ''' Shows EventTime in the short time pattern of the current culture.
    ''' </summary>
    Private textBox1 As Telerik.Reporting.TextBox
    Private textBox2 As Telerik.Reporting.TextBox
    Private reportHeaderSection1 As Telerik.Reporting.ReportHeaderSection
    Private textBox3 As Telerik.Reporting.TextBox

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim ReportParameter1 As Telerik.Reporting.ReportParameter = New Telerik.Reporting.ReportParameter()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.textBox1 = New Telerik.Reporting.TextBox()
        Me.textBox2 = New Telerik.Reporting.TextBox()
        Me.reportHeaderSection1 = New Telerik.Reporting.ReportHeaderSection()
        Me.textBox3 = New Telerik.Reporting.TextBox()
        Me.eventsDataSource = New Telerik.Reporting.ObjectDataSource()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.detail.Height = New Telerik.Reporting.Drawing.Unit(0.149999991059303R, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.textBox1, Me.textBox2})
        Me.detail.Name = "detail"
        Me.detail.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(8.0R, Telerik.Reporting.Drawing.UnitType.Point)
        Me.textBox1.Format = "{0:t}"
        Me.textBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.0R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.0R, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(0.599921405315399R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.150000005960464R, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.textBox1.Value = "= Fields.EventTime"
        Me.textBox2.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.600000083446503R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.0R, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.textBox2.Name = "textBox2"
        Me.textBox2.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(0.999960601329803R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.150000005960464R, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.textBox2.Value = "= Fields.Title"
        Me.reportHeaderSection1.Height = New Telerik.Reporting.Drawing.Unit(0.200039431452751R, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.reportHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.textBox3})
        Me.reportHeaderSection1.Name = "reportHeaderSection1"
        Me.textBox3.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(3.93390655517578E-05R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(3.93788031942677E-05R, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.textBox3.Name = "textBox3"
        Me.textBox3.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.59992122650146R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.200000047683716R, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.textBox3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.textBox3.Value = "= Parameters.date.Value.Day"
        Me.eventsDataSource.DataMember = "GetEventsForDate"
        Me.eventsDataSource.DataSource = GetType(EventsDataSource)
        Me.eventsDataSource.Name = "eventsDataSource"
        Me.eventsDataSource.Parameters.AddRange(New Telerik.Reporting.ObjectDataSourceParameter() {New Telerik.Reporting.ObjectDataSourceParameter("date", GetType(Object), "=Parameters.date.Value")})
        Me.DataSource = Me.eventsDataSource
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.detail, Me.reportHeaderSection1})
        Me.PageSettings.Landscape = False
        Me.PageSettings.Margins.Bottom = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.Margins.Left = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.Margins.Right = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.Margins.Top = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        ReportParameter1.AllowNull = True
        ReportParameter1.Name = "date"
        ReportParameter1.Text = "date"
        ReportParameter1.Type = Telerik.Reporting.ReportParameterType.DateTime
        ReportParameter1.Visible = True
        Me.ReportParameters.Add(ReportParameter1)
        Me.Width = New Telerik.Reporting.Drawing.Unit(1.60000002384186R, Telerik.Reporting.Drawing.UnitType.Inch)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
