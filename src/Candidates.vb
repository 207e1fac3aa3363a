Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

''' <summary>
''' Lists each candidate's first name, last name, email and phone. The header holds the title, a
''' rule line and captions. The detail section repeats once per table row, and each caption shares
''' its x position and width with the data box beneath it so the columns line up.
''' </summary>
Public Class Candidates
  Inherits Telerik.Reporting.Report
  ''' <summary>
  ''' Lays out the report first and then loads data, so each new instance fills its own dataset.
  ''' </summary>
  Public Sub New()
    InitializeComponent()

    'Me.DataSource is used
    Try
      ' Must follow InitializeComponent, which creates the dataset and adapter; DataSource already
      ' points at that dataset, so filled rows reach the detail section.
      Me.AdventureWorksCandidatesTableAdapter1.Fill(Me.AdventureWorksCandidates.AdventureWorksCandidatesTable)
    Catch ex As Exception
      ' On a failed load the table stays empty and only the header prints; the error appears in
      ' debug output alone.
      Debug.WriteLine(ex.Message)
    End Try
  End Sub

  Private Sub InitializeComponent()
    Dim styleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
    Dim styleRule2 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
    Dim styleRule3 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
    Dim styleRule4 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
    Me.reportHeader = New Telerik.Reporting.ReportHeaderSection()
    Me.titleTextBox = New Telerik.Reporting.TextBox()
    Me.firstNameCaptionTextBox1 = New Telerik.Reporting.TextBox()
    Me.lastNameCaptionTextBox1 = New Telerik.Reporting.TextBox()
    Me.emailAddressCaptionTextBox1 = New Telerik.Reporting.TextBox()
    Me.phoneCaptionTextBox1 = New Telerik.Reporting.TextBox()
    Me.detail = New Telerik.Reporting.DetailSection()
    Me.firstNameDataTextBox = New Telerik.Reporting.TextBox()
    Me.lastNameDataTextBox = New Telerik.Reporting.TextBox()
    Me.emailAddressDataTextBox = New Telerik.Reporting.TextBox()
    Me.phoneDataTextBox = New Telerik.Reporting.TextBox()
    Me.AdventureWorksCandidates = New SubReports.AdventureWorksCandidates()
    Me.AdventureWorksCandidatesTableAdapter1 = New SubReports.AdventureWorksCandidatesTableAdapters.AdventureWorksCandidatesTableAdapter()
    Me.Shape1 = New Telerik.Reporting.Shape()
    CType(Me.AdventureWorksCandidates, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'reportHeader
    '
    Me.reportHeader.Height = New Telerik.Reporting.Drawing.Unit(0.88958340883255005R, Telerik.Reporting.Drawing.UnitType.Inch)
    Me.reportHeader.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.titleTextBox, Me.firstNameCaptionTextBox1, Me.lastNameCaptionTextBox1, Me.emailAddressCaptionTextBox1, Me.phoneCaptionTextBox1, Me.Shape1})
    Me.reportHeader.Name = "reportHeader"
    '
    'titleTextBox
    '
    Me.titleTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.010416666977107525R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.21049530804157257R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.titleTextBox.Name = "titleTextBox"
    Me.titleTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.458333492279053R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.3895833492279053R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.titleTextBox.StyleName = "Title"
    Me.titleTextBox.Value = "Candidates"
    '
    'firstNameCaptionTextBox1
    '
    Me.firstNameCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.02083333395421505R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.6209906935691833R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.firstNameCaptionTextBox1.Name = "firstNameCaptionTextBox1"
    Me.firstNameCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.firstNameCaptionTextBox1.StyleName = "Caption"
    Me.firstNameCaptionTextBox1.Value = "FirstName"
    '
    'lastNameCaptionTextBox1
    '
    Me.lastNameCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(1.6302083730697632R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.6209906935691833R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.lastNameCaptionTextBox1.Name = "lastNameCaptionTextBox1"
    Me.lastNameCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.lastNameCaptionTextBox1.StyleName = "Caption"
    Me.lastNameCaptionTextBox1.Value = "LastName"
    '
    'emailAddressCaptionTextBox1
    '
    Me.emailAddressCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(3.2395832538604736R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.6209906935691833R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.emailAddressCaptionTextBox1.Name = "emailAddressCaptionTextBox1"
    Me.emailAddressCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.emailAddressCaptionTextBox1.StyleName = "Caption"
    Me.emailAddressCaptionTextBox1.Value = "EmailAddress"
    '
    'phoneCaptionTextBox1
    '
    Me.phoneCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(4.848958492279053R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.6209906935691833R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.phoneCaptionTextBox1.Name = "phoneCaptionTextBox1"
    Me.phoneCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.phoneCaptionTextBox1.StyleName = "Caption"
    Me.phoneCaptionTextBox1.Value = "Phone"
    '
    'detail
    '
    Me.detail.Height = New Telerik.Reporting.Drawing.Unit(0.28125R, Telerik.Reporting.Drawing.UnitType.Inch)
    Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.firstNameDataTextBox, Me.lastNameDataTextBox, Me.emailAddressDataTextBox, Me.phoneDataTextBox})
    Me.detail.Name = "detail"
    '
    'firstNameDataTextBox
    '
    Me.firstNameDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.02083333395421505R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.02083333395421505R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.firstNameDataTextBox.Name = "firstNameDataTextBox"
    Me.firstNameDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.firstNameDataTextBox.StyleName = "Data"
    Me.firstNameDataTextBox.Value = "=Fields.FirstName"
    '
    'lastNameDataTextBox
    '
    Me.lastNameDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(1.6302083730697632R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.02083333395421505R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.lastNameDataTextBox.Name = "lastNameDataTextBox"
    Me.lastNameDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.lastNameDataTextBox.StyleName = "Data"
    Me.lastNameDataTextBox.Value = "=Fields.LastName"
    '
    'emailAddressDataTextBox
    '
    Me.emailAddressDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(3.2395832538604736R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.02083333395421505R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.emailAddressDataTextBox.Name = "emailAddressDataTextBox"
    Me.emailAddressDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.emailAddressDataTextBox.StyleName = "Data"
    Me.emailAddressDataTextBox.Value = "=Fields.EmailAddress"
    '
    'phoneDataTextBox
    '
    Me.phoneDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(4.848958492279053R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.02083333395421505R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.phoneDataTextBox.Name = "phoneDataTextBox"
    Me.phoneDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(1.5885416269302368R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.20000000298023224R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.phoneDataTextBox.StyleName = "Data"
    Me.phoneDataTextBox.Value = "=Fields.Phone"
    '
    'AdventureWorksCandidates
    '
    Me.AdventureWorksCandidates.DataSetName = "AdventureWorksCandidates"
    Me.AdventureWorksCandidates.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'AdventureWorksCandidatesTableAdapter1
    '
    Me.AdventureWorksCandidatesTableAdapter1.ClearBeforeFill = True
    '
    'Shape1
    '
    Me.Shape1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.02083333395421505R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.029087701812386513R, Telerik.Reporting.Drawing.UnitType.Inch))
    Me.Shape1.Name = "Shape1"
    Me.Shape1.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
    Me.Shape1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(6.468710422515869R, Telerik.Reporting.Drawing.UnitType.Inch), New Telerik.Reporting.Drawing.Unit(0.1604955941438675R, Telerik.Reporting.Drawing.UnitType.Inch))
    '
    'Candidates
    '
    Me.DataSource = Me.AdventureWorksCandidates
    Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.reportHeader, Me.detail})
    Me.PageSettings.Landscape = False
    Me.PageSettings.Margins.Bottom = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
    Me.PageSettings.Margins.Left = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
    Me.PageSettings.Margins.Right = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
    Me.PageSettings.Margins.Top = New Telerik.Reporting.Drawing.Unit(1.0R, Telerik.Reporting.Drawing.UnitType.Inch)
    Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
    Me.Style.BackgroundColor = System.Drawing.Color.White
    styleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Title")})
    styleRule1.Style.Color = System.Drawing.Color.Black
    styleRule1.Style.Font.Name = "Tahoma"
    styleRule1.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(20.0R, Telerik.Reporting.Drawing.UnitType.Point)
    styleRule1.Style.Font.Style = System.Drawing.FontStyle.Bold
    styleRule2.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Caption")})
    styleRule2.Style.Color = System.Drawing.Color.Black
    styleRule2.Style.Font.Name = "Tahoma"
    styleRule2.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(11.0R, Telerik.Reporting.Drawing.UnitType.Point)
    styleRule2.Style.Font.Style = System.Drawing.FontStyle.Regular
    styleRule2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
    styleRule3.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Data")})
    styleRule3.Style.Font.Name = "Tahoma"
    styleRule3.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(11.0R, Telerik.Reporting.Drawing.UnitType.Point)
    styleRule3.Style.Font.Style = System.Drawing.FontStyle.Regular
    styleRule3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
    styleRule4.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("PageInfo")})
    styleRule4.Style.Font.Name = "Tahoma"
    styleRule4.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(11.0R, Telerik.Reporting.Drawing.UnitType.Point)
    styleRule4.Style.Font.Style = System.Drawing.FontStyle.Regular
    styleRule4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
    Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {styleRule1, styleRule2, styleRule3, styleRule4})
    Me.Width = New Telerik.Reporting.Drawing.Unit(6.489543914794922R, Telerik.Reporting.Drawing.UnitType.Inch)
    CType(Me.AdventureWorksCandidates, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents reportHeader As Telerik.Reporting.ReportHeaderSection
  Friend WithEvents titleTextBox As Telerik.Reporting.TextBox
  Friend WithEvents firstNameCaptionTextBox1 As Telerik.Reporting.TextBox
  Friend WithEvents lastNameCaptionTextBox1 As Telerik.Reporting.TextBox
  Friend WithEvents emailAddressCaptionTextBox1 As Telerik.Reporting.TextBox
  Friend WithEvents phoneCaptionTextBox1 As Telerik.Reporting.TextBox
  ''' <summary>
  ''' A horizontal line at the top of the header, about as wide as the 6.49-inch report body.
  ''' </summary>
  Friend WithEvents Shape1 As Telerik.Reporting.Shape
  Friend WithEvents detail As Telerik.Reporting.DetailSection
  Friend WithEvents firstNameDataTextBox As Telerik.Reporting.TextBox
  Friend WithEvents lastNameDataTextBox As Telerik.Reporting.TextBox
  Friend WithEvents emailAddressDataTextBox As Telerik.Reporting.TextBox
  Friend WithEvents phoneDataTextBox As Telerik.Reporting.TextBox
  ''' <summary>
  ''' This is the report's DataSource. Detail boxes read its columns through expressions such as
  ''' =Fields.Phone, so renaming a column breaks that binding.
  ''' </summary>
  Friend WithEvents AdventureWorksCandidates As SubReports.AdventureWorksCandidates
  ''' <summary>
  ''' ClearBeforeFill is set to True, so a repeated Fill replaces the table's rows instead of
  ''' appending to them.
  ''' </summary>
  Friend WithEvents AdventureWorksCandidatesTableAdapter1 As SubReports.AdventureWorksCandidatesTableAdapters.AdventureWorksCandidatesTableAdapter
End Class
