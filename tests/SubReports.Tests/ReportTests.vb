' The reports' jobs, run through the SQL Server stand-in on src/AdventureWorks.sql and the reporting stand-in.
Public Class ReportTests

    ''' <summary>
    ''' Departments are listed in the order the Departments report prints them, each with its
    ''' current employees. Grouped also uses the keys to tell department lines from employee lines.
    ''' Purchasing has no employees, so an empty group is expected for it.
    ''' </summary>
    Private Shared ReadOnly Employees As New Dictionary(Of String, String()) From {
        {"Engineering", {"Anna Berg", "Eva Lind", "Mia Hansen", "Sara Nilsen", "Tom Olsen"}},
        {"Tool Design", {"Ken Ito", "Maria Lopez", "Omar Haddad", "Piet Vos"}},
        {"Sales", {"Ada Kowal", "Jon Kraft", "Lea Stein", "Nina Ross", "Rita Moreau"}},
        {"Marketing", {"Ben Clark", "Ivan Petrov", "Luis Ortega", "Paul Weber"}},
        {"Purchasing", {}}}

    ' Under the test host Mono's settings provider reads no App.config, so the tests set the connection here.
    Private Const ConnectionString = "Data Source=127.0.0.1,14331;Initial Catalog=AdventureWorks;User ID=report;Password=report"

    ''' <summary>
    ''' This runs once, before the first test of the class. The connection setting is pointed at
    ''' port 14331 before anything connects. Start returns as soon as the listener is up, because
    ''' accepting runs on a background thread.
    ''' </summary>
    Shared Sub New()
        Global.SubReports.My.MySettings.Default("AdventureWorksConnectionString") = ConnectionString
        SqlServer.Server.Start(14331, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AdventureWorks.sql"))
    End Sub

    ''' <summary>
    ''' This passes at most one parameter value and splits each page into its lines.
    ''' StringSplitOptions.None keeps empty lines, so a page with no lines comes back as {""}.
    ''' </summary>
    Private Shared Function Render(report As Report, Optional name As String = Nothing, Optional value As Object = Nothing) As List(Of String())
        Dim values As New Dictionary(Of String, Object)
        If name IsNot Nothing Then values(name) = value
        Return New ReportProcessor().RenderPages(report, values).Select(Function(page) page.Split({Environment.NewLine}, StringSplitOptions.None)).ToList()
    End Function

    ' Each department line with the employee lines that follow it, sorted.
    Private Shared Function Grouped(lines As IEnumerable(Of String)) As Dictionary(Of String, String())
        ' The first line must be a department name; before one is seen, current is Nothing and Add
        ' fails. A repeated department name throws from groups.Add. Sorting each group makes the
        ' check independent of row order.
        Dim groups As New Dictionary(Of String, List(Of String))
        Dim current As List(Of String) = Nothing
        For Each line In lines
            If Employees.ContainsKey(line) Then
                current = New List(Of String)
                groups.Add(line, current)
            Else
                current.Add(line)
            End If
        Next
        Return groups.ToDictionary(Function(g) g.Key, Function(g) g.Value.OrderBy(Function(n) n).ToArray())
    End Function

    <Fact>
    Public Sub CandidatesPrintsALineForEachContactWithItsFourFields()
        Dim lines = Render(New Candidates()).Single()
        ' The first line is the report's header text boxes joined by single spaces, and contact
        ' lines follow it.
        Assert.Equal("Candidates FirstName LastName EmailAddress Phone", lines(0))
        Assert.Equal(19, lines.Length)
        Assert.Equal("Anna Berg anna0@adventure-works.com 555-0101", lines(1))
    End Sub

    <Fact>
    Public Sub DepartmentsPrintsALineForEachDepartment()
        Assert.Equal({"Departments Department"}.Concat(Employees.Keys), Render(New Departments()).Single())
    End Sub

    <Fact>
    Public Sub EmployeeDetailPrintsOnlyTheCurrentEmployeesOfTheDepartment()
        ' The value arrives as text here and as an Integer below, and the processor converts both
        ' to Int32. Only the set of names is checked, hence the sort.
        Assert.Equal(Employees("Sales"), Render(New EmployeeDetail(), "DepartmentID", "3").Single().OrderBy(Function(n) n))
        ' Department 99 must give a page with no lines at all, whose empty text splits to {""}.
        Assert.Equal({""}, Render(New EmployeeDetail(), "DepartmentID", 99).Single())
    End Sub

    <Fact>
    Public Sub MasterDetailPrintsEachDepartmentWithItsOwnEmployees()
        Dim pages = Render(New MasterDetail())
        Assert.Equal(2, pages.Count)
        ' The page header appears once on page 1 and opens page 2. Each page ends with a footer
        ' line that ends in its page number and the page count.
        Assert.Equal(1, pages(0).Count(Function(line) line = "MasterDetail Department"))
        Assert.Equal("MasterDetail Department", pages(1)(0))
        Assert.Matches("\d.* 1 of 2$", pages(0).Last())
        Assert.Matches("\d.* 2 of 2$", pages(1).Last())
        ' Each page's first line (page header) and last line (page footer) are dropped, and the
        ' two bodies are joined. A department split across the page break is therefore still
        ' grouped with all its employees.
        Dim body = pages(0).Skip(1).Take(pages(0).Length - 2).Concat(pages(1).Skip(1).Take(pages(1).Length - 2))
        Assert.Equal(Employees, Grouped(body))
    End Sub

    <Fact>
    Public Sub MasterDetailHideListsEmployeesOnlyWhenAsked()
        ' With no value given, ShowEmployees keeps the report's own value and every employee is
        ' listed. With "False", only department lines remain between header and footer, on a
        ' single page.
        Assert.Equal(Employees, Grouped(Render(New MasterDetailHide()).SelectMany(Function(page) page.Skip(1).Take(page.Length - 2))))
        Dim hidden = Render(New MasterDetailHide(), "ShowEmployees", "False").Single()
        Assert.Equal(Employees.Keys, hidden.Skip(1).Take(hidden.Length - 2))
    End Sub

    <Fact>
    Public Sub ReportWithAnUnreachableDatabasePrintsOnlyItsHeaders()
        Dim settings = Global.SubReports.My.MySettings.Default
        Dim debugOutput As New IO.StringWriter()
        Dim listener As New TextWriterTraceListener(debugOutput)
        Trace.Listeners.Add(listener)
        settings("AdventureWorksConnectionString") = "Data Source=127.0.0.1,1;User ID=report;Password=report;Connect Timeout=2"
        Try
            Assert.Equal({"Departments Department"}, Render(New Departments()).Single())
        Finally
            ' The setting and the listener are restored in Finally, so a failed assertion does not
            ' leave the shared setting broken for the other tests.
            settings("AdventureWorksConnectionString") = ConnectionString
            Trace.Listeners.Remove(listener)
        End Try
        ' The connection failure must have produced trace output while Render still returned the
        ' header line.
        Assert.NotEqual("", debugOutput.ToString())
    End Sub

End Class
