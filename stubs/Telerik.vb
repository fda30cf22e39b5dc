' Stand-in for Telerik Reporting (Telerik.Reporting, .Drawing and .Drawing.Shapes), which no
' registry serves. A plain object model holding what the report classes set: the report, its
' sections and their items with Location, Size, Value and Style, the page settings, the style sheet,
' the groups and the ItemDataBinding and ItemDataBound events. It renders nothing.
Imports System.Collections.Generic

Namespace Global.Telerik.Reporting.Drawing

    Public Structure Unit
        ''' <summary>
        ''' Type is a plain string here, set to "inch" or "point" by the two factories below, unlike
        ''' Telerik, where Unit.Type is a UnitType enumeration value.
        ''' </summary>
        Public ReadOnly Value As Double
        Public ReadOnly Type As String

        Public Sub New(ByVal aValue As Double, ByVal aType As String)
            Value = aValue
            Type = aType
        End Sub

        Public Shared Function Inch(ByVal aValue As Double) As Unit
            Return New Unit(aValue, "inch")
        End Function

        Public Shared Function Point(ByVal aValue As Double) As Unit
            Return New Unit(aValue, "point")
        End Function
    End Structure

    Public Structure PointU
        Public ReadOnly X As Unit
        Public ReadOnly Y As Unit

        Public Sub New(ByVal aX As Unit, ByVal aY As Unit)
            X = aX
            Y = aY
        End Sub
    End Structure

    Public Structure SizeU
        Public ReadOnly Width As Unit
        Public ReadOnly Height As Unit

        Public Sub New(ByVal aWidth As Unit, ByVal aHeight As Unit)
            Width = aWidth
            Height = aHeight
        End Sub
    End Structure

    Public Enum HorizontalAlign
        Left
        Center
        Right
    End Enum

    Public Class Font
        Public Bold As Boolean
        Public Size As Unit
    End Class

    Public Class Padding
        Public Left As Unit
        Public Right As Unit
    End Class

    Public Class Style
        Public ReadOnly Font As New Font
        Public ReadOnly Padding As New Padding
        Public TextAlign As HorizontalAlign
        Public LineWidth As Unit
        Public BackgroundColor As System.Drawing.Color
    End Class

    Public Interface ISelector
    End Interface

    Public Class TypeSelector
        Implements ISelector
        Public ReadOnly Type As System.Type

        Public Sub New(ByVal aType As System.Type)
            Type = aType
        End Sub
    End Class

    Public Class StyleRule
        Public ReadOnly Selectors As New List(Of ISelector)
        Public ReadOnly Style As New Style
    End Class

End Namespace

Namespace Global.Telerik.Reporting.Drawing.Shapes

    Public Enum LineDirection
        EW
        NS
    End Enum

    Public Class LineShape
        Public ReadOnly Direction As LineDirection

        Public Sub New(ByVal aDirection As LineDirection)
            Direction = aDirection
        End Sub
    End Class

End Namespace

Namespace Global.Telerik.Reporting

    Public MustInherit Class ReportItemBase
        Public Name As String
        Public Location As Drawing.PointU
        Public Size As Drawing.SizeU
        Public ReadOnly Style As New Drawing.Style
        Public ReadOnly Items As New List(Of ReportItemBase)

        ''' <summary>
        ''' Nothing in this stub raises these two events, so handlers that report code attaches
        ''' never run. Telerik raises ItemDataBinding and ItemDataBound for each item while it
        ''' processes the report.
        ''' </summary>
        Public Event ItemDataBinding As EventHandler
        Public Event ItemDataBound As EventHandler
    End Class

    Public MustInherit Class TextItemBase
        Inherits ReportItemBase
        Public Value As String
    End Class

    Public Class TextBox
        Inherits TextItemBase
        Public Format As String
    End Class

    Public Class HtmlTextBox
        Inherits TextItemBase
    End Class

    Public Class Shape
        Inherits ReportItemBase
        Public ShapeType As Drawing.Shapes.LineShape
    End Class

    Public MustInherit Class SectionBase
        Inherits ReportItemBase
        Public Height As Drawing.Unit
    End Class

    Public Class PageHeaderSection
        Inherits SectionBase
    End Class

    Public Class PageFooterSection
        Inherits SectionBase
    End Class

    Public Class DetailSection
        Inherits SectionBase
    End Class

    Public Class GroupHeaderSection
        Inherits SectionBase
    End Class

    Public Class GroupFooterSection
        Inherits SectionBase
    End Class

    Public Class Grouping
        Public ReadOnly Expression As String

        Public Sub New(ByVal aExpression As String)
            Expression = aExpression
        End Sub
    End Class

    Public Class Group
        Public Name As String
        Public GroupHeader As GroupHeaderSection
        Public GroupFooter As GroupFooterSection
        Public ReadOnly Groupings As New List(Of Grouping)
    End Class

    Public Class Margins
        Public Top As Drawing.Unit
        Public Right As Drawing.Unit
        Public Bottom As Drawing.Unit
        Public Left As Drawing.Unit
    End Class

    Public Class PageSettings
        Public ReadOnly Margins As New Margins
        Public PaperKind As System.Drawing.Printing.PaperKind
        Public Landscape As Boolean
    End Class

    Public Class Report
        Inherits ReportItemBase
        Implements System.ComponentModel.ISupportInitialize

        Public Width As Drawing.Unit
        Public ReadOnly PageSettings As New PageSettings
        Public ReadOnly StyleSheet As New List(Of Drawing.StyleRule)
        Public ReadOnly Groups As New List(Of Group)

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
