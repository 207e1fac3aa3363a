' Stand-in for the reporting library's processing, which can't be had here: it processes a report and
' the host's parameter values into plain text pages, one line for each section instance.
Namespace Telerik.Reporting.Processing

    Public Class ReportProcessor

        ' A section instance: its visible text boxes, whose values are filled in once the pages are laid out.
        Private Class Line
            Public Height As Double
            Public TextBoxes As List(Of TextBox)
            Public Row As DataRow
            Public Parameters As Dictionary(Of String, Object)
        End Class

        Public Function RenderPages(report As Report, parameterValues As IDictionary(Of String, Object)) As List(Of String)
            Dim parameters = SetParameters(report, parameterValues)
            Dim pageHeader = report.Items.OfType(Of PageHeaderSection)().FirstOrDefault()
            Dim pageFooter = report.Items.OfType(Of PageFooterSection)().FirstOrDefault()
            Dim settings = report.PageSettings
            ' The page is always taken as Letter, 8.5 by 11 inches, swapped for landscape,
            ' whatever PaperKind says; the library sizes it from PaperKind. For example, portrait
            ' with 1-inch margins and a 0.5-inch page header and footer leaves 11 − 2 − 1 = 8
            ' inches.
            Dim printable = If(settings.Landscape, 8.5, 11.0) - settings.Margins.Top.Inches - settings.Margins.Bottom.Inches -
                If(pageHeader Is Nothing, 0, pageHeader.Height.Inches) - If(pageFooter Is Nothing, 0, pageFooter.Height.Inches)
            Dim pages As New List(Of List(Of Line)) From {New List(Of Line)}
            Dim used = 0.0
            For Each line In BodyLines(report, parameters)
                If pages.Last().Count > 0 AndAlso used + line.Height > printable Then
                    pages.Add(New List(Of Line))
                    used = 0
                End If
                pages.Last().Add(line)
                used += line.Height
            Next
            Dim text As New List(Of String)
            For number = 1 To pages.Count
                Dim lines = pages(number - 1), page = number
                If pageHeader IsNot Nothing AndAlso (number > 1 OrElse pageHeader.PrintOnFirstPage) Then
                    Dim header As New List(Of Line)
                    AddInstance(header, pageHeader, Nothing, parameters)
                    lines.InsertRange(0, header)
                End If
                If pageFooter IsNot Nothing Then AddInstance(lines, pageFooter, Nothing, parameters)
                text.Add(String.Join(Environment.NewLine, lines.Select(Function(line) String.Join(" ",
                    line.TextBoxes.Select(Function(box) Convert.ToString(Value(box.Value, line.Row, line.Parameters, page, pages.Count)))))))
            Next
            Return text
        End Function

        ' Each parameter takes the host's value for its name, else its own, converted by its type.
        Private Function SetParameters(report As Report, values As IDictionary(Of String, Object)) As Dictionary(Of String, Object)
            Dim result As New Dictionary(Of String, Object)
            For Each parameter In report.ReportParameters
                Dim value As Object = Nothing
                If Not values.TryGetValue(parameter.Name, value) Then value = parameter.Value
                If value IsNot Nothing Then
                    ' Every parameter that is not Boolean is converted to Int32, so text or date
                    ' values fail here. The library also has String, DateTime and Float
                    ' parameters.
                    value = If(parameter.Type = ReportParameterType.Boolean, CObj(Convert.ToBoolean(value)), Convert.ToInt32(value))
                End If
                parameter.Value = value
                result(parameter.Name) = value
            Next
            Return result
        End Function

        ' The report header once, then the detail once for each row of the data source that every filter keeps.
        Private Function BodyLines(report As Report, parameters As Dictionary(Of String, Object)) As List(Of Line)
            Dim lines As New List(Of Line)
            For Each section In report.Items.OfType(Of ReportHeaderSection)()
                AddInstance(lines, section, Nothing, parameters)
            Next
            ' Only a DataSet is read, and only its first table, so any other source gives no
            ' detail lines. The library also binds sources such as SqlDataSource and
            ' ObjectDataSource.
            Dim data = TryCast(report.DataSource, DataSet)
            If data IsNot Nothing Then
                For Each row In data.Tables(0).Rows.Cast(Of DataRow)().Where(Function(r) report.Filters.All(Function(f) Holds(f, r, parameters)))
                    For Each section In report.Items.OfType(Of DetailSection)()
                        AddInstance(lines, section, row, parameters)
                    Next
                Next
            End If
            Return lines
        End Function

        ' One section instance, followed by the lines of its visible subreports.
        Private Sub AddInstance(lines As List(Of Line), section As SectionBase, row As DataRow, parameters As Dictionary(Of String, Object))
            section.OnItemDataBinding()
            lines.Add(New Line With {.Height = section.Height.Inches, .Row = row, .Parameters = parameters,
                .TextBoxes = section.Items.OfType(Of TextBox)().Where(Function(box) box.Visible).ToList()})
            For Each subReport In section.Items.OfType(Of SubReport)().Where(Function(item) item.Visible)
                Dim values = subReport.Parameters.ToDictionary(Function(p) p.Name, Function(p) Value(Convert.ToString(p.Value), row, parameters, 0, 0))
                lines.AddRange(BodyLines(subReport.ReportSource, SetParameters(subReport.ReportSource, values)))
            Next
        End Sub

        Private Function Holds(filter As Data.Filter, row As DataRow, parameters As Dictionary(Of String, Object)) As Boolean
            Dim left = Evaluate(filter.Expression.TrimStart("="c), row, parameters, 0, 0)
            Dim right = Value(filter.Value, row, parameters, 0, 0)
            If left Is Nothing OrElse right Is Nothing Then Return False
            If IsNumeric(left) AndAlso IsNumeric(right) Then Return CDbl(left) = CDbl(right)
            Return Convert.ToString(left) = Convert.ToString(right)
        End Function

        ' A value with a leading "=" is an expression; any other is literal text.
        Private Function Value(text As String, row As DataRow, parameters As Dictionary(Of String, Object), page As Integer, pageCount As Integer) As Object
            If text Is Nothing OrElse Not text.StartsWith("=") Then Return text
            Return Evaluate(text.Substring(1), row, parameters, page, pageCount)
        End Function

        ' Terms joined by "+": one term keeps its value, several are joined as text.
        Private Function Evaluate(expression As String, row As DataRow, parameters As Dictionary(Of String, Object), page As Integer, pageCount As Integer) As Object
            ' Only quoted text and the terms below, joined by "+", are understood here, not the
            ' library's other operators and functions.
            Dim terms = Regex.Matches(expression, "'[^']*'|""[^""]*""|[^+'""]+").Cast(Of Match)().Select(Function(m) m.Value.Trim()).Where(Function(t) t <> "").ToList()
            Dim values = terms.Select(Function(t) Term(t, row, parameters, page, pageCount)).ToList()
            Return If(values.Count = 1, values(0), String.Concat(values.Select(Function(v) Convert.ToString(v))))
        End Function

        Private Function Term(text As String, row As DataRow, parameters As Dictionary(Of String, Object), page As Integer, pageCount As Integer) As Object
            If text.StartsWith("'") OrElse text.StartsWith("""") Then Return text.Substring(1, text.Length - 2)
            If text.StartsWith("Fields.") Then
                Dim field = row(text.Substring("Fields.".Length))
                Return If(IsDBNull(field), Nothing, field)
            End If
            If text.StartsWith("Parameters.") Then Return parameters(text.Substring("Parameters.".Length))
            Select Case text
                Case "PageNumber" : Return page
                Case "PageCount" : Return pageCount
                Case "NOW()" : Return DateTime.Now
            End Select
            Throw New ArgumentException("Unknown expression term: " & text)
        End Function

    End Class

End Namespace
