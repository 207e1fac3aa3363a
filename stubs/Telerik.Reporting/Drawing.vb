' Stand-in for the reporting library's drawing types, which can't be had here: units, places,
' sizes, styles and shapes are kept as set and print nothing; only Unit lengths are read, for paging.
Namespace Telerik.Reporting.Drawing

    ''' <summary>
    ''' Only Inch and Point exist here. The library's UnitType also has others, such as Cm, Mm and
    ''' Pixel.
    ''' </summary>
    Public Enum UnitType
        Inch
        Point
    End Enum

    Public Structure Unit
        Public Sub New(value As Double, type As UnitType)
            Me.Value = value
            Me.Type = type
        End Sub

        Public ReadOnly Property Value As Double
        Public ReadOnly Property Type As UnitType

        Public ReadOnly Property Inches As Double
            Get
                Return If(Type = UnitType.Point, Value / 72, Value)
            End Get
        End Property
    End Structure

    Public Structure PointU
        Public Sub New(x As Unit, y As Unit)
            Me.X = x
            Me.Y = y
        End Sub

        Public ReadOnly Property X As Unit
        Public ReadOnly Property Y As Unit
    End Structure

    Public Structure SizeU
        Public Sub New(width As Unit, height As Unit)
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Width As Unit
        Public ReadOnly Property Height As Unit
    End Structure

    Public Class MarginsU
        Public Property Top As Unit
        Public Property Bottom As Unit
        Public Property Left As Unit
        Public Property Right As Unit
    End Class

    Public Interface ISelector
    End Interface

    Public Class StyleSelector
        Implements ISelector

        Public Sub New(styleName As String)
            Me.StyleName = styleName
        End Sub

        Public ReadOnly Property StyleName As String
    End Class

    Public Class StyleRule
        Public ReadOnly Property Selectors As New List(Of ISelector)
        Public ReadOnly Property Style As New Style()
    End Class

    Public Enum VerticalAlign
        Middle
    End Enum

    Public Enum HorizontalAlign
        Right
    End Enum

    Public Class Style
        Public Property Color As System.Drawing.Color
        Public Property BackgroundColor As System.Drawing.Color
        Public Property VerticalAlign As VerticalAlign
        Public Property TextAlign As HorizontalAlign
        Public ReadOnly Property Font As New Font()
    End Class

    Public Class Font
        Public Property Name As String
        Public Property Size As Unit
        Public Property Style As System.Drawing.FontStyle
    End Class

End Namespace

Namespace Telerik.Reporting.Drawing.Shapes

    Public Enum LineDirection
        EW
    End Enum

    Public Class LineShape
        Public Sub New(direction As LineDirection)
            Me.Direction = direction
        End Sub

        Public ReadOnly Property Direction As LineDirection
    End Class

End Namespace
