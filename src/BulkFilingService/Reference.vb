' Calls a remote SOAP filing service over HTTP and defines the XML-serializable objects that make
' up a filing sent to it. SubmitFilingXmlWS wraps each service operation three ways: a blocking
' method that calls Invoke and casts the first result, a pair of asynchronous methods that start
' InvokeAsync, and a private handler that turns the completion into a typed event. The endpoint is
' read from application settings at construction. The Url and UseDefaultCredentials properties
' share a flag that decides whether moving from a local endpoint to a remote one turns default
' credentials back off. Document, DocumentHeader, Filer and Names form the object tree that
' SubmitFiling serializes: a Document holds a header and its records, the header holds a Filer,
' and the Filer holds Names.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BulkFilingService

    ''' <summary>
    ''' Every operation writes wrapped, literal SOAP bodies in the namespace given by the binding.
    ''' XmlInclude registers B2BObjectBase, the base type of Document and Names, with the serializer
    ''' so those types can be written and read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SubmitFilingXmlWSSoap", [Namespace]:="http://star.acois.com/ws_v1/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(B2BObjectBase))>  _
    Public Class SubmitFilingXmlWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion callbacks, one per operation. Each is created on the first asynchronous call
        ''' of its operation and then reused, so Nothing means that operation has never been started
        ''' asynchronously on this instance.
        ''' </summary>
        Private SubmitFilingXmlOperationCompleted As System.Threading.SendOrPostCallback

        Private SubmitFilingOperationCompleted As System.Threading.SendOrPostCallback

        Private GetFilingXmlOperationCompleted As System.Threading.SendOrPostCallback

        Private GetFilingOperationCompleted As System.Threading.SendOrPostCallback

        Private GetFilingByIdOperationCompleted As System.Threading.SendOrPostCallback

        Private GetFilingXmlByIdOperationCompleted As System.Threading.SendOrPostCallback

        Private LogInOperationCompleted As System.Threading.SendOrPostCallback

        Private LogOutOperationCompleted As System.Threading.SendOrPostCallback

        Private GetSessionIdOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller has assigned UseDefaultCredentials, or when the endpoint was not
        ''' local at construction. While it is False, the Url setter may switch default credentials
        ''' off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' The setting is read once, here, and copied into Url, so changing the setting later
            ' does not move an existing instance. Assigning through the shadowed Url property runs
            ' the credential check below.
            Me.Url = My.MySettings.Default.UccBulkFilingServiceClient_BulkFilingService_SubmitFilingXmlWS
            ' A local endpoint gets default credentials, but the flag stays False so that a later
            ' move to a remote Url turns them off again. A remote endpoint sets the flag to True,
            ' and after that no Url change touches credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the line above, because assigning UseDefaultCredentials through
                ' this class marks it as explicit. Resetting the flag here keeps the setting
                ' counted as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so assignments made through this type pass the credential check.
        ''' Code that holds the object as SoapHttpClientProtocol reaches the base property and skips
        ''' the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, credentials were
                ' switched on automatically, and the new endpoint is not local. Example: moving
                ' from localhost on port 8080 to a remote host clears default credentials, while
                ' moving between two localhost ports leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written to MyBase rather than to the shadowed property, so the flag stays
                    ' False. Because the new Url is then remote, later Url changes no longer meet
                    ' the first condition.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadowed so that any explicit assignment, True or False, is remembered, and the Url
        ''' setter then leaves credentials alone.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Completion events for the asynchronous calls. Each handler below raises its event only
        ''' if a handler is attached at the moment the call completes.
        ''' </summary>
        Public Event SubmitFilingXmlCompleted As SubmitFilingXmlCompletedEventHandler

        Public Event SubmitFilingCompleted As SubmitFilingCompletedEventHandler

        Public Event GetFilingXmlCompleted As GetFilingXmlCompletedEventHandler

        Public Event GetFilingCompleted As GetFilingCompletedEventHandler

        Public Event GetFilingByIdCompleted As GetFilingByIdCompletedEventHandler

        Public Event GetFilingXmlByIdCompleted As GetFilingXmlByIdCompletedEventHandler

        Public Event LogInCompleted As LogInCompletedEventHandler

        Public Event LogOutCompleted As LogOutCompletedEventHandler

        Public Event GetSessionIdCompleted As GetSessionIdCompletedEventHandler

        ''' <summary>
        ''' Sends the filing as a ready-made XML string and returns the service's string reply.
        ''' Invoke blocks until the response arrives and throws on a SOAP fault or a transport
        ''' failure.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/SubmitFilingXml", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitFilingXml(ByVal document As String) As String
            ' Invoke returns the deserialized return and out values in order, so element 0 is the
            ' operation's return value. A reply element that is missing or nil comes back as
            ' Nothing.
            Dim results() As Object = Me.Invoke("SubmitFilingXml", New Object() {document})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be told apart from other such calls in
        ''' CancelAsync or in the event arguments.
        ''' </summary>
        Public Overloads Sub SubmitFilingXmlAsync(ByVal document As String)
            Me.SubmitFilingXmlAsync(document, Nothing)
        End Sub

        Public Overloads Sub SubmitFilingXmlAsync(ByVal document As String, ByVal userState As Object)
            ' The delegate is created once and cached, so repeated calls reuse the same callback.
            If (Me.SubmitFilingXmlOperationCompleted Is Nothing) Then
                Me.SubmitFilingXmlOperationCompleted = AddressOf Me.OnSubmitFilingXmlOperationCompleted
            End If
            ' Returns at once. The callback is a SendOrPostCallback, which the base class posts to
            ' the synchronization context captured when the call began.
            Me.InvokeAsync("SubmitFilingXml", New Object() {document}, Me.SubmitFilingXmlOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' If no handler is attached when the call finishes, the outcome is dropped, including any
        ''' error.
        ''' </summary>
        Private Sub OnSubmitFilingXmlOperationCompleted(ByVal arg As Object)
            ' SubmitFilingXmlCompletedEvent is the hidden backing field of the event, and it is
            ' Nothing when no handler is attached.
            If (Not (Me.SubmitFilingXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed unchanged to the typed event
                ' arguments.
                RaiseEvent SubmitFilingXmlCompleted(Me, New SubmitFilingXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends a Document object graph that the XmlSerializer turns into XML, instead of a
        ''' prebuilt string. Because of IsNullable, a Nothing document is sent as an element marked
        ''' nil rather than left out. The reply element named Document is read back as a
        ''' ResponseDocument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/SubmitFiling", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitFiling(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Document As Document) As <System.Xml.Serialization.XmlElementAttribute("Document", IsNullable:=true)> ResponseDocument
            ' Invoke serializes the whole Document tree before sending and deserializes the reply
            ' before returning.
            Dim results() As Object = Me.Invoke("SubmitFiling", New Object() {Document})
            Return CType(results(0),ResponseDocument)
        End Function

        Public Overloads Sub SubmitFilingAsync(ByVal Document As Document)
            Me.SubmitFilingAsync(Document, Nothing)
        End Sub

        ''' <summary>
        ''' Follows the same lazy-callback pattern as SubmitFilingXmlAsync, with the Document passed
        ''' as the only argument.
        ''' </summary>
        Public Overloads Sub SubmitFilingAsync(ByVal Document As Document, ByVal userState As Object)
            If (Me.SubmitFilingOperationCompleted Is Nothing) Then
                Me.SubmitFilingOperationCompleted = AddressOf Me.OnSubmitFilingOperationCompleted
            End If
            Me.InvokeAsync("SubmitFiling", New Object() {Document}, Me.SubmitFilingOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises SubmitFilingCompleted only when a handler exists; otherwise the result or error
        ''' is discarded.
        ''' </summary>
        Private Sub OnSubmitFilingOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitFilingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitFilingCompleted(Me, New SubmitFilingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Looks up a filing by account, packet and sequence number, all sent as strings, and
        ''' returns the reply as XML text. GetFiling takes the same keys but returns a deserialized
        ''' ResponseDocument instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/GetFilingXml", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFilingXml(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String) As String
            ' The array order must match the method's parameter order, because Invoke pairs the
            ' values with the request elements by position.
            Dim results() As Object = Me.Invoke("GetFilingXml", New Object() {accountNumber, packetNumber, sequenceNumber})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetFilingXmlAsync(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String)
            Me.GetFilingXmlAsync(accountNumber, packetNumber, sequenceNumber, Nothing)
        End Sub

        Public Overloads Sub GetFilingXmlAsync(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String, ByVal userState As Object)
            If (Me.GetFilingXmlOperationCompleted Is Nothing) Then
                Me.GetFilingXmlOperationCompleted = AddressOf Me.OnGetFilingXmlOperationCompleted
            End If
            ' The same three keys, in the same order, go to the asynchronous form, and the reply
            ' arrives through GetFilingXmlCompleted.
            Me.InvokeAsync("GetFilingXml", New Object() {accountNumber, packetNumber, sequenceNumber}, Me.GetFilingXmlOperationCompleted, userState)
        End Sub

        Private Sub OnGetFilingXmlOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFilingXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFilingXmlCompleted(Me, New GetFilingXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same request as GetFilingXml, but the reply element named Document is deserialized, and
        ''' a nil element gives Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/GetFiling", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFiling(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String) As <System.Xml.Serialization.XmlElementAttribute("Document", IsNullable:=true)> ResponseDocument
            Dim results() As Object = Me.Invoke("GetFiling", New Object() {accountNumber, packetNumber, sequenceNumber})
            Return CType(results(0),ResponseDocument)
        End Function

        Public Overloads Sub GetFilingAsync(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String)
            Me.GetFilingAsync(accountNumber, packetNumber, sequenceNumber, Nothing)
        End Sub

        Public Overloads Sub GetFilingAsync(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String, ByVal userState As Object)
            If (Me.GetFilingOperationCompleted Is Nothing) Then
                Me.GetFilingOperationCompleted = AddressOf Me.OnGetFilingOperationCompleted
            End If
            Me.InvokeAsync("GetFiling", New Object() {accountNumber, packetNumber, sequenceNumber}, Me.GetFilingOperationCompleted, userState)
        End Sub

        Private Sub OnGetFilingOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFilingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFilingCompleted(Me, New GetFilingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Fetches one filing by a single receipt identifier rather than the account, packet and
        ''' sequence keys, and returns it as a ResponseDocument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/GetFilingById", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFilingById(ByVal documentReceiptId As String) As <System.Xml.Serialization.XmlElementAttribute("Document", IsNullable:=true)> ResponseDocument
            Dim results() As Object = Me.Invoke("GetFilingById", New Object() {documentReceiptId})
            Return CType(results(0),ResponseDocument)
        End Function

        Public Overloads Sub GetFilingByIdAsync(ByVal documentReceiptId As String)
            Me.GetFilingByIdAsync(documentReceiptId, Nothing)
        End Sub

        Public Overloads Sub GetFilingByIdAsync(ByVal documentReceiptId As String, ByVal userState As Object)
            If (Me.GetFilingByIdOperationCompleted Is Nothing) Then
                Me.GetFilingByIdOperationCompleted = AddressOf Me.OnGetFilingByIdOperationCompleted
            End If
            Me.InvokeAsync("GetFilingById", New Object() {documentReceiptId}, Me.GetFilingByIdOperationCompleted, userState)
        End Sub

        Private Sub OnGetFilingByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFilingByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFilingByIdCompleted(Me, New GetFilingByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same lookup as GetFilingById, but returns the reply as raw XML text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/GetFilingXmlById", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFilingXmlById(ByVal documentReceiptId As String) As String
            Dim results() As Object = Me.Invoke("GetFilingXmlById", New Object() {documentReceiptId})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetFilingXmlByIdAsync(ByVal documentReceiptId As String)
            Me.GetFilingXmlByIdAsync(documentReceiptId, Nothing)
        End Sub

        Public Overloads Sub GetFilingXmlByIdAsync(ByVal documentReceiptId As String, ByVal userState As Object)
            If (Me.GetFilingXmlByIdOperationCompleted Is Nothing) Then
                Me.GetFilingXmlByIdOperationCompleted = AddressOf Me.OnGetFilingXmlByIdOperationCompleted
            End If
            Me.InvokeAsync("GetFilingXmlById", New Object() {documentReceiptId}, Me.GetFilingXmlByIdOperationCompleted, userState)
        End Sub

        Private Sub OnGetFilingXmlByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFilingXmlByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFilingXmlByIdCompleted(Me, New GetFilingXmlByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends the three values as string elements of the SOAP body. The operation returns no
        ''' value, so Invoke's result array is ignored.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/LogIn", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub LogIn(ByVal username As String, ByVal password As String, ByVal portal As String)
            Me.Invoke("LogIn", New Object() {username, password, portal})
        End Sub

        Public Overloads Sub LogInAsync(ByVal username As String, ByVal password As String, ByVal portal As String)
            Me.LogInAsync(username, password, portal, Nothing)
        End Sub

        Public Overloads Sub LogInAsync(ByVal username As String, ByVal password As String, ByVal portal As String, ByVal userState As Object)
            If (Me.LogInOperationCompleted Is Nothing) Then
                Me.LogInOperationCompleted = AddressOf Me.OnLogInOperationCompleted
            End If
            ' The three values travel as string elements of the request body.
            Me.InvokeAsync("LogIn", New Object() {username, password, portal}, Me.LogInOperationCompleted, userState)
        End Sub

        Private Sub OnLogInOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogInCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' LogIn has no result, so the plain AsyncCompletedEventArgs carries only the
                ' error, the cancel state and the userState.
                RaiseEvent LogInCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/LogOut", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub LogOut()
            ' New Object(-1) {} is an empty array, because the operation takes no parameters.
            Me.Invoke("LogOut", New Object(-1) {})
        End Sub

        Public Overloads Sub LogOutAsync()
            Me.LogOutAsync(Nothing)
        End Sub

        Public Overloads Sub LogOutAsync(ByVal userState As Object)
            If (Me.LogOutOperationCompleted Is Nothing) Then
                Me.LogOutOperationCompleted = AddressOf Me.OnLogOutOperationCompleted
            End If
            Me.InvokeAsync("LogOut", New Object(-1) {}, Me.LogOutOperationCompleted, userState)
        End Sub

        Private Sub OnLogOutOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogOutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' LogOut has no result, so only the error, the cancel state and the userState
                ' reach the handler.
                RaiseEvent LogOutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments and returns the service's string reply, which is Nothing if the reply
        ''' element is missing or nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://star.acois.com/ws_v1/GetSessionId", RequestNamespace:="http://star.acois.com/ws_v1/", ResponseNamespace:="http://star.acois.com/ws_v1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSessionId() As String
            Dim results() As Object = Me.Invoke("GetSessionId", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetSessionIdAsync()
            Me.GetSessionIdAsync(Nothing)
        End Sub

        Public Overloads Sub GetSessionIdAsync(ByVal userState As Object)
            If (Me.GetSessionIdOperationCompleted Is Nothing) Then
                Me.GetSessionIdOperationCompleted = AddressOf Me.OnGetSessionIdOperationCompleted
            End If
            Me.InvokeAsync("GetSessionId", New Object(-1) {}, Me.GetSessionIdOperationCompleted, userState)
        End Sub

        Private Sub OnGetSessionIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSessionIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSessionIdCompleted(Me, New GetSessionIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call that was started with the
        ''' same userState object. A distinct userState per call is therefore needed to cancel one
        ''' call among several.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Treats an endpoint as local only when its host is localhost, compared ignoring case, and
        ''' its port is 1024 or above. For example, localhost on port 8080 is local, localhost on
        ''' the default HTTP port 80 is not, and any other host name is not local, including a
        ''' numeric loopback address.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url is reported as not local without being parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed url, so a bad endpoint
            ' fails in the constructor or in the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Root of a filing passed to SubmitFiling, and a subclass of B2BObjectBase. The XmlSerializer
    ''' writes Header, Record and FileSignature as elements in that declaration order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://star.acois.com/ws_v1/")>  _
    Public Class Document
        Inherits B2BObjectBase

        Private headerField As DocumentHeader

        Private recordField() As Record

        Private fileSignatureField As String

        Public Property Header() As DocumentHeader
            Get
                Return Me.headerField
            End Get
            Set
                Me.headerField = value
            End Set
        End Property

        ''' <summary>
        ''' With XmlElement and no array wrapper, each item is written as its own Record element
        ''' directly under the document. A Nothing or empty array writes no Record elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Record")>  _
        Public Property Record() As Record()
            Get
                Return Me.recordField
            End Get
            Set
                Me.recordField = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing value leaves the FileSignature element out of the XML.
        ''' </summary>
        Public Property FileSignature() As String
            Get
                Return Me.fileSignatureField
            End Get
            Set
                Me.fileSignatureField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Header of a Document, holding the filing party, a packet number and a Test value, which are
    ''' written in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://star.acois.com/ws_v1/")>  _
    Public Class DocumentHeader

        Private filerField As Filer

        Private packetNumField As String

        ''' <summary>
        ''' TestChoice is serialized by its own type's rules, and this class adds no constraint on
        ''' its value.
        ''' </summary>
        Private testField As TestChoice

        Public Property Filer() As Filer
            Get
                Return Me.filerField
            End Get
            Set
                Me.filerField = value
            End Set
        End Property

        Public Property PacketNum() As String
            Get
                Return Me.packetNumField
            End Get
            Set
                Me.packetNumField = value
            End Set
        End Property

        Public Property Test() As TestChoice
            Get
                Return Me.testField
            End Get
            Set
                Me.testField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes who is filing: the party's Names and then a set of strings. Any string left as
    ''' Nothing is omitted from the XML, because these properties are not marked nullable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://star.acois.com/ws_v1/")>  _
    Public Class Filer

        ''' <summary>
        ''' Names is a subclass of B2BObjectBase, which is why the client registers that base type
        ''' with the serializer.
        ''' </summary>
        Private namesField As Names

        Private clientAccountNumField As String

        Private contactNameField As String

        Private contactPhoneField As String

        Private contactEmailField As String

        Private contactFaxField As String

        Private returnURLField As String

        Private returnUserIDField As String

        Private returnUserPWDField As String

        Private returnAckImageField As String

        Public Property Names() As Names
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
            End Set
        End Property

        Public Property ClientAccountNum() As String
            Get
                Return Me.clientAccountNumField
            End Get
            Set
                Me.clientAccountNumField = value
            End Set
        End Property

        Public Property ContactName() As String
            Get
                Return Me.contactNameField
            End Get
            Set
                Me.contactNameField = value
            End Set
        End Property

        Public Property ContactPhone() As String
            Get
                Return Me.contactPhoneField
            End Get
            Set
                Me.contactPhoneField = value
            End Set
        End Property

        Public Property ContactEmail() As String
            Get
                Return Me.contactEmailField
            End Get
            Set
                Me.contactEmailField = value
            End Set
        End Property

        Public Property ContactFax() As String
            Get
                Return Me.contactFaxField
            End Get
            Set
                Me.contactFaxField = value
            End Set
        End Property

        Public Property ReturnURL() As String
            Get
                Return Me.returnURLField
            End Get
            Set
                Me.returnURLField = value
            End Set
        End Property

        Public Property ReturnUserID() As String
            Get
                Return Me.returnUserIDField
            End Get
            Set
                Me.returnUserIDField = value
            End Set
        End Property

        Public Property ReturnUserPWD() As String
            Get
                Return Me.returnUserPWDField
            End Get
            Set
                Me.returnUserPWDField = value
            End Set
        End Property

        Public Property ReturnAckImage() As String
            Get
                Return Me.returnAckImageField
            End Get
            Set
                Me.returnAckImageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifies a party: one name held in Item, followed by address, tax and organization fields,
    ''' written in declaration order. Inherits B2BObjectBase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://star.acois.com/ws_v1/")>  _
    Public Class Names
        Inherits B2BObjectBase

        ''' <summary>
        ''' Holds either a String or an IndividualName, as the Item property explains.
        ''' </summary>
        Private itemField As Object

        Private mailAddressField As String

        Private cityField As String

        Private stateField As String

        Private postalCodeField As String

        Private countyField As String

        Private countryField As String

        Private taxIDField As String

        Private organizationalTypeField As OrganizationalType

        Private organizationalJurisField As String

        Private organizationalIDField As String

        Private markField As String

        ''' <summary>
        ''' Item is an XML choice. A String is written as OrganizationName and an IndividualName as
        ''' IndividualName, and on reading each element name maps back to its type. Any other type
        ''' makes serialization fail with InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("OrganizationName", GetType(String)),  _
         System.Xml.Serialization.XmlElementAttribute("IndividualName", GetType(IndividualName))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

        Public Property MailAddress() As String
            Get
                Return Me.mailAddressField
            End Get
            Set
                Me.mailAddressField = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property

        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property

        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        Public Property TaxID() As String
            Get
                Return Me.taxIDField
            End Get
            Set
                Me.taxIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Because of IsNullable, a Nothing value is written as an element marked nil rather than
        ''' left out, unlike the plain string properties around it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OrganizationalType() As OrganizationalType
            Get
                Return Me.organizationalTypeField
            End Get
            Set
                Me.organizationalTypeField = value
            End Set
        End Property

        Public Property OrganizationalJuris() As String
            Get
                Return Me.organizationalJurisField
            End Get
            Set
                Me.organizationalJurisField = value
            End Set
        End Property

        Public Property OrganizationalID() As String
            Get
                Return Me.organizationalIDField
            End Get
            Set
                Me.organizationalIDField = value
            End Set
        End Property

        Public Property Mark() As String
            Get
                Return Me.markField
            End Get
            Set
                Me.markField = value
            End Set
        End Property
    End Class

End Namespace
