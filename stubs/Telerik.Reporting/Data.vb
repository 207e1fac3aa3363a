' Stand-in for the reporting library's data filters, which can't be had here; ReportProcessor applies them.
Namespace Telerik.Reporting.Data

    Public Enum FilterOperator
        Equal
    End Enum

    Public Class Filter
        Public Sub New(expression As String, [operator] As FilterOperator, value As String)
            Me.Expression = expression
            Me.Operator = [operator]
            Me.Value = value
        End Sub

        Public ReadOnly Property Expression As String
        Public ReadOnly Property [Operator] As FilterOperator
        Public ReadOnly Property Value As String
    End Class

End Namespace
