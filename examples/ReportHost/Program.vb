' Does the reporting host's part: creates a report by its class name, processes it with the parameter
' values given on the command line, and prints its pages.
Module Program

    Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("Usage: ReportHost REPORT [Name=Value ...]")
            Return 2
        End If
        Dim report = CType(Activator.CreateInstance(GetType(SubReports.Departments).Assembly.GetType("SubReports." & args(0), True)), Telerik.Reporting.Report)
        Dim values As New Dictionary(Of String, Object)
        For Each pair In args.Skip(1).Select(Function(arg) arg.Split({"="c}, 2))
            values(pair(0)) = pair(1)
        Next
        Dim pages = New ReportProcessor().RenderPages(report, values)
        Console.WriteLine(String.Join(Environment.NewLine & "----------" & Environment.NewLine, pages))
        Return 0
    End Function

End Module
