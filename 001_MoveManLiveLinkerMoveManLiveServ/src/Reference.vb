''' <summary>
''' A SOAP client proxy for a remote service exposing five operations, built on WCF's ClientBase.
''' The Service1Soap interface defines the contract: each operation takes a request wrapper and
''' returns a response wrapper, and is tied to its SOAP action URI. Service1SoapClient implements
''' that contract twice per operation. One member hands the wrapped request straight to the WCF
''' channel. A public convenience overload takes plain arguments, fills a new request body, calls
''' back through the interface, and returns the single string result from the response body. Callers
''' construct the client with an endpoint configuration or binding and then call the overloads;
''' ClientBase opens the channel on first use.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(Namespace:="https://service.example/movemanliveserverservice/", ConfigurationName:="MoveManLiveServer.Service1Soap")>  _
Public Interface Service1Soap

    ''' <summary>
    ''' The Action URI is sent as the SOAPAction and must match what the server expects for this
    ''' operation; ReplyAction "*" means the reply is not checked against a specific action.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="https://service.example/movemanliveserverservice/GetEnquiries", ReplyAction:="*")>  _
    Function GetEnquiries(ByVal request As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesRequest) As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesResponse

    <System.ServiceModel.OperationContractAttribute(Action:="https://service.example/movemanliveserverservice/SubmitEnquiries", ReplyAction:="*")>  _
    Function SubmitEnquiries(ByVal request As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesRequest) As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesResponse

    <System.ServiceModel.OperationContractAttribute(Action:="https://service.example/movemanliveserverservice/GetQuestions", ReplyAction:="*")>  _
    Function GetQuestions(ByVal request As MoveManLiveLinker.MoveManLiveServer.GetQuestionsRequest) As MoveManLiveLinker.MoveManLiveServer.GetQuestionsResponse

    <System.ServiceModel.OperationContractAttribute(Action:="https://service.example/movemanliveserverservice/GetJobComment", ReplyAction:="*")>  _
    Function GetJobComment(ByVal request As MoveManLiveLinker.MoveManLiveServer.GetJobCommentRequest) As MoveManLiveLinker.MoveManLiveServer.GetJobCommentResponse

    <System.ServiceModel.OperationContractAttribute(Action:="https://service.example/movemanliveserverservice/SetQuestions", ReplyAction:="*")>  _
    Function SetQuestions(ByVal request As MoveManLiveLinker.MoveManLiveServer.SetQuestionsRequest) As MoveManLiveLinker.MoveManLiveServer.SetQuestionsResponse
End Interface

