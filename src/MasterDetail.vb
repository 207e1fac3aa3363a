' Builds a Telerik report whose constructor, after designer setup, fills the department list table
' of its dataset.
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing
Imports System.Data.SqlClient
Partial Public Class MasterDetail
    Inherits Telerik.Reporting.Report
    Public Sub New()
        InitializeComponent()
        Try
            Me.DepartmentListTableAdapter1.Fill(Me.DepartmentList.DepartmentListTable)
        Catch ex As Exception
            ' Fill errors only reach the debug output, so the report is still created even when
            ' loading fails.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

End Class
