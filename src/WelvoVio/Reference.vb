' Declares the SOAP message shapes exchanged with a remote service: an Authenticator credential
' object, plus request and response classes for an authentication check, a table-languages query,
' adding, updating, deleting and querying tbNews rows, and reading and updating tbNewsDetails
' rows. Every request class carries an Authenticator as a SOAP header and its parameters as body
' members. The Order values on those body members fix their element sequence inside the single
' wrapper element named by WrapperName. Each response holds the operation's result (a Boolean,
' DataSet or DataTable) in the same wrapped form. The classes only hold data: callers fill them
' through the constructors and pass them to a service client, which serializes them.
Option Strict On
Option Explicit On


Namespace WelvoVio
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor-services.example/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Serializable()>  _
    Partial Public Class Authenticator
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for UserName. Assign through the property rather than this field, so that
        ''' PropertyChanged is raised.
        ''' </summary>
        Private userNameField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' Receives any XML attributes on the Authenticator element that match no declared member,
        ''' so they survive a read-then-write round trip. It stays Nothing when there are none.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property UserName() As String
            Get
                Return Me.userNameField
            End Get
            Set
                Me.userNameField = value
                ' Raised after the store, so a handler that reads UserName sees the new value.
                ' There is no equality check, so assigning the same value raises the event again.
                Me.RaisePropertyChanged("UserName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                ' The event carries the property name as a string literal. Renaming the property
                ' without updating this literal would leave bound listeners watching a name that
                ' never fires.
                Me.RaisePropertyChanged("Password")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
                ' Only replacing the whole array raises the event. Changing elements inside the
                ' stored array leaves the reference unchanged and notifies no one.
                Me.RaisePropertyChanged("AnyAttr")
            End Set
        End Property
        
        ''' <summary>
        ''' The event implements INotifyPropertyChanged, so data-binding code can observe changes to
        ''' each of the three properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' All three setters funnel through this method. RaiseEvent is a no-op when no handler is
        ''' attached, so setting properties before anyone subscribes is harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="IsAuthenticate", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class IsAuthenticateRequest
        
        ''' <summary>
        ''' Marked as a message header, so the credentials travel in the SOAP header block, outside
        ''' the wrapper element that holds the body members.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' The parameterless constructor lets the serializer create an empty instance when reading
        ''' a message. It leaves Authenticator as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter shares the field's name, so the field must be written through Me.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator)
            MyBase.New
            Me.Authenticator = Authenticator
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="IsAuthenticateResponse", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class IsAuthenticateResponse
        
        ''' <summary>
        ''' The only body member of the wrapped response. A response built with the parameterless
        ''' constructor reports False.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public IsAuthenticateResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IsAuthenticateResult As Boolean)
            MyBase.New
            Me.IsAuthenticateResult = IsAuthenticateResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetTableLanguages", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class GetTableLanguagesRequest
        
        ''' <summary>
        ''' This request has no body members; the header credentials are its whole content.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Authenticator As Authenticator)
            MyBase.New
            Me.Authenticator = Authenticator
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetTableLanguagesResponse", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class GetTableLanguagesResponse
        
        ''' <summary>
        ''' The result is a whole DataSet, possibly holding several tables, unlike the tbNews
        ''' queries, which return a single DataTable.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public GetTableLanguagesResult As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetTableLanguagesResult As System.Data.DataSet)
            MyBase.New
            Me.GetTableLanguagesResult = GetTableLanguagesResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_AddRow", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_AddRowRequest
        
        ''' <summary>
        ''' Credentials go in the header here as for every other request. The row data follows as
        ''' six ordered body members.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' Order 0 places IdNews first inside the tbNews_AddRow wrapper. The receiver reads
        ''' elements in this sequence, so changing any Order value changes the wire format.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public IdNews As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=1)>  _
        Public DateNews As Date
        
        ''' <summary>
        ''' MainPicture, Pictures and Links are plain strings. This class imposes no format or
        ''' length on them and passes them as given.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=2)>  _
        Public MainPicture As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=3)>  _
        Public Pictures As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=4)>  _
        Public Links As String
        
        ''' <summary>
        ''' LogName has the highest Order, so it is the last element in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=5)>  _
        Public LogName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Constructor parameters follow the same sequence as the Order values, IdNews through
        ''' LogName. Callers pass values positionally in that order.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator, ByVal IdNews As Integer, ByVal DateNews As Date, ByVal MainPicture As String, ByVal Pictures As String, ByVal Links As String, ByVal LogName As String)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.IdNews = IdNews
            Me.DateNews = DateNews
            Me.MainPicture = MainPicture
            Me.Pictures = Pictures
            Me.Links = Links
            Me.LogName = LogName
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_AddRowResponse", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_AddRowResponse
        
        ''' <summary>
        ''' The Boolean result comes first (Order 0), followed by an IdNews value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public tbNews_AddRowResult As Boolean
        
        ''' <summary>
        ''' This IdNews is a separate value from the one sent in the request, so read it from the
        ''' response. An instance made with the parameterless constructor starts at 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=1)>  _
        Public IdNews As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal tbNews_AddRowResult As Boolean, ByVal IdNews As Integer)
            MyBase.New
            Me.tbNews_AddRowResult = tbNews_AddRowResult
            Me.IdNews = IdNews
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_UpdateRow", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_UpdateRowRequest
        
        ''' <summary>
        ''' The update request has exactly the same members and Order values as
        ''' tbNews_AddRowRequest. Only the wrapper name, tbNews_UpdateRow, tells the two apart on
        ''' the wire.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' IdNews is sent as the first body member, ahead of the fields being written.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public IdNews As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=1)>  _
        Public DateNews As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=2)>  _
        Public MainPicture As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=3)>  _
        Public Pictures As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=4)>  _
        Public Links As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=5)>  _
        Public LogName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Constructor parameters follow the same Order sequence as the add request's constructor.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator, ByVal IdNews As Integer, ByVal DateNews As Date, ByVal MainPicture As String, ByVal Pictures As String, ByVal Links As String, ByVal LogName As String)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.IdNews = IdNews
            Me.DateNews = DateNews
            Me.MainPicture = MainPicture
            Me.Pictures = Pictures
            Me.Links = Links
            Me.LogName = LogName
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_UpdateRowResponse", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_UpdateRowResponse
        
        ''' <summary>
        ''' Unlike the add response, this response carries only a Boolean and returns no IdNews.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public tbNews_UpdateRowResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal tbNews_UpdateRowResult As Boolean)
            MyBase.New
            Me.tbNews_UpdateRowResult = tbNews_UpdateRowResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_DeleteRow", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_DeleteRowRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' IdNews is the only body member, so a delete names its row by this single Integer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public IdNews As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Authenticator As Authenticator, ByVal IdNews As Integer)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.IdNews = IdNews
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_DeleteRowResponse", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_DeleteRowResponse
        
        ''' <summary>
        ''' Like the other tbNews write operations, the outcome comes back as a single Boolean.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public tbNews_DeleteRowResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal tbNews_DeleteRowResult As Boolean)
            MyBase.New
            Me.tbNews_DeleteRowResult = tbNews_DeleteRowResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_GetRows", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_GetRowsRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' WhereString is sent as a raw string body member. This class neither checks nor escapes
        ''' it; whatever text the caller builds reaches the service unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public WhereString As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order matches the header first, then WhereString.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator, ByVal WhereString As String)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.WhereString = WhereString
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNews_GetRowsResponse", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNews_GetRowsResponse
        
        ''' <summary>
        ''' The query result arrives as a single DataTable. It stays Nothing when the response is
        ''' built with the parameterless constructor.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public tbNews_GetRowsResult As System.Data.DataTable
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal tbNews_GetRowsResult As System.Data.DataTable)
            MyBase.New
            Me.tbNews_GetRowsResult = tbNews_GetRowsResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNewsDetails_GetRows", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNewsDetails_GetRowsRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        ''' <summary>
        ''' Detail rows are requested by one IdNews value rather than by a filter string, unlike
        ''' tbNews_GetRows.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public IdNews As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Authenticator As Authenticator, ByVal IdNews As Integer)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.IdNews = IdNews
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNewsDetails_GetRowsResponse", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNewsDetails_GetRowsResponse
        
        ''' <summary>
        ''' The detail rows come back as a DataTable, matching the shape of the tbNews query result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public tbNewsDetails_GetRowsResult As System.Data.DataTable
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal tbNewsDetails_GetRowsResult As System.Data.DataTable)
            MyBase.New
            Me.tbNewsDetails_GetRowsResult = tbNewsDetails_GetRowsResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="tbNewsDetails_Update", WrapperNamespace:="http://www.vendor-services.example/", IsWrapped:=true)>  _
    Partial Public Class tbNewsDetails_UpdateRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://www.vendor-services.example/")>  _
        Public Authenticator As Authenticator
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=0)>  _
        Public IdNews As Integer
        
        ''' <summary>
        ''' A whole DataTable is sent as the second body member, after IdNews. It is the only
        ''' request here whose body carries tabular data rather than scalar values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example/", Order:=1)>  _
        Public tbDetails As System.Data.DataTable
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments are stored as given. The DataTable reference is kept, not copied, so later
        ''' changes by the caller before sending are included.
        ''' </summary>
        Public Sub New(ByVal Authenticator As Authenticator, ByVal IdNews As Integer, ByVal tbDetails As System.Data.DataTable)
            MyBase.New
            Me.Authenticator = Authenticator
            Me.IdNews = IdNews
            Me.tbDetails = tbDetails
        End Sub
    End Class
End Namespace
