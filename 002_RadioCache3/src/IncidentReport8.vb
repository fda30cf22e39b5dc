''' <summary>
''' Defines a sealed Telerik report type whose constructor calls InitializeComponent.
''' </summary>
Public NotInheritable Class IncidentReport8
    Inherits Telerik.Reporting.Report
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
