' Stand-in for the reporting library's report items, which can't be had here: the members that the
' report definitions set, kept as set. ReportProcessor (Processing.vb) turns a report into text pages.
Namespace Telerik.Reporting

    Public MustInherit Class ReportItemBase
        Public Property Name As String
        Public Property Visible As Boolean = True
        Public Property Location As Drawing.PointU
        Public Property Size As Drawing.SizeU
        Public Property StyleName As String
        Public Property Dock As System.Windows.Forms.DockStyle
        Public ReadOnly Property Style As New Drawing.Style()
    End Class

    Public Class Report
        Inherits ReportItemBase
        Implements ISupportInitialize

        Public Property DataSource As Object
        Public Property Width As Drawing.Unit
        Public ReadOnly Property Items As New List(Of ReportItemBase)
        Public ReadOnly Property PageSettings As New PageSettings()
        Public ReadOnly Property StyleSheet As New List(Of Drawing.StyleRule)
        Public ReadOnly Property Filters As New List(Of Data.Filter)
        Public ReadOnly Property ReportParameters As New ReportParameterCollection()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class SectionBase
        Inherits ReportItemBase

        Public Property Height As Drawing.Unit
        Public ReadOnly Property Items As New List(Of ReportItemBase)

        ' Raised before each instance of the section is processed, so that report code can set Visible.
        Public Event ItemDataBinding As EventHandler

        ''' <summary>
        ''' The section definition itself is passed as sender, so a handler that sets Visible
        ''' changes it for every later instance. The library instead passes the processing item for
        ''' the one instance being bound.
        ''' </summary>
        Friend Sub OnItemDataBinding()
            RaiseEvent ItemDataBinding(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ReportHeaderSection
        Inherits SectionBase
    End Class

    Public Class PageHeaderSection
        Inherits SectionBase
        Public Property PrintOnFirstPage As Boolean = True
    End Class

    Public Class PageFooterSection
        Inherits SectionBase
    End Class

    Public Class DetailSection
        Inherits SectionBase
    End Class

    Public Class TextBox
        Inherits ReportItemBase
        Public Property Value As String
    End Class

    Public Class Shape
        Inherits ReportItemBase
        Public Property ShapeType As Drawing.Shapes.LineShape
    End Class

    Public Class SubReport
        Inherits ReportItemBase
        Public Property ReportSource As Report
        Public ReadOnly Property Parameters As New List(Of Parameter)
    End Class

    Public Class Parameter
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Enum ReportParameterType
        [Integer]
        [Boolean]
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public Property Type As ReportParameterType
        Public Property Value As Object
        Public ReadOnly Property UI As New ReportParameterUI()
    End Class

    Public Class ReportParameterUI
        Public Property Text As String
        Public Property Visible As Boolean
    End Class

    Public Class ReportParameterCollection
        Inherits KeyedCollection(Of String, ReportParameter)

        Protected Overrides Function GetKeyForItem(item As ReportParameter) As String
            Return item.Name
        End Function
    End Class

    Public Class PageSettings
        Public Property Landscape As Boolean
        Public Property PaperKind As System.Drawing.Printing.PaperKind
        Public ReadOnly Property Margins As New Drawing.MarginsU()
    End Class

End Namespace
