' A WCF client for a SOAP news service: each operation has a request and a response message class,
' an operation on the WelvoVioSoap contract, and a pair of methods on WelvoVioSoapClient. The
' request classes put the Authenticator in a SOAP header and the other arguments in ordered body
' elements inside a wrapper element named after the operation. A convenience overload on the
' client copies plain arguments into a request, calls the contract method through an interface
' cast, and unpacks the response into a single return value. The contract method forwards the
' message to the channel that ClientBase builds from endpoint configuration or from an explicit
' binding and address. A client must be constructed with a usable endpoint before any call, and
' every call is synchronous.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace WelvoVio
    
    <MessageContract(WrapperName:="tbNewsDetails_UpdateResponse", WrapperNamespace:="http://www.newsdesk.example/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class tbNewsDetails_UpdateResponse
        
        ''' <summary>
        ''' The only body element, at order 0, inside the tbNewsDetails_UpdateResponse wrapper. If
        ''' deserialization assigns nothing, the field keeps the Boolean default False, which the
        ''' wrapper method then returns as is.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=0)>  _
        Public tbNewsDetails_UpdateResult As Boolean
        
        ''' <summary>
        ''' The serializer needs a parameterless constructor to create an instance before it fills
        ''' the fields from the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds a response with the result already set, without going through deserialization.
        ''' </summary>
        Public Sub New(ByVal tbNewsDetails_UpdateResult As Boolean)
            MyBase.New
            Me.tbNewsDetails_UpdateResult = tbNewsDetails_UpdateResult
        End Sub
    End Class
    
    <MessageContract(WrapperName:="UploadPicture", WrapperNamespace:="http://www.newsdesk.example/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class UploadPictureRequest
        
        ''' <summary>
        ''' Sent as a SOAP header rather than inside the UploadPicture body wrapper. The other
        ''' request classes here carry the same header the same way, so the service can check
        ''' credentials before it reads the body.
        ''' </summary>
        <MessageHeader(Namespace:="http://www.newsdesk.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' Order 0 makes the name element come before the image bytes in the body, matching the
        ''' order the operation expects.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=0)>  _
        Public ImgName As String
        
        ''' <summary>
        ''' XmlElementAttribute with base64Binary writes the bytes as base64 text. Each 3 bytes
        ''' become 4 characters, so a 300,000-byte image travels as 400,000 characters of message
        ''' body, and binding size limits must allow for that growth.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Img() As Byte
        
        ''' <summary>
        ''' Parameterless constructor for the serializer; the header and both body fields start as
        ''' Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the header and both body fields in one step. The convenience UploadPicture method
        ''' instead sets the fields one by one on an instance made with the parameterless
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator, ByVal ImgName As String, ByVal Img() As Byte)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.ImgName = ImgName
            Me.Img = Img
        End Sub
    End Class
    
    <MessageContract(WrapperName:="UploadPictureResponse", WrapperNamespace:="http://www.newsdesk.example/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class UploadPictureResponse
        
        ''' <summary>
        ''' Single Boolean result, left at False if nothing is assigned during deserialization.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=0)>  _
        Public UploadPictureResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UploadPictureResult As Boolean)
            MyBase.New
            Me.UploadPictureResult = UploadPictureResult
        End Sub
    End Class
    
    <MessageContract(WrapperName:="UploadDocument", WrapperNamespace:="http://www.newsdesk.example/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class UploadDocumentRequest
        
        ''' <summary>
        ''' Same header placement as the picture upload, so credentials travel outside the
        ''' UploadDocument body.
        ''' </summary>
        <MessageHeader(Namespace:="http://www.newsdesk.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' The first body element; it comes before the file bytes.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=0)>  _
        Public DocumentName As String
        
        ''' <summary>
        ''' The file content is base64-encoded like the picture bytes, with the same growth of four
        ''' characters for every three bytes.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public DocumentFile() As Byte
        
        ''' <summary>
        ''' Used by the serializer; all three fields start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills the header and both body members in the same order the body declares them.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator, ByVal DocumentName As String, ByVal DocumentFile() As Byte)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.DocumentName = DocumentName
            Me.DocumentFile = DocumentFile
        End Sub
    End Class
    
    <MessageContract(WrapperName:="UploadDocumentResponse", WrapperNamespace:="http://www.newsdesk.example/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class UploadDocumentResponse
        
        ''' <summary>
        ''' Boolean outcome of the upload, read by the convenience UploadDocument method.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=0)>  _
        Public UploadDocumentResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UploadDocumentResult As Boolean)
            MyBase.New
            Me.UploadDocumentResult = UploadDocumentResult
        End Sub
    End Class
    
    <MessageContract(WrapperName:="GetLoginCount", WrapperNamespace:="http://www.newsdesk.example/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class GetLoginCountRequest
        
        ''' <summary>
        ''' This request has no body members, so the GetLoginCount wrapper element goes out empty
        ''' and the header is the only payload.
        ''' </summary>
        <MessageHeader(Namespace:="http://www.newsdesk.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' Needed by the serializer.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets only the header, because the request carries nothing else.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator)
            MyBase.New
            Me.Authenticator = Authenticator
        End Sub
    End Class
    
    <MessageContract(WrapperName:="GetLoginCountResponse", WrapperNamespace:="http://www.newsdesk.example/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class GetLoginCountResponse
        
        ''' <summary>
        ''' A DataSet implements IXmlSerializable, so it is written and read with its own schema and
        ''' rows inside this body element.
        ''' </summary>
        <MessageBodyMember(Namespace:="http://www.newsdesk.example/", Order:=0)>  _
        Public GetLoginCountResult As DataSet
        
        ''' <summary>
        ''' Needed by the serializer before it fills the DataSet field.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps an existing DataSet without copying it.
        ''' </summary>
        Public Sub New(ByVal GetLoginCountResult As DataSet)
            MyBase.New
            Me.GetLoginCountResult = GetLoginCountResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class WelvoVioSoapClient
        Inherits System.ServiceModel.ClientBase(Of WelvoVioSoap)
        Implements WelvoVioSoap
        
        ''' <summary>
        ''' ClientBase looks up the endpoint in configuration under the contract's configuration
        ''' name, WelvoVio.WelvoVioSoap.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element when configuration holds more than one for this
        ''' contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding but replaces its address with the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes an EndpointAddress, which can also carry an
        ''' identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client from a binding and an address in code, so no configuration entry is
        ''' needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The contract method, hidden from IntelliSense by EditorBrowsable Advanced. It passes the
        ''' request message unchanged to the channel, and ClientBase opens that channel on first use
        ''' if it is not open yet.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function WelvoVio_WelvoVioSoap_IsAuthenticate(ByVal request As IsAuthenticateRequest) As IsAuthenticateResponse Implements WelvoVioSoap.IsAuthenticate
            Return MyBase.Channel.IsAuthenticate(request)
        End Function
        
        ''' <summary>
        ''' Builds a request that holds only the header, sends it, and returns the Boolean the
        ''' service reports for these credentials.
        ''' </summary>
        Public Function IsAuthenticate(ByVal Authenticator As Authenticator) As Boolean
            Dim inValue As IsAuthenticateRequest = New IsAuthenticateRequest()
            inValue.Authenticator = Authenticator
            ' Casting to the interface makes the call go to the contract implementation above,
            ' whose name differs from this method's.
            Dim retVal As IsAuthenticateResponse = CType(Me,WelvoVioSoap).IsAuthenticate(inValue)
            Return retVal.IsAuthenticateResult
        End Function
        
        ''' <summary>
        ''' Forwards the language-table request message straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function WelvoVio_WelvoVioSoap_GetTableLanguages(ByVal request As GetTableLanguagesRequest) As GetTableLanguagesResponse Implements WelvoVioSoap.GetTableLanguages
            Return MyBase.Channel.GetTableLanguages(request)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet from the response; whatever tables it holds are the ones the service
        ''' sends.
        ''' </summary>
        Public Function GetTableLanguages(ByVal Authenticator As Authenticator) As DataSet
            Dim inValue As GetTableLanguagesRequest = New GetTableLanguagesRequest()
            inValue.Authenticator = Authenticator
            Dim retVal As GetTableLanguagesResponse = CType(Me,WelvoVioSoap).GetTableLanguages(inValue)
            Return retVal.GetTableLanguagesResult
        End Function
        
        ''' <summary>
        ''' Shares its name with the convenience overload below. The two are told apart only by
        ''' their parameter lists, and this one is the contract implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function tbNews_AddRow(ByVal request As tbNews_AddRowRequest) As tbNews_AddRowResponse Implements WelvoVioSoap.tbNews_AddRow
            Return MyBase.Channel.tbNews_AddRow(request)
        End Function
        
        ''' <summary>
        ''' IdNews is ByRef: its current value is sent in the request, then the caller's variable is
        ''' overwritten from the response. If 0 is passed and the reply carries 42, the variable
        ''' holds 42 after the call, and the method returns the separate Boolean result.
        ''' </summary>
        Public Function tbNews_AddRow(ByVal Authenticator As Authenticator, ByRef IdNews As Integer, ByVal DateNews As Date, ByVal MainPicture As String, ByVal Pictures As String, ByVal Links As String, ByVal LogName As String) As Boolean
            Dim inValue As tbNews_AddRowRequest = New tbNews_AddRowRequest()
            inValue.Authenticator = Authenticator
            inValue.IdNews = IdNews
            inValue.DateNews = DateNews
            inValue.MainPicture = MainPicture
            inValue.Pictures = Pictures
            inValue.Links = Links
            inValue.LogName = LogName
            ' The interface cast picks the message-level tbNews_AddRow rather than this overload
            ' of the same name.
            Dim retVal As tbNews_AddRowResponse = CType(Me,WelvoVioSoap).tbNews_AddRow(inValue)
            ' Copies the id back before returning, so the caller sees it even when the Boolean
            ' result is False.
            IdNews = retVal.IdNews
            Return retVal.tbNews_AddRowResult
        End Function
        
        ''' <summary>
        ''' Contract implementation for updating a news row; it forwards the message unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function tbNews_UpdateRow(ByVal request As tbNews_UpdateRowRequest) As tbNews_UpdateRowResponse Implements WelvoVioSoap.tbNews_UpdateRow
            Return MyBase.Channel.tbNews_UpdateRow(request)
        End Function
        
        ''' <summary>
        ''' Unlike AddRow, IdNews is passed by value here, so no id comes back. The row to change is
        ''' identified by the id sent, and all other fields are replaced with the given values.
        ''' </summary>
        Public Function tbNews_UpdateRow(ByVal Authenticator As Authenticator, ByVal IdNews As Integer, ByVal DateNews As Date, ByVal MainPicture As String, ByVal Pictures As String, ByVal Links As String, ByVal LogName As String) As Boolean
            Dim inValue As tbNews_UpdateRowRequest = New tbNews_UpdateRowRequest()
            inValue.Authenticator = Authenticator
            inValue.IdNews = IdNews
            inValue.DateNews = DateNews
            inValue.MainPicture = MainPicture
            inValue.Pictures = Pictures
            inValue.Links = Links
            inValue.LogName = LogName
            ' The call goes through the interface for the same reason as in AddRow: this overload
            ' shares the contract method's name.
            Dim retVal As tbNews_UpdateRowResponse = CType(Me,WelvoVioSoap).tbNews_UpdateRow(inValue)
            Return retVal.tbNews_UpdateRowResult
        End Function
        
        ''' <summary>
        ''' Forwards the delete request to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function tbNews_DeleteRow(ByVal request As tbNews_DeleteRowRequest) As tbNews_DeleteRowResponse Implements WelvoVioSoap.tbNews_DeleteRow
            Return MyBase.Channel.tbNews_DeleteRow(request)
        End Function
        
        ''' <summary>
        ''' Sends only the header and the row id, and returns the service's Boolean outcome.
        ''' </summary>
        Public Function tbNews_DeleteRow(ByVal Authenticator As Authenticator, ByVal IdNews As Integer) As Boolean
            Dim inValue As tbNews_DeleteRowRequest = New tbNews_DeleteRowRequest()
            inValue.Authenticator = Authenticator
            inValue.IdNews = IdNews
            Dim retVal As tbNews_DeleteRowResponse = CType(Me,WelvoVioSoap).tbNews_DeleteRow(inValue)
            Return retVal.tbNews_DeleteRowResult
        End Function
        
        ''' <summary>
        ''' Contract implementation that returns the whole response message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function tbNews_GetRows(ByVal request As tbNews_GetRowsRequest) As tbNews_GetRowsResponse Implements WelvoVioSoap.tbNews_GetRows
            Return MyBase.Channel.tbNews_GetRows(request)
        End Function
        
        ''' <summary>
        ''' WhereString goes into the request exactly as given. This method neither builds nor
        ''' checks it, so its meaning is decided entirely by the service.
        ''' </summary>
        Public Function tbNews_GetRows(ByVal Authenticator As Authenticator, ByVal WhereString As String) As DataTable
            Dim inValue As tbNews_GetRowsRequest = New tbNews_GetRowsRequest()
            inValue.Authenticator = Authenticator
            inValue.WhereString = WhereString
            Dim retVal As tbNews_GetRowsResponse = CType(Me,WelvoVioSoap).tbNews_GetRows(inValue)
            Return retVal.tbNews_GetRowsResult
        End Function
        
        ''' <summary>
        ''' Forwards the details query for one news item.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function tbNewsDetails_GetRows(ByVal request As tbNewsDetails_GetRowsRequest) As tbNewsDetails_GetRowsResponse Implements WelvoVioSoap.tbNewsDetails_GetRows
            Return MyBase.Channel.tbNewsDetails_GetRows(request)
        End Function
        
        ''' <summary>
        ''' Returns the DataTable from the response; the rows belong to the news id sent.
        ''' </summary>
        Public Function tbNewsDetails_GetRows(ByVal Authenticator As Authenticator, ByVal IdNews As Integer) As DataTable
            Dim inValue As tbNewsDetails_GetRowsRequest = New tbNewsDetails_GetRowsRequest()
            inValue.Authenticator = Authenticator
            inValue.IdNews = IdNews
            Dim retVal As tbNewsDetails_GetRowsResponse = CType(Me,WelvoVioSoap).tbNewsDetails_GetRows(inValue)
            Return retVal.tbNewsDetails_GetRowsResult
        End Function
        
        ''' <summary>
        ''' Contract implementation for the details update.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function tbNewsDetails_Update(ByVal request As tbNewsDetails_UpdateRequest) As tbNewsDetails_UpdateResponse Implements WelvoVioSoap.tbNewsDetails_Update
            Return MyBase.Channel.tbNewsDetails_Update(request)
        End Function
        
        ''' <summary>
        ''' Sends the whole DataTable together with the news id. The Boolean result comes back from
        ''' the service, and nothing here inspects which rows were changed.
        ''' </summary>
        Public Function tbNewsDetails_Update(ByVal Authenticator As Authenticator, ByVal IdNews As Integer, ByVal tbDetails As DataTable) As Boolean
            Dim inValue As tbNewsDetails_UpdateRequest = New tbNewsDetails_UpdateRequest()
            inValue.Authenticator = Authenticator
            inValue.IdNews = IdNews
            inValue.tbDetails = tbDetails
            Dim retVal As tbNewsDetails_UpdateResponse = CType(Me,WelvoVioSoap).tbNewsDetails_Update(inValue)
            Return retVal.tbNewsDetails_UpdateResult
        End Function
        
        ''' <summary>
        ''' Forwards the picture message; the bytes are already in the request and are encoded
        ''' during serialization.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UploadPicture(ByVal request As UploadPictureRequest) As UploadPictureResponse Implements WelvoVioSoap.UploadPicture
            Return MyBase.Channel.UploadPicture(request)
        End Function
        
        ''' <summary>
        ''' Sets the image bytes on the request without changing them; base64 encoding happens only
        ''' when the message is written.
        ''' </summary>
        Public Function UploadPicture(ByVal Authenticator As Authenticator, ByVal ImgName As String, ByVal Img() As Byte) As Boolean
            Dim inValue As UploadPictureRequest = New UploadPictureRequest()
            inValue.Authenticator = Authenticator
            inValue.ImgName = ImgName
            inValue.Img = Img
            Dim retVal As UploadPictureResponse = CType(Me,WelvoVioSoap).UploadPicture(inValue)
            Return retVal.UploadPictureResult
        End Function
        
        ''' <summary>
        ''' Forwards the document message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UploadDocument(ByVal request As UploadDocumentRequest) As UploadDocumentResponse Implements WelvoVioSoap.UploadDocument
            Return MyBase.Channel.UploadDocument(request)
        End Function
        
        ''' <summary>
        ''' Mirrors UploadPicture, with a document name and file bytes in place of an image name and
        ''' image.
        ''' </summary>
        Public Function UploadDocument(ByVal Authenticator As Authenticator, ByVal DocumentName As String, ByVal DocumentFile() As Byte) As Boolean
            Dim inValue As UploadDocumentRequest = New UploadDocumentRequest()
            inValue.Authenticator = Authenticator
            inValue.DocumentName = DocumentName
            inValue.DocumentFile = DocumentFile
            Dim retVal As UploadDocumentResponse = CType(Me,WelvoVioSoap).UploadDocument(inValue)
            Return retVal.UploadDocumentResult
        End Function
        
        ''' <summary>
        ''' Carries the same prefixed name as IsAuthenticate, so the plain name GetLoginCount is
        ''' left for the convenience overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function WelvoVio_WelvoVioSoap_GetLoginCount(ByVal request As GetLoginCountRequest) As GetLoginCountResponse Implements WelvoVioSoap.GetLoginCount
            Return MyBase.Channel.GetLoginCount(request)
        End Function
        
        ''' <summary>
        ''' Sends a header-only request and hands back the DataSet from the response unchanged.
        ''' </summary>
        Public Function GetLoginCount(ByVal Authenticator As Authenticator) As DataSet
            Dim inValue As GetLoginCountRequest = New GetLoginCountRequest()
            inValue.Authenticator = Authenticator
            Dim retVal As GetLoginCountResponse = CType(Me,WelvoVioSoap).GetLoginCount(inValue)
            Return retVal.GetLoginCountResult
        End Function
    End Class
    
    ''' <summary>
    ''' ConfigurationName is the key that endpoint configuration entries must use as their contract
    ''' name for the configuration-based constructors to find them.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute(Namespace:="http://www.newsdesk.example/", ConfigurationName:="WelvoVio.WelvoVioSoap"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Interface WelvoVioSoap
        
        ''' <summary>
        ''' The Action is written into each request's SOAP action header. ReplyAction "*" accepts a
        ''' reply with any action. XmlSerializerFormat makes WCF use XmlSerializer, which applies
        ''' the XmlElementAttribute settings on the message classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/IsAuthenticate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function IsAuthenticate(ByVal request As IsAuthenticateRequest) As IsAuthenticateResponse
        
        ''' <summary>
        ''' Same action pattern as the other operations: the operation name appended to the service
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/GetTableLanguages", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function GetTableLanguages(ByVal request As GetTableLanguagesRequest) As GetTableLanguagesResponse
        
        ''' <summary>
        ''' The reply is read into tbNews_AddRowResponse, which supplies both the Boolean result and
        ''' the returned IdNews.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/tbNews_AddRow", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function tbNews_AddRow(ByVal request As tbNews_AddRowRequest) As tbNews_AddRowResponse
        
        ''' <summary>
        ''' Request and reply wrappers are named after this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/tbNews_UpdateRow", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function tbNews_UpdateRow(ByVal request As tbNews_UpdateRowRequest) As tbNews_UpdateRowResponse
        
        ''' <summary>
        ''' Delete operation; its request carries the header and a single id.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/tbNews_DeleteRow", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function tbNews_DeleteRow(ByVal request As tbNews_DeleteRowRequest) As tbNews_DeleteRowResponse
        
        ''' <summary>
        ''' Query operation whose reply carries a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/tbNews_GetRows", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function tbNews_GetRows(ByVal request As tbNews_GetRowsRequest) As tbNews_GetRowsResponse
        
        ''' <summary>
        ''' Query operation for the detail rows of one news id.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/tbNewsDetails_GetRows", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function tbNewsDetails_GetRows(ByVal request As tbNewsDetails_GetRowsRequest) As tbNewsDetails_GetRowsResponse
        
        ''' <summary>
        ''' The reply is the tbNewsDetails_UpdateResponse class, whose single Boolean is read from
        ''' body order 0.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/tbNewsDetails_Update", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function tbNewsDetails_Update(ByVal request As tbNewsDetails_UpdateRequest) As tbNewsDetails_UpdateResponse
        
        ''' <summary>
        ''' Picture upload, where the image bytes are written as base64 because this operation uses
        ''' XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/UploadPicture", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function UploadPicture(ByVal request As UploadPictureRequest) As UploadPictureResponse
        
        ''' <summary>
        ''' Document upload, serialized the same way as the picture upload.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/UploadDocument", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function UploadDocument(ByVal request As UploadDocumentRequest) As UploadDocumentResponse
        
        ''' <summary>
        ''' The request has an empty body and the reply is a DataSet, serialized through its own XML
        ''' support.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.newsdesk.example/GetLoginCount", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function GetLoginCount(ByVal request As GetLoginCountRequest) As GetLoginCountResponse
    End Interface
End Namespace
