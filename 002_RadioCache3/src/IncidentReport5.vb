''' <summary>
''' Builds a letter-size Telerik report that prints one row per data record under a fixed page
''' header and above a page footer. The constructor calls InitializeReport, which creates every
''' item, places it in the header, detail or footer section, and adds the sections to the report.
''' All of this runs between BeginInit and EndInit. Text boxes whose Value starts with "=" are
''' expressions, resolved against the report's data source when it renders. Each detail row shows
''' the callsign, work description, report date and report time. The footer shows the page number.
''' </summary>
Public NotInheritable Class IncidentReport5
    Inherits Telerik.Reporting.Report
    ''' <summary>
    ''' WithEvents lets a Handles clause attach a method to an item's events; the detail section's
    ''' ItemDataBinding event is wired this way further down.
    ''' </summary>
    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents pageFooterSection1 As Telerik.Reporting.PageFooterSection
    Friend WithEvents TextBox5 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox4 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox3 As Telerik.Reporting.TextBox
    Friend WithEvents txtReportName As Telerik.Reporting.TextBox
    Friend WithEvents txtIncidentName As Telerik.Reporting.TextBox
    Friend WithEvents TextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents txtReportDate As Telerik.Reporting.TextBox
    Friend WithEvents TextBox12 As Telerik.Reporting.TextBox
    Friend WithEvents Shape1 As Telerik.Reporting.Shape
    Friend WithEvents txtRadio As Telerik.Reporting.TextBox
    Friend WithEvents TextBox2 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox6 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox7 As Telerik.Reporting.TextBox

    ''' <summary>
    ''' InitializeReport must run after the base constructor and before the report is used, because
    ''' every section and item is created only there.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This method call is required by the Telerik Report Designer.
        InitializeReport()

    End Sub

    'Required by the Telerik Report Designer
    Private Sub InitializeReport()
        ' The code that initializes the items and data sources is generated depending on the Report definition.

        Dim styleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        ' Every item is instantiated before any AddRange call below, so the arrays handed to the
        ' sections hold live objects rather than Nothing.
        Me.pageHeaderSection1 = New Telerik.Reporting.PageHeaderSection()
        Me.TextBox5 = New Telerik.Reporting.TextBox()
        Me.TextBox4 = New Telerik.Reporting.TextBox()
        Me.TextBox3 = New Telerik.Reporting.TextBox()
        Me.txtReportName = New Telerik.Reporting.TextBox()
        Me.txtIncidentName = New Telerik.Reporting.TextBox()
        Me.TextBox1 = New Telerik.Reporting.TextBox()
        Me.Shape1 = New Telerik.Reporting.Shape()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.txtRadio = New Telerik.Reporting.TextBox()
        Me.TextBox2 = New Telerik.Reporting.TextBox()
        Me.TextBox6 = New Telerik.Reporting.TextBox()
        Me.TextBox7 = New Telerik.Reporting.TextBox()
        Me.pageFooterSection1 = New Telerik.Reporting.PageFooterSection()
        Me.txtReportDate = New Telerik.Reporting.TextBox()
        Me.TextBox12 = New Telerik.Reporting.TextBox()
        ' Changes made between BeginInit and EndInit are applied as one batch, so setting items
        ' and sizes in any order here does not trigger intermediate layout work.
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pageHeaderSection1
        '
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(1.4000000953674316R)
        ' The header is 1.4 in tall. Its lowest item is the rule at y 1.1 with height 0.1, ending
        ' at 1.2 in, which leaves 0.2 in of space above the first detail row.
        Me.pageHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox5, Me.TextBox4, Me.TextBox3, Me.txtReportName, Me.txtIncidentName, Me.TextBox1, Me.Shape1})
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(2R), Telerik.Reporting.Drawing.Unit.Inch(0.800000011920929R))
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.8000001907348633R), Telerik.Reporting.Drawing.Unit.Inch(0.20204384624958038R))
        Me.TextBox5.Style.Font.Bold = True
        Me.TextBox5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10R)
        Me.TextBox5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        ' A Value without a leading "=" is printed literally. "Date :" appears as typed, while "=
        ' Fields.ReportName" below is evaluated per data item.
        Me.TextBox5.Value = "Date :"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.09999998658895493R), Telerik.Reporting.Drawing.Unit.Inch(0.800000011920929R))
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.8000001907348633R), Telerik.Reporting.Drawing.Unit.Inch(0.20204401016235352R))
        Me.TextBox4.Style.Font.Bold = True
        Me.TextBox4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10R)
        Me.TextBox4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        ' This label starts at x 0.1 in, the same offset as txtRadio in the detail section, so the
        ' callsign column sits directly under it.
        Me.TextBox4.Value = "Radio # :"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0R))
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1R), Telerik.Reporting.Drawing.Unit.Inch(0.2999213635921478R))
        Me.TextBox3.Style.Font.Bold = True
        Me.TextBox3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14R)
        ' The title box spans x 0 to 1 in on the first header line. txtIncidentName starts at x 1
        ' in, so both read as one 14 pt line.
        Me.TextBox3.Value = "Radio Report"
        '
        'txtReportName
        '
        Me.txtReportName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.30000004172325134R))
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.399960994720459R), Telerik.Reporting.Drawing.Unit.Inch(0.30000004172325134R))
        Me.txtReportName.Style.Font.Bold = True
        Me.txtReportName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14R)
        Me.txtReportName.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        ' The second header line is centered across 7.4 in, nearly the full 7.6 in report width.
        Me.txtReportName.Value = "= Fields.ReportName"
        '
        'txtIncidentName
        '
        Me.txtIncidentName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1R), Telerik.Reporting.Drawing.Unit.Inch(3.933906555175781E-05R))
        Me.txtIncidentName.Name = "txtIncidentName"
        Me.txtIncidentName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(6.400000095367432R), Telerik.Reporting.Drawing.Unit.Inch(0.2999607026576996R))
        Me.txtIncidentName.Style.Font.Bold = True
        Me.txtIncidentName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14R)
        ' The incident name runs from x 1 to 7.4 in, so it shares its right edge with
        ' txtReportName on the line below.
        Me.txtIncidentName.Value = "= Fields.IncidentName"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(4.200000286102295R), Telerik.Reporting.Drawing.Unit.Inch(0.800000011920929R))
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.8000001907348633R), Telerik.Reporting.Drawing.Unit.Inch(0.20204384624958038R))
        Me.TextBox1.Style.Font.Bold = True
        Me.TextBox1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10R)
        Me.TextBox1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox1.Value = "Time :"
        '
        'Shape1
        '
        Me.Shape1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(1.100000023841858R))
        Me.Shape1.Name = "Shape1"
        ' LineDirection.EW draws a horizontal line through the shape's box, and Style.LineWidth
        ' sets its thickness to 2 pt.
        Me.Shape1.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        ' At 7.6 in wide, the rule spans the full report width set at the end of InitializeReport.
        Me.Shape1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.599920749664307R), Telerik.Reporting.Drawing.Unit.Inch(0.10000000149011612R))
        Me.Shape1.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(2R)
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(0.2000395506620407R)
        ' The detail section repeats once per data record. Its height of about 0.2 in equals the
        ' text boxes' height, so rows stack with no gap.
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtRadio, Me.TextBox2, Me.TextBox6, Me.TextBox7})
        Me.detail.Name = "detail"
        '
        'txtRadio
        '
        Me.txtRadio.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.09999998658895493R), Telerik.Reporting.Drawing.Unit.Inch(3.941853719879873E-05R))
        Me.txtRadio.Name = "txtRadio"
        Me.txtRadio.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.899999976158142R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        ' Detail columns trace across the row as x plus width: callsign 0.1+1.9=2.0, work
        ' description 2.1+1.9=4.0, date 4.1+1.2=5.3, time 5.3+1.8=7.1. Each column ends before the
        ' next begins, and all fit within the 7.6 in body.
        Me.txtRadio.Value = "= Fields.Callsign"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(2.1000001430511475R), Telerik.Reporting.Drawing.Unit.Inch(0R))
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.899999976158142R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox2.Value = "= Fields.WorkDescription"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(4.099999904632568R), Telerik.Reporting.Drawing.Unit.Inch(0R))
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.2000004053115845R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox6.Value = "= Fields.ReportDate"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(5.300079345703125R), Telerik.Reporting.Drawing.Unit.Inch(3.941853719879873E-05R))
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.799920678138733R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox7.Value = "= Fields.ReportTime"
        '
        'pageFooterSection1
        '
        Me.pageFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(0.6000000834465027R)
        ' Both footer boxes sit at y 0.2 in with height 0.2, ending at 0.4 in inside the 0.6 in
        ' footer.
        Me.pageFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtReportDate, Me.TextBox12})
        Me.pageFooterSection1.Name = "pageFooterSection1"
        '
        'txtReportDate
        '
        Me.txtReportDate.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.txtReportDate.Name = "txtReportDate"
        Me.txtReportDate.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(2.8000004291534424R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.txtReportDate.Value = "= Fields.ReportDateTime"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(5.958333492279053R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.5000395774841309R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox12.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        ' PageNumber is a built-in expression for the current page. Right alignment keeps its last
        ' digit at the box's right edge, about 5.958+1.5=7.458 in.
        Me.TextBox12.Value = "= PageNumber"
        '
        'RadioReportFinal
        '
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeaderSection1, Me.detail, Me.pageFooterSection1})
        ' Name identifies the report object and need not match the class name.
        Me.Name = "RadioReportFinal"
        Me.PageSettings.Margins.Bottom = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.Margins.Left = Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645R)
        Me.PageSettings.Margins.Right = Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645R)
        Me.PageSettings.Margins.Top = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        ' Letter paper is 8.5 in wide. The left and right margins of 0.4 in each plus the 7.6 in
        ' report width total 8.4 in, so widening the report or the margins by more than 0.1 in
        ' combined would exceed the page width.
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.Style.BackgroundColor = System.Drawing.Color.White
        ' The type selectors match every text item and HtmlTextBox in the report, and TextBox
        ' derives from TextItemBase. Every box here therefore gets 2 pt of left and right padding
        ' without setting it per item.
        styleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        styleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2R)
        styleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {styleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Inch(7.600000381469727R)
        ' EndInit closes the batch opened by BeginInit and applies the accumulated settings, so
        ' any new item setup must go before this call.
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private Sub DataSetup(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ItemDataBinding, detail.ItemDataBinding

    End Sub

    Private Sub BindMessages(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ItemDataBound

    End Sub
End Class
