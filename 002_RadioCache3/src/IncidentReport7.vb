Imports System.ComponentModel
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

''' <summary>
''' Report width of 7.7 inches equals the printable width of letter paper: 8.5 inches minus the two
''' 0.4-inch side margins. An item extending past that would exceed the page.
''' </summary>
Public NotInheritable Class IncidentReport7
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' The section and text box fields stay Nothing until InitializeComponent runs, so code that
    ''' uses them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the telerik Reporting Designer
    'It can be modified using the telerik Reporting Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim styleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule
        Me.pageHeaderSection1 = New Telerik.Reporting.PageHeaderSection
        Me.detail = New Telerik.Reporting.DetailSection
        Me.pageFooterSection1 = New Telerik.Reporting.PageFooterSection
        Me.Shape1 = New Telerik.Reporting.Shape
        Me.TextBox1 = New Telerik.Reporting.TextBox
        Me.txtIncidentName = New Telerik.Reporting.TextBox
        Me.txtReportName = New Telerik.Reporting.TextBox
        Me.TextBox3 = New Telerik.Reporting.TextBox
        Me.TextBox4 = New Telerik.Reporting.TextBox
        Me.TextBox5 = New Telerik.Reporting.TextBox
        Me.TextBox12 = New Telerik.Reporting.TextBox
        Me.txtReportDate = New Telerik.Reporting.TextBox
        Me.txtRadio = New Telerik.Reporting.TextBox
        Me.TextBox2 = New Telerik.Reporting.TextBox
        Me.TextBox6 = New Telerik.Reporting.TextBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pageHeaderSection1
        '
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(1.4000000953674316)
        Me.pageHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Shape1, Me.TextBox1, Me.txtIncidentName, Me.txtReportName, Me.TextBox3, Me.TextBox4, Me.TextBox5})
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(0.20003955066204071)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtRadio, Me.TextBox2, Me.TextBox6})
        Me.detail.Name = "detail"
        '
        'pageFooterSection1
        '
        Me.pageFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Inch(0.60000008344650269)
        Me.pageFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox12, Me.txtReportDate})
        Me.pageFooterSection1.Name = "pageFooterSection1"
        '
        'Shape1
        '
        Me.Shape1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0), Telerik.Reporting.Drawing.Unit.Inch(1.2000001668930054))
        Me.Shape1.Name = "Shape1"
        Me.Shape1.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.5999207496643066), Telerik.Reporting.Drawing.Unit.Inch(0.10000000149011612))
        Me.Shape1.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(2)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(6.6000003814697266), Telerik.Reporting.Drawing.Unit.Inch(0.80208331346511841))
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.80000019073486328), Telerik.Reporting.Drawing.Unit.Inch(0.39791679382324219))
        Me.TextBox1.Style.Font.Bold = True
        Me.TextBox1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10)
        Me.TextBox1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox1.Value = "="" """
        '
        'txtIncidentName
        '
        Me.txtIncidentName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1), Telerik.Reporting.Drawing.Unit.Inch(0.010416666977107525))
        Me.txtIncidentName.Name = "txtIncidentName"
        Me.txtIncidentName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(6.4000000953674316), Telerik.Reporting.Drawing.Unit.Inch(0.29996070265769958))
        Me.txtIncidentName.Style.Font.Bold = True
        Me.txtIncidentName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14)
        Me.txtIncidentName.Value = "= "" """
        '
        'txtReportName
        '
        Me.txtReportName.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0), Telerik.Reporting.Drawing.Unit.Inch(0.4000000059604645))
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(7.399960994720459), Telerik.Reporting.Drawing.Unit.Inch(0.30000004172325134))
        Me.txtReportName.Style.Font.Bold = True
        Me.txtReportName.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14)
        Me.txtReportName.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtReportName.Value = "= "" """
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0), Telerik.Reporting.Drawing.Unit.Inch(0.010416666977107525))
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1), Telerik.Reporting.Drawing.Unit.Inch(0.29992136359214783))
        Me.TextBox3.Style.Font.Bold = True
        Me.TextBox3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(14)
        Me.TextBox3.Value = "Incident:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.09999998658895493), Telerik.Reporting.Drawing.Unit.Inch(0.80208331346511841))
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.80000019073486328), Telerik.Reporting.Drawing.Unit.Inch(0.20204401016235352))
        Me.TextBox4.Style.Font.Bold = True
        Me.TextBox4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10)
        Me.TextBox4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox4.Value = "Radio Type:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1.4000000953674316), Telerik.Reporting.Drawing.Unit.Inch(0.80208331346511841))
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.4000005722045898), Telerik.Reporting.Drawing.Unit.Inch(0.20204401016235352))
        Me.TextBox5.Style.Font.Bold = True
        Me.TextBox5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10)
        Me.TextBox5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox5.Value = "Cache Status:"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(5.8958334922790527), Telerik.Reporting.Drawing.Unit.Inch(0.20000012218952179))
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(1.5000395774841309), Telerik.Reporting.Drawing.Unit.Inch(0.20000012218952179))
        Me.TextBox12.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox12.Value = "= Report Date"
        '
        'txtReportDate
        '
        Me.txtReportDate.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0), Telerik.Reporting.Drawing.Unit.Inch(0.20000012218952179))
        Me.txtReportDate.Name = "txtReportDate"
        Me.txtReportDate.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(2.8000004291534424), Telerik.Reporting.Drawing.Unit.Inch(0.20000012218952179))
        Me.txtReportDate.Value = "= Report Date"
        '
        'txtRadio
        '
        Me.txtRadio.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(0.09999998658895493), Telerik.Reporting.Drawing.Unit.Inch(3.9418537198798731E-05))
        Me.txtRadio.Name = "txtRadio"
        Me.txtRadio.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.800000011920929), Telerik.Reporting.Drawing.Unit.Inch(0.20000012218952179))
        Me.txtRadio.Value = "= Unit Name"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(1.2000001668930054), Telerik.Reporting.Drawing.Unit.Inch(0))
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(5.2000002861022949), Telerik.Reporting.Drawing.Unit.Inch(0.20000012218952179))
        Me.TextBox2.Value = "= Cache Log Data"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Inch(6.6000003814697266), Telerik.Reporting.Drawing.Unit.Inch(3.9418537198798731E-05))
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Inch(0.800000011920929), Telerik.Reporting.Drawing.Unit.Inch(0.20000012218952179))
        Me.TextBox6.Value = "= Unit Name"
        '
        'IncidentReport7
        '
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeaderSection1, Me.detail, Me.pageFooterSection1})
        Me.Name = "RadioCacheLogReport30"
        Me.PageSettings.Margins.Bottom = Telerik.Reporting.Drawing.Unit.Inch(0.5)
        Me.PageSettings.Margins.Left = Telerik.Reporting.Drawing.Unit.Inch(0.40000000596046448)
        Me.PageSettings.Margins.Right = Telerik.Reporting.Drawing.Unit.Inch(0.40000000596046448)
        Me.PageSettings.Margins.Top = Telerik.Reporting.Drawing.Unit.Inch(0.5)
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.Style.BackgroundColor = System.Drawing.Color.White
        styleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        styleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2)
        styleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {styleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Inch(7.6999607086181641)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' These fields are assigned only in InitializeComponent.
    ''' </summary>
    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    ''' <summary>
    ''' The 0.2-inch detail row matches the 0.2-inch height of its three text boxes, so rows stack
    ''' with no gap.
    ''' </summary>
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents pageFooterSection1 As Telerik.Reporting.PageFooterSection
    ''' <summary>
    ''' A 2-point horizontal rule at 1.2 inches in the 1.4-inch header; its 7.6-inch width stays
    ''' inside the 7.7-inch report width.
    ''' </summary>
    Friend WithEvents Shape1 As Telerik.Reporting.Shape
    ''' <summary>
    ''' Sits at 6.6 inches, the same column as TextBox6 in the detail row.
    ''' </summary>
    Friend WithEvents TextBox1 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Starts at 1 inch, where the 1-inch "Incident:" label ends; 1 + 6.4 gives a right edge of 7.4
    ''' inches.
    ''' </summary>
    Friend WithEvents txtIncidentName As Telerik.Reporting.TextBox
    Friend WithEvents txtReportName As Telerik.Reporting.TextBox
    Friend WithEvents TextBox3 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox4 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox5 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Right-aligned, and 5.9 + 1.5 puts its right edge near 7.4 inches.
    ''' </summary>
    Friend WithEvents TextBox12 As Telerik.Reporting.TextBox
    Friend WithEvents txtReportDate As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Shares the 0.1-inch left edge and 0.8-inch width of the "Radio Type:" label, so the values
    ''' line up under it.
    ''' </summary>
    Friend WithEvents txtRadio As Telerik.Reporting.TextBox
    Friend WithEvents TextBox2 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox6 As Telerik.Reporting.TextBox

End Class