''' <summary>
''' Each operation's call path runs from a public overload through the interface cast to Channel, so
''' every request goes over the one channel that ClientBase manages.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
Public Class Service1SoapClient
    Inherits System.ServiceModel.ClientBase(Of MoveManLiveLinker.MoveManLiveServer.Service1Soap)
    Implements MoveManLiveLinker.MoveManLiveServer.Service1Soap

    ''' <summary>
    ''' Uses the endpoint for contract "MoveManLiveServer.Service1Soap" in the application
    ''' configuration; ClientBase throws if none is found or if several are present and none is
    ''' named.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Selects a named endpoint element from configuration when more than one endpoint is defined
    ''' for this contract.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub

    ''' <summary>
    ''' Keeps the named endpoint's binding and settings but replaces its configured address with
    ''' remoteAddress.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Needs no configuration file at all; the caller supplies both the binding and the address.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub

    ''' <summary>
    ''' Hidden from IntelliSense; it only forwards the already-built wrapper to the channel and is
    ''' reached through the interface cast in GetEnquiries below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function MoveManLiveServer_Service1Soap_GetEnquiries(ByVal request As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesRequest) As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesResponse Implements MoveManLiveLinker.MoveManLiveServer.Service1Soap.GetEnquiries
        Return MyBase.Channel.GetEnquiries(request)
    End Function

    ''' <summary>
    ''' Example: GetEnquiries(42) creates a request whose Body.MoverCompanyID is 42, sends it, and
    ''' returns Body.GetEnquiriesResult from the reply unchanged.
    ''' </summary>
    Public Function GetEnquiries(ByVal MoverCompanyID As Integer) As String
        Dim inValue As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesRequest = New MoveManLiveLinker.MoveManLiveServer.GetEnquiriesRequest()
        inValue.Body = New MoveManLiveLinker.MoveManLiveServer.GetEnquiriesRequestBody()
        inValue.Body.MoverCompanyID = MoverCompanyID
        ' Calling through the interface dispatches to whichever member Implements GetEnquiries, so
        ' the call works whatever name that member has.
        Dim retVal As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesResponse = CType(Me, MoveManLiveLinker.MoveManLiveServer.Service1Soap).GetEnquiries(inValue)
        Return retVal.Body.GetEnquiriesResult
    End Function

    ''' <summary>
    ''' This member has the same name as the public overload below, and only the parameter list
    ''' tells them apart: one wrapper argument selects this channel forwarder.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SubmitEnquiries(ByVal request As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesRequest) As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesResponse Implements MoveManLiveLinker.MoveManLiveServer.Service1Soap.SubmitEnquiries
        Return MyBase.Channel.SubmitEnquiries(request)
    End Function

    ''' <summary>
    ''' All eighteen arguments after the company ID are strings, so the compiler cannot catch
    ''' arguments passed in the wrong position, such as swapping ClientAddress1 and ClientDAddress1;
    ''' each is copied unchanged into the same-named body field.
    ''' </summary>
    Public Function SubmitEnquiries(ByVal MoverCompanyID As Integer, ByVal ClientTitle As String, ByVal ClientFirstname As String, ByVal ClientSurname As String, ByVal ClientAddress1 As String, ByVal ClientAddress2 As String, ByVal ClientAddress3 As String, ByVal ClientAddress4 As String, ByVal ClientPostcode As String, ByVal ClientTelephone As String, ByVal ClientMobile As String, ByVal ClientEmail As String, ByVal ClientDAddress1 As String, ByVal ClientDAddress2 As String, ByVal ClientDAddress3 As String, ByVal ClientDAddress4 As String, ByVal ClientDPostcode As String, ByVal ClientNotes As String) As String
        Dim inValue As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesRequest = New MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesRequest()
        inValue.Body = New MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesRequestBody()
        inValue.Body.MoverCompanyID = MoverCompanyID
        inValue.Body.ClientTitle = ClientTitle
        inValue.Body.ClientFirstname = ClientFirstname
        inValue.Body.ClientSurname = ClientSurname
        inValue.Body.ClientAddress1 = ClientAddress1
        inValue.Body.ClientAddress2 = ClientAddress2
        inValue.Body.ClientAddress3 = ClientAddress3
        inValue.Body.ClientAddress4 = ClientAddress4
        inValue.Body.ClientPostcode = ClientPostcode
        inValue.Body.ClientTelephone = ClientTelephone
        inValue.Body.ClientMobile = ClientMobile
        inValue.Body.ClientEmail = ClientEmail
        inValue.Body.ClientDAddress1 = ClientDAddress1
        inValue.Body.ClientDAddress2 = ClientDAddress2
        inValue.Body.ClientDAddress3 = ClientDAddress3
        inValue.Body.ClientDAddress4 = ClientDAddress4
        inValue.Body.ClientDPostcode = ClientDPostcode
        inValue.Body.ClientNotes = ClientNotes
        ' The interface cast selects the one-argument SubmitEnquiries that forwards to the
        ' channel, rather than recursing into this overload.
        Dim retVal As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesResponse = CType(Me, MoveManLiveLinker.MoveManLiveServer.Service1Soap).SubmitEnquiries(inValue)
        Return retVal.Body.SubmitEnquiriesResult
    End Function

    ''' <summary>
    ''' Forwards the wrapped GetQuestions request to the channel without inspecting it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function MoveManLiveServer_Service1Soap_GetQuestions(ByVal request As MoveManLiveLinker.MoveManLiveServer.GetQuestionsRequest) As MoveManLiveLinker.MoveManLiveServer.GetQuestionsResponse Implements MoveManLiveLinker.MoveManLiveServer.Service1Soap.GetQuestions
        Return MyBase.Channel.GetQuestions(request)
    End Function

    ''' <summary>
    ''' Builds the same single-field body as GetEnquiries, sends it as a GetQuestions request, and
    ''' returns the string result as it arrives.
    ''' </summary>
    Public Function GetQuestions(ByVal MoverCompanyID As Integer) As String
        Dim inValue As MoveManLiveLinker.MoveManLiveServer.GetQuestionsRequest = New MoveManLiveLinker.MoveManLiveServer.GetQuestionsRequest()
        inValue.Body = New MoveManLiveLinker.MoveManLiveServer.GetQuestionsRequestBody()
        inValue.Body.MoverCompanyID = MoverCompanyID
        Dim retVal As MoveManLiveLinker.MoveManLiveServer.GetQuestionsResponse = CType(Me, MoveManLiveLinker.MoveManLiveServer.Service1Soap).GetQuestions(inValue)
        Return retVal.Body.GetQuestionsResult
    End Function

    ''' <summary>
    ''' Forwards the wrapped GetJobComment request to the channel without inspecting it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function MoveManLiveServer_Service1Soap_GetJobComment(ByVal request As MoveManLiveLinker.MoveManLiveServer.GetJobCommentRequest) As MoveManLiveLinker.MoveManLiveServer.GetJobCommentResponse Implements MoveManLiveLinker.MoveManLiveServer.Service1Soap.GetJobComment
        Return MyBase.Channel.GetJobComment(request)
    End Function

    ''' <summary>
    ''' Takes only a company ID and no job identifier. The value fills Body.MoverCompanyID, and
    ''' GetJobCommentResult is returned as the server sent it.
    ''' </summary>
    Public Function GetJobComment(ByVal MoverCompanyID As Integer) As String
        Dim inValue As MoveManLiveLinker.MoveManLiveServer.GetJobCommentRequest = New MoveManLiveLinker.MoveManLiveServer.GetJobCommentRequest()
        inValue.Body = New MoveManLiveLinker.MoveManLiveServer.GetJobCommentRequestBody()
        inValue.Body.MoverCompanyID = MoverCompanyID
        Dim retVal As MoveManLiveLinker.MoveManLiveServer.GetJobCommentResponse = CType(Me, MoveManLiveLinker.MoveManLiveServer.Service1Soap).GetJobComment(inValue)
        Return retVal.Body.GetJobCommentResult
    End Function

    ''' <summary>
    ''' Like SubmitEnquiries, this forwarder shares its name with the public overload and is chosen
    ''' by its single wrapper parameter.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SetQuestions(ByVal request As MoveManLiveLinker.MoveManLiveServer.SetQuestionsRequest) As MoveManLiveLinker.MoveManLiveServer.SetQuestionsResponse Implements MoveManLiveLinker.MoveManLiveServer.Service1Soap.SetQuestions
        Return MyBase.Channel.SetQuestions(request)
    End Function

    ''' <summary>
    ''' The three XML arguments are passed through as opaque strings: nothing here parses or
    ''' validates them, so malformed XML reaches the server as is.
    ''' </summary>
    Public Function SetQuestions(ByVal MoverCompanyID As Integer, ByVal QuestionsXML As String, ByVal QuestionTypesXML As String, ByVal AnswersTypeXML As String) As String
        Dim inValue As MoveManLiveLinker.MoveManLiveServer.SetQuestionsRequest = New MoveManLiveLinker.MoveManLiveServer.SetQuestionsRequest()
        inValue.Body = New MoveManLiveLinker.MoveManLiveServer.SetQuestionsRequestBody()
        inValue.Body.MoverCompanyID = MoverCompanyID
        inValue.Body.QuestionsXML = QuestionsXML
        inValue.Body.QuestionTypesXML = QuestionTypesXML
        inValue.Body.AnswersTypeXML = AnswersTypeXML
        ' Goes through the interface so that the one-argument forwarder, not this overload, sends
        ' the request; the string in SetQuestionsResult is returned to the caller.
        Dim retVal As MoveManLiveLinker.MoveManLiveServer.SetQuestionsResponse = CType(Me, MoveManLiveLinker.MoveManLiveServer.Service1Soap).SetQuestions(inValue)
        Return retVal.Body.SetQuestionsResult
    End Function
End Class
