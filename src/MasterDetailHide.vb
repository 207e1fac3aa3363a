Partial Public Class MasterDetailHide
    Inherits Telerik.Reporting.Report

    Public Sub New()
        InitializeComponent()
        ' A failed fill is only logged; construction still succeeds.
        Try
            ' Loads department rows into the table the report binds to; the adapter exists only
            ' after InitializeComponent.
            Me.DepartmentListTableAdapter1.Fill(Me.DepartmentList.DepartmentListTable)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each detail row binds, so every department's subreport follows the ShowEmployees
    ''' parameter.
    ''' </summary>
    Private Sub detail_ItemDataBinding(ByVal sender As Object, ByVal e As System.EventArgs) Handles detail.ItemDataBinding
        Me.SubReport1.Visible = Me.ReportParameters("ShowEmployees").Value
    End Sub
End Class
