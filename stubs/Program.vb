' Stand-in for the filing office's bulk-filing service: its SOAP service and its two form handlers,
' on this machine at http://localhost:8088/ws_v1/. It is not the filing office's code.
' Usage: mono FilingServiceStub.exe [user [password]]
Imports System.Collections.Specialized
Imports System.Net
Imports System.Text
Imports System.Web
Imports System.Xml
Imports System.Xml.Serialization
Imports UccBulkFilingServiceClient.BulkFilingService

Module Program

    Private Const ServiceNamespace As String = "http://star.acois.com/ws_v1/"
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"

    ' The Document element of SubmitFiling and of the object answers, as the proxy writes and reads it.
    Private ReadOnly DocumentSerializer As New XmlSerializer(GetType(Document), New XmlRootAttribute("Document") With {.Namespace = ServiceNamespace})
    Private ReadOnly AnswerSerializer As New XmlSerializer(GetType(ResponseDocument), New XmlRootAttribute("Document") With {.Namespace = ServiceNamespace})

    Private office As FilingOffice

    Sub Main(ByVal args() As String)
        office = New FilingOffice(If(args.Length > 0, args(0), "tester"), If(args.Length > 1, args(1), "secret"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:8088/")
        listener.Start()
        Console.WriteLine("Stand-in filing service listening on http://localhost:8088/ws_v1/")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Serve(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex)
                Reply(context, 500, "text/plain", ex.Message)
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub Serve(ByVal context As HttpListenerContext)
        Dim body As String
        Using reader As New IO.StreamReader(context.Request.InputStream, Encoding.UTF8)
            body = reader.ReadToEnd()
        End Using
        Select Case context.Request.Url.AbsolutePath.ToLowerInvariant()
            Case "/ws_v1/submitfilingxmlws.asmx"
                ServeSoap(context, body)
            Case "/ws_v1/submitfilinghandler.ashx"
                ServeHandler(context, HttpUtility.ParseQueryString(body), Function(form) office.SubmitXml(form("xml")))
            Case "/ws_v1/getfilinghandler.ashx"
                ServeHandler(context, HttpUtility.ParseQueryString(body),
                             Function(form) If(form("docId") IsNot Nothing, office.GetFilingById(form("docId")),
                                               office.GetFiling(form("acctNum"), form("pktNum"), form("seqNum"))))
            Case Else
                Reply(context, 404, "text/plain", "Not found.")
        End Select
    End Sub

    ''' <summary>
    ''' A form handler: the uid and pwd fields log in for this one request.
    ''' </summary>
    Private Sub ServeHandler(ByVal context As HttpListenerContext, ByVal form As NameValueCollection, ByVal work As Func(Of NameValueCollection, ResponseDocument))
        If Not office.CheckLogin(form("uid"), form("pwd")) Then
            Reply(context, 401, "text/plain", "Invalid user name or password.")
        Else
            Reply(context, 200, "text/xml; charset=utf-8", ToXml(work(form)))
        End If
    End Sub

    ''' <summary>
    ''' SOAP 1.1, document/literal wrapped: the operation is the body's first element. LogIn starts
    ''' a session carried by a cookie; every other operation needs one.
    ''' </summary>
    Private Sub ServeSoap(ByVal context As HttpListenerContext, ByVal body As String)
        Dim request As New XmlDocument()
        request.LoadXml(body)
        Dim operation As XmlElement = request.DocumentElement.Item("Body", SoapNamespace).ChildNodes.OfType(Of XmlElement)().First()
        Dim session As String = context.Request.Cookies("SessionId")?.Value
        Dim result As Object = Nothing

        If operation.LocalName = "LogIn" Then
            If Not office.CheckLogin(Arg(operation, "username"), Arg(operation, "password")) Then
                Fault(context, "Invalid user name or password.")
                Return
            End If
            context.Response.AppendHeader("Set-Cookie", "SessionId=" & office.StartSession() & "; path=/")
        ElseIf Not office.HasSession(session) Then
            Fault(context, "No session: call LogIn first.")
            Return
        Else
            Select Case operation.LocalName
                Case "LogOut"
                    office.EndSession(session)
                Case "GetSessionId"
                    result = session
                Case "SubmitFilingXml"
                    result = ToXml(office.SubmitXml(Arg(operation, "document")))
                Case "SubmitFiling"
                    Dim element As XmlElement = operation.Item("Document", ServiceNamespace)
                    result = office.Submit(If(element Is Nothing, Nothing, DirectCast(DocumentSerializer.Deserialize(New XmlNodeReader(element)), Document)))
                Case "GetFilingXml", "GetFiling"
                    result = office.GetFiling(Arg(operation, "accountNumber"), Arg(operation, "packetNumber"), Arg(operation, "sequenceNumber"))
                Case "GetFilingXmlById", "GetFilingById"
                    result = office.GetFilingById(Arg(operation, "documentReceiptId"))
                Case Else
                    Fault(context, "Unknown operation " & operation.LocalName & ".")
                    Return
            End Select
            ' GetFilingXml and GetFilingXmlById answer as text what GetFiling and GetFilingById answer as objects.
            If operation.LocalName.StartsWith("GetFilingXml") Then result = ToXml(result)
        End If

        Dim answer As String = Envelope(
            Sub(writer)
                writer.WriteStartElement(operation.LocalName & "Response", ServiceNamespace)
                If TypeOf result Is ResponseDocument Then
                    AnswerSerializer.Serialize(writer, result)
                ElseIf result IsNot Nothing Then
                    writer.WriteElementString(operation.LocalName & "Result", ServiceNamespace, result)
                End If
                writer.WriteEndElement()
            End Sub)
        Reply(context, 200, "text/xml; charset=utf-8", answer)
    End Sub

    Private Function Arg(ByVal operation As XmlElement, ByVal name As String) As String
        Return operation.Item(name, ServiceNamespace)?.InnerText
    End Function

    Private Sub Fault(ByVal context As HttpListenerContext, ByVal message As String)
        Dim answer As String = Envelope(
            Sub(writer)
                writer.WriteStartElement("soap", "Fault", SoapNamespace)
                writer.WriteElementString("faultcode", "soap:Client")
                writer.WriteElementString("faultstring", message)
                ' A fault with a detail element is about the body, so the client throws SoapException.
                writer.WriteElementString("detail", "")
                writer.WriteEndElement()
            End Sub)
        Reply(context, 500, "text/xml; charset=utf-8", answer)
    End Sub

    Private Function Envelope(ByVal writeBody As Action(Of XmlWriter)) As String
        Return Write(
            Sub(writer)
                writer.WriteStartElement("soap", "Envelope", SoapNamespace)
                writer.WriteStartElement("soap", "Body", SoapNamespace)
                writeBody(writer)
                writer.WriteEndDocument()
            End Sub)
    End Function

    ''' <summary>
    ''' A string answer: the XML that XmlSerializer writes for a ResponseDocument.
    ''' </summary>
    Private Function ToXml(ByVal answer As ResponseDocument) As String
        Return Write(Sub(writer) Call New XmlSerializer(GetType(ResponseDocument)).Serialize(writer, answer))
    End Function

    Private Function Write(ByVal writeXml As Action(Of XmlWriter)) As String
        Using text As New IO.StringWriter()
            Using writer As XmlWriter = XmlWriter.Create(text, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                writeXml(writer)
            End Using
            Return text.ToString()
        End Using
    End Function

    Private Sub Reply(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal contentType As String, ByVal text As String)
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(text)
        context.Response.StatusCode = status
        context.Response.ContentType = contentType
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

End Module
