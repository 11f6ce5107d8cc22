''' <summary>
''' Runs xUnit tests of Service1SoapClient against a local server process. StandInServer picks a
''' free loopback port, starts MoveManLiveServer.exe under mono on that URL and waits for the
''' process's first output line. ClientTests receives that single instance as a class fixture, so
''' every test in the class talks to one process and shares the data it holds. Each test therefore
''' uses its own company numbers, so the results don't depend on the order the tests run in. Dispose
''' kills the process once the class's tests are done.
''' </summary>
Public Class StandInServer
    Implements IDisposable
    Public ReadOnly Url As String
    ReadOnly Server As Process

    Public Sub New()
        ' Port 0 makes the OS choose a free port, which is read from LocalEndpoint; the probe is
        ' then stopped so the server can bind that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://localhost:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/MoveManLive/"
        probe.Stop()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MoveManLiveServer.exe")
        ' UseShellExecute must be False for standard output to be redirected, and the exe path is
        ' quoted so a space in BaseDirectory doesn't split it.
        Server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & Url) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the process writes its first line, so no request is sent before it is
        ' ready.
        Server.StandardOutput.ReadLine() ' "Listening on …"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
    End Sub
End Class

Public Class ClientTests
    Implements IClassFixture(Of StandInServer)
    ReadOnly Client As Service1SoapClient
    ''' <summary>
    ''' The values field1 to field16 are passed in order as the sixteen string arguments that come
    ''' ahead of the notes.
    ''' </summary>
    ReadOnly Fields As String() = Enumerable.Range(1, 16).Select(Function(i) "field" & i).ToArray()

    Public Sub New(server As StandInServer)
        ' The endpoint named in App.config gives the binding; the address is the stand-in's.
        Client = New Service1SoapClient("Service1Soap", server.Url)
    End Sub

    Function Submit(company As Integer, notes As String) As String
        Return Client.SubmitEnquiries(company, Fields(0), Fields(1), Fields(2), Fields(3), Fields(4), Fields(5), Fields(6), Fields(7), Fields(8), Fields(9), Fields(10), Fields(11), Fields(12), Fields(13), Fields(14), Fields(15), notes)
    End Function

    ''' <summary>
    ''' Numbering is per company: company 101's second enquiry gets "2", while company 102's first
    ''' gets "1".
    ''' </summary>
    <Fact> Sub SubmitEnquiriesNumbersEachCompanysEnquiries()
        Assert.Equal("1", Submit(101, "a"))
        Assert.Equal("2", Submit(101, "b"))
        Assert.Equal("1", Submit(102, "c"))
    End Sub

    <Fact> Sub GetEnquiriesReturnsEveryFieldInOrder()
        Submit(201, "fragile")
        Dim enquiry = XElement.Parse(Client.GetEnquiries(201)).Element("Enquiry")
        ' Expects seventeen child values in submission order, field1 to field16 followed by the
        ' notes; the sixteenth child (index 15) must be named ClientDPostcode.
        Assert.Equal(Fields.Concat({"fragile"}), enquiry.Elements().Select(Function(e) e.Value))
        Assert.Equal("ClientDPostcode", enquiry.Elements().ElementAt(15).Name.LocalName)
    End Sub

    <Fact> Sub GetQuestionsReturnsWhatSetQuestionsStored()
        ' A second call for the same company replaces the first, so only the Lift values are
        ' expected back, as text equal to the strings sent.
        Client.SetQuestions(301, "<q>Stairs?</q>", "<t>YesNo</t>", "<a>Yes</a>")
        Client.SetQuestions(301, "<q>Lift?</q>", "<t>YesNo</t>", "<a>No</a>")
        Dim questions = XElement.Parse(Client.GetQuestions(301))
        Assert.Equal({"<q>Lift?</q>", "<t>YesNo</t>", "<a>No</a>"}, questions.Elements().Select(Function(e) e.Value))
    End Sub

    <Fact> Sub GetJobCommentReturnsTheNotesOfTheCompanysEnquiries()
        Submit(401, "piano")
        Submit(401, "no parking")
        Submit(402, "other company")
        ' Notes are joined with a line feed in submission order, and company 402's notes are left
        ' out.
        Assert.Equal("piano" & vbLf & "no parking", Client.GetJobComment(401))
    End Sub

    <Fact> Sub CompanyWithNothingStoredGetsEmptyResults()
        ' Data stored for company 501 must not show up for company 502, where all three calls
        ' return the empty string.
        Submit(501, "kept apart")
        Client.SetQuestions(501, "<q/>", "<t/>", "<a/>")
        Assert.Equal("", Client.GetEnquiries(502))
        Assert.Equal("", Client.GetQuestions(502))
        Assert.Equal("", Client.GetJobComment(502))
    End Sub
End Class
