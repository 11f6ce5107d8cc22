''' <summary>
''' The request and response messages of Service1Soap. Each message wraps its body in the element
''' that an .asmx service expects: the operation's name for a request, the name plus "Response"
''' for the reply, both in the service's namespace. Order keeps the body's elements in sequence.
''' </summary>
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class GetEnquiriesRequest

    ''' <summary>
    ''' IsWrapped False on the class means WCF adds no element around the members, so this single
    ''' member becomes the SOAP Body's only child. Editing Name changes the element the service
    ''' receives.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetEnquiries", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesRequestBody
End Class

''' <summary>
''' No DataMember gives a Name, so the DataContractSerializer names each element after its field, in
''' this namespace. Renaming a field therefore renames the element on the wire.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class GetEnquiriesRequestBody

    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public MoverCompanyID As Integer
End Class

''' <summary>
''' Replies are read the same unwrapped way: the Body's one child must be named GetEnquiriesResponse
''' in the service namespace for this member to be filled.
''' </summary>
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class GetEnquiriesResponse

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetEnquiriesResponse", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.GetEnquiriesResponseBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class GetEnquiriesResponseBody

    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetEnquiriesResult As String
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class SubmitEnquiriesRequest

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitEnquiries", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesRequestBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class SubmitEnquiriesRequestBody

    ''' <summary>
    ''' Without the Order values the serializer would sort these fields alphabetically.
    ''' ClientAddress1 would then come before ClientTitle, and ClientDAddress1 before ClientEmail.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public MoverCompanyID As Integer

    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public ClientTitle As String

    ''' <summary>
    ''' A string left as Nothing is still written, as an empty element marked xsi:nil, rather than
    ''' left out.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public ClientFirstname As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public ClientSurname As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public ClientAddress1 As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public ClientAddress2 As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public ClientAddress3 As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public ClientAddress4 As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public ClientPostcode As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public ClientTelephone As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public ClientMobile As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public ClientEmail As String

    ''' <summary>
    ''' Orders 12 to 16 repeat the shape of Orders 4 to 8, which is four address lines and a
    ''' postcode, as Example's second address shows.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public ClientDAddress1 As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public ClientDAddress2 As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public ClientDAddress3 As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
    Public ClientDAddress4 As String

    ''' <summary>
    ''' Once MoverCompanyID is set aside, ClientDPostcode is the sixteenth element (index 15), which
    ''' the client tests check by name.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
    Public ClientDPostcode As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
    Public ClientNotes As String
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class SubmitEnquiriesResponse

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitEnquiriesResponse", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.SubmitEnquiriesResponseBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class SubmitEnquiriesResponseBody

    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public SubmitEnquiriesResult As String
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class GetQuestionsRequest

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetQuestions", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.GetQuestionsRequestBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class GetQuestionsRequestBody

    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public MoverCompanyID As Integer
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class GetQuestionsResponse

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetQuestionsResponse", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.GetQuestionsResponseBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class GetQuestionsResponseBody

    ''' <summary>
    ''' This holds, as escaped text, the Questions element last stored for the company, or an empty
    ''' string if SetQuestions was never called for it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetQuestionsResult As String
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class GetJobCommentRequest

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetJobComment", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.GetJobCommentRequestBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class GetJobCommentRequestBody

    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public MoverCompanyID As Integer
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class GetJobCommentResponse

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetJobCommentResponse", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.GetJobCommentResponseBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class GetJobCommentResponseBody

    ''' <summary>
    ''' This is empty when the company has no enquiries, since joining an empty list gives an empty
    ''' string.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetJobCommentResult As String
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class SetQuestionsRequest

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetQuestions", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.SetQuestionsRequestBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class SetQuestionsRequestBody

    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public MoverCompanyID As Integer

    ''' <summary>
    ''' The three XML arguments are plain strings, so their markup is escaped as text. The service
    ''' receives the characters, not child elements, and the tests read them back unchanged through
    ''' Value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public QuestionsXML As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public QuestionTypesXML As String

    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public AnswersTypeXML As String
End Class

<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
Public Class SetQuestionsResponse

    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetQuestionsResponse", [Namespace]:="https://service.example/movemanliveserverservice/", Order:=0)>  _
    Public Body As MoveManLiveLinker.MoveManLiveServer.SetQuestionsResponseBody
End Class

<System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://service.example/movemanliveserverservice/")>  _
Public Class SetQuestionsResponseBody

    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public SetQuestionsResult As String
End Class
