Partial Class MasterDetailHide
    Inherits Telerik.Reporting.Report

    Friend WithEvents pageHeader As Telerik.Reporting.PageHeaderSection
    Friend WithEvents reportNameTextBox As Telerik.Reporting.TextBox
    Friend WithEvents departmentCaptionTextBox As Telerik.Reporting.TextBox
    Friend WithEvents pageFooter As Telerik.Reporting.PageFooterSection
    Friend WithEvents currentTimeTextBox As Telerik.Reporting.TextBox
    Friend WithEvents pageInfoTextBox As Telerik.Reporting.TextBox
    Friend WithEvents reportHeader As Telerik.Reporting.ReportHeaderSection
    Friend WithEvents titleTextBox As Telerik.Reporting.TextBox
    Friend WithEvents departmentCaptionTextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents departmentDataTextBox As Telerik.Reporting.TextBox
    Friend WithEvents SubReport1 As Telerik.Reporting.SubReport
    Friend WithEvents EmployeeDetail1 As SubReports.EmployeeDetail
    Friend WithEvents DepartmentList As SubReports.DepartmentList
    Friend WithEvents DepartmentListTableAdapter1 As SubReports.DepartmentListTableAdapters.DepartmentListTableAdapter
    Private Sub InitializeComponent()
        Dim reportParameter1 As Telerik.Reporting.ReportParameter = New Telerik.Reporting.ReportParameter
        Dim styleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule
        Dim styleRule2 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule
        Dim styleRule3 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule
        Dim styleRule4 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule
        Me.pageHeader = New Telerik.Reporting.PageHeaderSection
        Me.reportNameTextBox = New Telerik.Reporting.TextBox
        Me.departmentCaptionTextBox = New Telerik.Reporting.TextBox
        Me.pageFooter = New Telerik.Reporting.PageFooterSection
        Me.currentTimeTextBox = New Telerik.Reporting.TextBox
        Me.pageInfoTextBox = New Telerik.Reporting.TextBox
        Me.reportHeader = New Telerik.Reporting.ReportHeaderSection
        Me.titleTextBox = New Telerik.Reporting.TextBox
        Me.departmentCaptionTextBox1 = New Telerik.Reporting.TextBox
        Me.detail = New Telerik.Reporting.DetailSection
        Me.departmentDataTextBox = New Telerik.Reporting.TextBox
        Me.DepartmentList = New SubReports.DepartmentList
        Me.DepartmentListTableAdapter1 = New SubReports.DepartmentListTableAdapters.DepartmentListTableAdapter
        Me.SubReport1 = New Telerik.Reporting.SubReport
        Me.EmployeeDetail1 = New SubReports.EmployeeDetail
        CType(Me.DepartmentList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeDetail1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pageHeader
        '
        Me.pageHeader.Height = New Telerik.Reporting.Drawing.Unit(0.4625000059604645, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.pageHeader.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.reportNameTextBox, Me.departmentCaptionTextBox})
        Me.pageHeader.Name = "pageHeader"
        Me.pageHeader.PrintOnFirstPage = False
        Me.pageHeader.Style.Font.Style = System.Drawing.FontStyle.Regular
        '
        'reportNameTextBox
        '
        Me.reportNameTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.02083333395421505, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.02083333395421505, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.reportNameTextBox.Name = "reportNameTextBox"
        Me.reportNameTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.416666507720947, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.reportNameTextBox.Style.Font.Style = System.Drawing.FontStyle.Regular
        Me.reportNameTextBox.StyleName = "PageInfo"
        Me.reportNameTextBox.Value = "MasterDetail"
        '
        'departmentCaptionTextBox
        '
        Me.departmentCaptionTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.02083333395421505, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.24166667461395264, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.departmentCaptionTextBox.Name = "departmentCaptionTextBox"
        Me.departmentCaptionTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.416666507720947, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.departmentCaptionTextBox.Style.Font.Style = System.Drawing.FontStyle.Regular
        Me.departmentCaptionTextBox.StyleName = "Caption"
        Me.departmentCaptionTextBox.Value = "Department"
        '
        'pageFooter
        '
        Me.pageFooter.Height = New Telerik.Reporting.Drawing.Unit(0.28125, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.pageFooter.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.currentTimeTextBox, Me.pageInfoTextBox})
        Me.pageFooter.Name = "pageFooter"
        Me.pageFooter.Style.Font.Style = System.Drawing.FontStyle.Regular
        '
        'currentTimeTextBox
        '
        Me.currentTimeTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.02083333395421505, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.02083333395421505, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.currentTimeTextBox.Name = "currentTimeTextBox"
        Me.currentTimeTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(3.1979167461395264, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.currentTimeTextBox.Style.Font.Style = System.Drawing.FontStyle.Regular
        Me.currentTimeTextBox.StyleName = "PageInfo"
        Me.currentTimeTextBox.Value = "=NOW()"
        '
        'pageInfoTextBox
        '
        Me.pageInfoTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(3.2395832538604736, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.02083333395421505, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.pageInfoTextBox.Name = "pageInfoTextBox"
        Me.pageInfoTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(3.1979167461395264, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.pageInfoTextBox.Style.Font.Style = System.Drawing.FontStyle.Regular
        Me.pageInfoTextBox.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.pageInfoTextBox.StyleName = "PageInfo"
        Me.pageInfoTextBox.Value = "=PageNumber + ' of ' + PageCount"
        '
        'reportHeader
        '
        Me.reportHeader.Height = New Telerik.Reporting.Drawing.Unit(1.0291666984558105, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.reportHeader.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.titleTextBox, Me.departmentCaptionTextBox1})
        Me.reportHeader.Name = "reportHeader"
        Me.reportHeader.Style.Font.Style = System.Drawing.FontStyle.Regular
        '
        'titleTextBox
        '
        Me.titleTextBox.Name = "titleTextBox"
        Me.titleTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.458333492279053, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.7874999642372131, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.titleTextBox.Style.Font.Style = System.Drawing.FontStyle.Regular
        Me.titleTextBox.StyleName = "Title"
        Me.titleTextBox.Value = "MasterDetail"
        '
        'departmentCaptionTextBox1
        '
        Me.departmentCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.02083333395421505, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.8083333373069763, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.departmentCaptionTextBox1.Name = "departmentCaptionTextBox1"
        Me.departmentCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.416666507720947, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.departmentCaptionTextBox1.Style.Font.Style = System.Drawing.FontStyle.Regular
        Me.departmentCaptionTextBox1.StyleName = "Caption"
        Me.departmentCaptionTextBox1.Value = "Department"
        '
        'detail
        '
        Me.detail.Height = New Telerik.Reporting.Drawing.Unit(0.4979165494441986, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.departmentDataTextBox, Me.SubReport1})
        Me.detail.Name = "detail"
        Me.detail.Style.Font.Style = System.Drawing.FontStyle.Regular
        '
        'departmentDataTextBox
        '
        Me.departmentDataTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.departmentDataTextBox.Name = "departmentDataTextBox"
        Me.departmentDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.458333492279053, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.departmentDataTextBox.Style.Font.Style = System.Drawing.FontStyle.Regular
        Me.departmentDataTextBox.StyleName = "Data"
        Me.departmentDataTextBox.Value = "=Fields.Department"
        '
        'DepartmentList
        '
        Me.DepartmentList.DataSetName = "DepartmentList"
        Me.DepartmentList.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DepartmentListTableAdapter1
        '
        Me.DepartmentListTableAdapter1.ClearBeforeFill = True
        '
        'SubReport1
        '
        Me.SubReport1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SubReport1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.0, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Parameters.Add(New Telerik.Reporting.Parameter("DepartmentID", "=Fields.DepartmentID"))
        Me.SubReport1.ReportSource = Me.EmployeeDetail1
        Me.SubReport1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.458333492279053, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.2979165315628052, Telerik.Reporting.Drawing.UnitType.Inch))
        Me.SubReport1.Style.BackgroundColor = System.Drawing.Color.Linen
        Me.SubReport1.Style.Font.Style = System.Drawing.FontStyle.Regular
        '
        'MasterDetailHide
        '
        Me.DataSource = Me.DepartmentList
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeader, Me.pageFooter, Me.reportHeader, Me.detail})
        Me.PageSettings.Landscape = False
        Me.PageSettings.Margins.Bottom = New Telerik.Reporting.Drawing.Unit(1.0, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.Margins.Left = New Telerik.Reporting.Drawing.Unit(1.0, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.Margins.Right = New Telerik.Reporting.Drawing.Unit(1.0, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.Margins.Top = New Telerik.Reporting.Drawing.Unit(1.0, Telerik.Reporting.Drawing.UnitType.Inch)
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        reportParameter1.Name = "ShowEmployees"
        reportParameter1.Type = Telerik.Reporting.ReportParameterType.[Boolean]
        reportParameter1.UI.Text = "List Employees?"
        reportParameter1.UI.Visible = True
        reportParameter1.Value = "True"
        Me.ReportParameters.Add(reportParameter1)
        Me.Style.BackgroundColor = System.Drawing.Color.White
        Me.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Title")})
        styleRule1.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(201, Byte), Integer))
        styleRule1.Style.Color = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(28, Byte), Integer))
        styleRule1.Style.Font.Name = "Gill Sans MT"
        styleRule1.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(20.0, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule1.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule2.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Caption")})
        styleRule2.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(201, Byte), Integer))
        styleRule2.Style.Color = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(28, Byte), Integer))
        styleRule2.Style.Font.Name = "Gill Sans MT"
        styleRule2.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(10.0, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule2.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        styleRule3.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Data")})
        styleRule3.Style.Color = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(28, Byte), Integer))
        styleRule3.Style.Font.Name = "Gill Sans MT"
        styleRule3.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(10.0, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule3.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        styleRule4.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("PageInfo")})
        styleRule4.Style.Color = System.Drawing.Color.FromArgb(CType(CType(159, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(105, Byte), Integer))
        styleRule4.Style.Font.Name = "Gill Sans MT"
        styleRule4.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(9.0, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule4.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {styleRule1, styleRule2, styleRule3, styleRule4})
        Me.Width = New Telerik.Reporting.Drawing.Unit(6.458333492279053, Telerik.Reporting.Drawing.UnitType.Inch)
        CType(Me.DepartmentList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeDetail1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
