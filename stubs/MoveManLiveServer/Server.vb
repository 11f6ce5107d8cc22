' Stand-in for the remote MoveMan Live server, which can't be had here: answers the SOAP 1.1
' calls of Service1SoapClient on a localhost URL and keeps what it is sent in memory, per
' MoverCompanyID. Usage: MoveManLiveServer.exe [http://localhost:PORT/path/]
Module Server
    ReadOnly Ns As XNamespace = "https://service.example/movemanliveserverservice/"
    ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Enquiries As New Dictionary(Of Integer, List(Of XElement))
    ReadOnly Questions As New Dictionary(Of Integer, XElement)

    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add(If(args.Length > 0, args(0), "http://localhost:8731/MoveManLive/"))
        listener.Start()
        Console.WriteLine("Listening on " & listener.Prefixes.First())
        Do
            Dim context = listener.GetContext()
            Dim action = (If(context.Request.Headers("SOAPAction"), "")).Trim(""""c)
            Dim reply As XElement
            Try
                Dim body = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
                reply = New XElement(Ns + (body.Name.LocalName & "Response"), New XElement(Ns + (body.Name.LocalName & "Result"), Answer(action, body)))
            Catch ex As Exception
                context.Response.StatusCode = 500
                reply = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Client"), New XElement("faultstring", ex.Message))
            End Try
            context.Response.ContentType = "text/xml; charset=utf-8"
            Using writer As New IO.StreamWriter(context.Response.OutputStream)
                writer.Write(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", reply)))
            End Using
        Loop
    End Sub

    Function Answer(action As String, body As XElement) As String
        If action <> Ns.NamespaceName & body.Name.LocalName Then Throw New InvalidOperationException("Unknown SOAPAction: " & action)
        Dim company = CInt(body.Element(Ns + "MoverCompanyID"))
        If Not Enquiries.ContainsKey(company) Then Enquiries(company) = New List(Of XElement)
        Dim held = Enquiries(company)
        Dim fields = From field In body.Elements() Where field.Name.LocalName <> "MoverCompanyID" Select New XElement(field.Name.LocalName, field.Value)
        Select Case body.Name.LocalName
            Case "SubmitEnquiries"
                held.Add(New XElement("Enquiry", New XAttribute("Number", held.Count + 1), fields))
                Return held.Count.ToString()
            Case "GetEnquiries"
                Return If(held.Count = 0, "", New XElement("Enquiries", held).ToString())
            Case "GetJobComment"
                Return String.Join(vbLf, From enquiry In held Select enquiry.Element("ClientNotes").Value)
            Case "SetQuestions"
                Questions(company) = New XElement("Questions", fields)
                Return "True"
            Case "GetQuestions"
                Return If(Questions.ContainsKey(company), Questions(company).ToString(), "")
        End Select
        Throw New InvalidOperationException("Unknown operation: " & body.Name.LocalName)
    End Function
End Module
