Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

''' <summary>
''' Width 7.6 in plus 0.4 in margins on each side gives 8.4 in, which fits on Letter paper (8.5 in).
''' </summary>
Public NotInheritable Class IncidentReport2
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' Header is 1.3 in tall; its labels sit on the row at 0.802 in, above the rule that Shape1
    ''' draws.
    ''' </summary>
    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    ''' <summary>
    ''' Detail band is 0.2 in tall and holds only txtName and TextBox2.
    ''' </summary>
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents pageFooterSection1 As Telerik.Reporting.PageFooterSection
    ''' <summary>
    ''' Draws a 2 pt horizontal rule at 1.104 in, spanning the full 7.6 in report width.
    ''' </summary>
    Friend WithEvents Shape1 As Telerik.Reporting.Shape
    Friend WithEvents TextBox1 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Starts at 1.0 in, exactly where the 1.0 in wide "Incident:" label ends, so both read as one
    ''' 14 pt line.
    ''' </summary>
    Friend WithEvents txtIncidentName As Telerik.Reporting.TextBox
    Friend WithEvents txtReportName As Telerik.Reporting.TextBox
    Friend WithEvents TextBox3 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox5 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Footer text is the expression "=Parameters.reporting.Value", so it expects a report
    ''' parameter named "reporting".
    ''' </summary>
    Friend WithEvents TextBox12 As Telerik.Reporting.TextBox
    Friend WithEvents txtReportDate As Telerik.Reporting.TextBox
    Friend WithEvents txtName As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Placed at 2.2 in, the same left edge as the "DOB" header label, so it lines up under that
    ''' column.
    ''' </summary>
    Friend WithEvents TextBox2 As Telerik.Reporting.TextBox

    ''' <summary>
    ''' The fields stay Nothing until InitializeComponent creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the telerik Reporting Designer
    'It can be modified using the telerik Reporting Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim styleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Me.pageHeaderSection1 = New Telerik.Reporting.PageHeaderSection()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.pageFooterSection1 = New Telerik.Reporting.PageFooterSection()
        Me.Shape1 = New Telerik.Reporting.Shape()
        Me.TextBox1 = New Telerik.Reporting.TextBox()
        Me.txtIncidentName = New Telerik.Reporting.TextBox()
        Me.txtReportName = New Telerik.Reporting.TextBox()
        Me.TextBox3 = New Telerik.Reporting.TextBox()
        Me.TextBox5 = New Telerik.Reporting.TextBox()
        Me.TextBox12 = New Telerik.Reporting.TextBox()
        Me.txtReportDate = New Telerik.Reporting.TextBox()
        Me.txtName = New Telerik.Reporting.TextBox()
        Me.TextBox2 = New Telerik.Reporting.TextBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pageHeaderSection1
        '
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(1.3000000715255737R)
        Me.pageHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Shape1, Me.TextBox1, Me.txtIncidentName, Me.txtReportName, Me.TextBox3, Me.TextBox5})
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(0.2000395506620407R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtName, Me.TextBox2})
        Me.detail.Name = "detail"
        '
        'pageFooterSection1
        '
        Me.pageFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(0.6000003814697266R)
        Me.pageFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox12, Me.txtReportDate})
        Me.pageFooterSection1.Name = "pageFooterSection1"
        '
        'Shape1
        '
        Me.Shape1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(1.1041666269302368R))
        Me.Shape1.Name = "Shape1"
        Me.Shape1.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.599920749664307R), Telerik.Reporting.Drawing.Unit.Inch(0.10000000149011612R))
        Me.Shape1.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(2.200000047683716R), Telerik.Reporting.Drawing.Unit.Inch(0.8020833134651184R))
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.1020835638046265R), Telerik.Reporting.Drawing.Unit.Inch(0.20204384624958038R))
        Me.TextBox1.Style.Font.Bold = True
        Me.TextBox1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.TextBox1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox1.Value = "DOB"
        '
        'txtIncidentName
        '
        Me.txtIncidentName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1.0R), Telerik.Reporting.Drawing.Unit.Inch(0.010416666977107525R))
        Me.txtIncidentName.Name = "txtIncidentName"
        Me.txtIncidentName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(6.400000095367432R), Telerik.Reporting.Drawing.Unit.Inch(0.2999607026576996R))
        Me.txtIncidentName.Style.Font.Bold = True
        Me.txtIncidentName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14.0R)
        Me.txtIncidentName.Value = "X"
        '
        'txtReportName
        '
        Me.txtReportName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645R))
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.399960994720459R), Telerik.Reporting.Drawing.Unit.Inch(0.30000004172325134R))
        Me.txtReportName.Style.Font.Bold = True
        Me.txtReportName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14.0R)
        Me.txtReportName.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtReportName.Value = "['" & Global.Microsoft.VisualBasic.ChrW(160) & "'] Admin Report"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0R), Telerik.Reporting.Drawing.Unit.Inch(0.010416666977107525R))
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.0R), Telerik.Reporting.Drawing.Unit.Inch(0.2999213635921478R))
        Me.TextBox3.Style.Font.Bold = True
        Me.TextBox3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14.0R)
        Me.TextBox3.Value = "Incident:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.09999998658895493R), Telerik.Reporting.Drawing.Unit.Inch(0.8020833134651184R))
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.5000001788139343R), Telerik.Reporting.Drawing.Unit.Inch(0.20204384624958038R))
        Me.TextBox5.Style.Font.Bold = True
        Me.TextBox5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.TextBox5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox5.Value = "Name:"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(6.020833492279053R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.5000395774841309R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox12.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox12.Value = "=Parameters.reporting.Value"
        '
        'txtReportDate
        '
        Me.txtReportDate.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.0625R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.txtReportDate.Name = "txtReportDate"
        Me.txtReportDate.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(2.8000004291534424R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.txtReportDate.Value = """X"""
        '
        'txtName
        '
        Me.txtName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.0625R), Telerik.Reporting.Drawing.Unit.Inch(3.941853719879873E-05R))
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.899999976158142R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.txtName.Value = """X"""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(2.200000047683716R), Telerik.Reporting.Drawing.Unit.Inch(3.941853719879873E-05R))
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.899999976158142R), Telerik.Reporting.Drawing.Unit.Inch(0.2000001221895218R))
        Me.TextBox2.Value = """X"""
        '
        'rptAdminProvision
        '
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeaderSection1, Me.detail, Me.pageFooterSection1})
        Me.Name = "rptAdminProvision"
        Me.PageSettings.Margins.Bottom = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.Margins.Left = Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645R)
        Me.PageSettings.Margins.Right = Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645R)
        Me.PageSettings.Margins.Top = Telerik.Reporting.Drawing.Unit.Inch(0.5R)
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.Style.BackgroundColor = System.Drawing.Color.White
        styleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        styleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        styleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {styleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Inch(7.600000381469727R)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
