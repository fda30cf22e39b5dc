Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

''' <summary>
''' The 7.6 inch report width fits the 7.7 inch printable width of Letter paper, which is 8.5 inches
''' less two 0.4 inch margins.
''' </summary>
Public NotInheritable Class IncidentReport
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' Holds the title, the incident name, the column labels and a 2-point rule at 1.1 inches, and
    ''' repeats on every page.
    ''' </summary>
    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    ''' <summary>
    ''' Prints one 0.3-inch row per record, and TextBox2 is its only item.
    ''' </summary>
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    ''' <summary>
    ''' Places txtReportDate on the left and the right-aligned Print Date label on the right.
    ''' </summary>
    Friend WithEvents pageFooterSection1 As Telerik.Reporting.PageFooterSection
    Friend WithEvents TextBox5 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox3 As Telerik.Reporting.TextBox
    Friend WithEvents txtReportName As Telerik.Reporting.TextBox
    Friend WithEvents txtIncidentName As Telerik.Reporting.TextBox
    Friend WithEvents TextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents Shape1 As Telerik.Reporting.Shape
    ''' <summary>
    ''' Groups records by the expression "txtName", so each group opens with a 1-point line and
    ''' closes with txtName in its footer.
    ''' </summary>
    Friend WithEvents Group1 As Telerik.Reporting.Group
    Friend WithEvents GroupFooterSection1 As Telerik.Reporting.GroupFooterSection
    Friend WithEvents GroupHeaderSection1 As Telerik.Reporting.GroupHeaderSection
    ''' <summary>
    ''' Spans 7.6 inches, the full report width, the same as Shape1.
    ''' </summary>
    Friend WithEvents Shape2 As Telerik.Reporting.Shape
    Friend WithEvents txtName As Telerik.Reporting.TextBox
    Friend WithEvents TextBox12 As Telerik.Reporting.TextBox
    Friend WithEvents txtReportDate As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Detail time box; it prints 24-hour time, then day, abbreviated month and four-digit year.
    ''' </summary>
    Friend WithEvents TextBox2 As Telerik.Reporting.TextBox

    ''' <summary>
    ''' InitializeComponent creates every item before BeginInit and attaches them to sections before
    ''' EndInit.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.pageHeaderSection1 = New Telerik.Reporting.PageHeaderSection()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.pageFooterSection1 = New Telerik.Reporting.PageFooterSection()
        Me.TextBox5 = New Telerik.Reporting.TextBox()
        Me.TextBox3 = New Telerik.Reporting.TextBox()
        Me.txtReportName = New Telerik.Reporting.TextBox()
        Me.txtIncidentName = New Telerik.Reporting.TextBox()
        Me.TextBox1 = New Telerik.Reporting.TextBox()
        Me.Shape1 = New Telerik.Reporting.Shape()
        Me.Group1 = New Telerik.Reporting.Group()
        Me.GroupHeaderSection1 = New Telerik.Reporting.GroupHeaderSection()
        Me.GroupFooterSection1 = New Telerik.Reporting.GroupFooterSection()
        Me.txtName = New Telerik.Reporting.TextBox()
        Me.Shape2 = New Telerik.Reporting.Shape()
        Me.TextBox12 = New Telerik.Reporting.TextBox()
        Me.txtReportDate = New Telerik.Reporting.TextBox()
        Me.TextBox2 = New Telerik.Reporting.TextBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pageHeaderSection1
        '
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(1.3000000715255737R)
        Me.pageHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox5, Me.TextBox3, Me.txtReportName, Me.txtIncidentName, Me.TextBox1, Me.Shape1})
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(0.2999604642391205R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox2})
        Me.detail.Name = "detail"
        '
        'pageFooterSection1
        '
        Me.pageFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(0.6000000834465027R)
        Me.pageFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox12, Me.txtReportDate})
        Me.pageFooterSection1.Name = "pageFooterSection1"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.800000011920929R))
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.6000002026557922R), Telerik.Reporting.Drawing.Unit.Inch(0.20204384624958038R))
        Me.TextBox5.Style.Font.Bold = True
        Me.TextBox5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10R)
        Me.TextBox5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox5.Value = "Time Run:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.018750032410025597R))
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1R), Telerik.Reporting.Drawing.Unit.Inch(0.2999213635921478R))
        Me.TextBox3.Style.Font.Bold = True
        Me.TextBox3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14R)
        Me.TextBox3.Value = "Report Date:"
        '
        'txtReportName
        '
        Me.txtReportName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.40416669845581055R))
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.399960994720459R), Telerik.Reporting.Drawing.Unit.Inch(0.30000004172325134R))
        Me.txtReportName.Style.Font.Bold = True
        Me.txtReportName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14R)
        Me.txtReportName.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtReportName.Value = "Console Check In Report"
        '
        'txtIncidentName
        '
        Me.txtIncidentName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1R), Telerik.Reporting.Drawing.Unit.Inch(0.018750032410025597R))
        Me.txtIncidentName.Name = "txtIncidentName"
        Me.txtIncidentName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(6.400000095367432R), Telerik.Reporting.Drawing.Unit.Inch(0.2999607026576996R))
        Me.txtIncidentName.Style.Font.Bold = True
        Me.txtIncidentName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14R)
        Me.txtIncidentName.Value = "Incident Name"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1.100000023841858R), Telerik.Reporting.Drawing.Unit.Inch(0.800000011920929R))
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.0020831823349R), Telerik.Reporting.Drawing.Unit.Inch(0.20204384624958038R))
        Me.TextBox1.Style.Font.Bold = True
        Me.TextBox1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10R)
        Me.TextBox1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox1.Value = "Radio No:"
        '
        'Shape1
        '
        Me.Shape1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(1.1020833253860474R))
        Me.Shape1.Name = "Shape1"
        Me.Shape1.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.599920749664307R), Telerik.Reporting.Drawing.Unit.Inch(0.10000000149011612R))
        Me.Shape1.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(2R)
        '
        'Group1
        '
        Me.Group1.GroupFooter = Me.GroupFooterSection1
        Me.Group1.GroupHeader = Me.GroupHeaderSection1
        Me.Group1.Groupings.AddRange(New Telerik.Reporting.Grouping() {New Telerik.Reporting.Grouping("txtName")})
        Me.Group1.Name = "Group1"
        '
        'GroupFooterSection1
        '
        Me.GroupFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(0.2000395506620407R)
        Me.GroupFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtName})
        Me.GroupFooterSection1.Name = "GroupFooterSection1"
        '
        'GroupHeaderSection1
        '
        Me.GroupHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(0.29996076226234436R)
        Me.GroupHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Shape2})
        Me.GroupHeaderSection1.Name = "GroupHeaderSection1"
        '
        'txtName
        '
        Me.txtName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.09999998658895493R), Telerik.Reporting.Drawing.Unit.Inch(3.941853719879873E-05R))
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.899999976158142R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.txtName.Value = "txtName"
        '
        'Shape2
        '
        Me.Shape2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.09996064752340317R))
        Me.Shape2.Name = "Shape2"
        Me.Shape2.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.599920749664307R), Telerik.Reporting.Drawing.Unit.Inch(0.10000000149011612R))
        Me.Shape2.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(1R)
        '
        'TextBox12
        '
        Me.TextBox12.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(6.020833492279053R), Telerik.Reporting.Drawing.Unit.Inch(0.19999980926513672R))
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.5000395774841309R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox12.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox12.Value = "Print Date: "
        '
        'txtReportDate
        '
        Me.txtReportDate.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.0625R), Telerik.Reporting.Drawing.Unit.Inch(0.19999980926513672R))
        Me.txtReportDate.Name = "txtReportDate"
        Me.txtReportDate.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(2.8000004291534424R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.txtReportDate.Value = "txtReportDate"
        '
        'TextBox2
        '
        Me.TextBox2.Format = "{0:HH:mm dd-MMM-yyyy}"
        Me.TextBox2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1.2000001668930054R), Telerik.Reporting.Drawing.Unit.Inch(0.00007883707439759746R))
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.899999976158142R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox2.Value = "TextBox2"
        '
        'CheckInReportConsole
        '
        Me.Groups.AddRange(New Telerik.Reporting.Group() {Me.Group1})
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeaderSection1, Me.detail, Me.pageFooterSection1, Me.GroupHeaderSection1, Me.GroupFooterSection1})
        Me.Name = "CheckInReportConsole"
        Me.PageSettings.Margins.Bottom = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.Margins.Left = Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645R)
        Me.PageSettings.Margins.Right = Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645R)
        Me.PageSettings.Margins.Top = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.Style.BackgroundColor = System.Drawing.Color.White
        Dim StyleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Dim TypeSelector1 As Telerik.Reporting.Drawing.TypeSelector = New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase))
        Dim TypeSelector2 As Telerik.Reporting.Drawing.TypeSelector = New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))
        StyleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {TypeSelector1, TypeSelector2})
        StyleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2R)
        StyleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {StyleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Inch(7.600000381469727R)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
