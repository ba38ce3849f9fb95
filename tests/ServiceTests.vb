Imports System.Collections.Specialized
Imports System.IO
Imports System.Web.Services.Protocols
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports NUnit.Framework
Imports ecr = UccBulkFilingServiceClient.BulkFilingService
Imports b2b = UccBulkFilingServiceClient.UCCB2B

''' <summary>
''' The calls that talk to the filing service, against the stand-in in stubs/ that tests/run.sh starts.
''' </summary>
<TestFixture>
Public Class ServiceTests

    ''' <summary>
    ''' The sample is looked up next to the test assembly, so the build must copy it there.
    ''' </summary>
    Friend Shared ReadOnly SamplePath As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "sample-filing.xml")
    Friend Const SubmitHandlerUrl As String = "http://localhost:8088/ws_v1/SubmitFilingHandler.ashx"
    Friend Const GetHandlerUrl As String = "http://localhost:8088/ws_v1/GetFilingHandler.ashx"
    ''' <summary>
    ''' The sample has two records, so a fully accepted submission gives one Accepted status for
    ''' each, in record order.
    ''' </summary>
    Private Shared ReadOnly Accepted As ecr.FileStatusValue() = {ecr.FileStatusValue.Accepted, ecr.FileStatusValue.Accepted}

    ''' <summary>
    ''' A proxy logged in as Form1 logs in, with the account the settings prefill.
    ''' </summary>
    Friend Shared Function LogIn() As ecr.SubmitFilingXmlWS
        Dim client As New ecr.SubmitFilingXmlWS() With {.CookieContainer = New Net.CookieContainer()}
        client.LogIn("tester", "secret", "")
        Return client
    End Function

    ''' <summary>
    ''' Turns the string that the Xml-named operations and the form handlers return into the proxy's
    ''' typed response.
    ''' </summary>
    Friend Shared Function Read(ByVal xml As String) As ecr.ResponseDocument
        Using reader As New StringReader(xml)
            Return DirectCast(New XmlSerializer(GetType(ecr.ResponseDocument)).Deserialize(reader), ecr.ResponseDocument)
        End Using
    End Function

    Friend Shared Function ReadSample() As ecr.Document
        Using stream As FileStream = File.OpenRead(SamplePath)
            Return DirectCast(New XmlSerializer(GetType(ecr.Document)).Deserialize(stream), ecr.Document)
        End Using
    End Function

    ''' <summary>
    ''' Gives one status per record, in record order. It throws if Record is Nothing, as in the
    ''' EmptyDocument answer.
    ''' </summary>
    Friend Shared Function Statuses(ByVal answer As ecr.ResponseDocument) As ecr.FileStatusValue()
        Return answer.Record.Select(Function(r) r.Acknowledgement.FileStatus.Status).ToArray()
    End Function

    Private Shared Function SubmitSample() As ecr.ResponseDocument
        Using client As ecr.SubmitFilingXmlWS = LogIn()
            Dim answer As String = client.SubmitFilingXml(File.ReadAllText(SamplePath))
            client.LogOut()
            Return Read(answer)
        End Using
    End Function

    ''' <summary>
    ''' Fields alternate name and value, so Form("tester", "secret", "docId", "DR1") gives uid, pwd
    ''' and docId. An odd count throws on fields(i + 1).
    ''' </summary>
    Friend Shared Function Form(ByVal user As String, ByVal password As String, ParamArray fields() As String) As NameValueCollection
        Dim data As New NameValueCollection() From {{"uid", user}, {"pwd", password}}
        For i As Integer = 0 To fields.Length - 1 Step 2
            data.Add(fields(i), fields(i + 1))
        Next
        Return data
    End Function

    <Test>
    Public Sub TestStringAcceptsBothRecordsWithImages()
        Dim answer As ecr.ResponseDocument = SubmitSample()
        Assert.AreEqual(ecr.ResponseStatusValue.OK, answer.Header.Status.Value)
        Assert.AreEqual(Accepted, Statuses(answer))
        Assert.IsTrue(answer.Record.All(Function(r) r.FileImage IsNot Nothing AndAlso r.FileImage.MIMEType.Type = ecr.MIMETypeValue.Text))
    End Sub

    <Test>
    Public Sub TestHandlerPostsTheFile()
        ' The handler logs in from the uid and pwd fields of this one post, so no LogIn call or
        ' cookie is needed.
        Dim answer As String = Form1.PostRequest(SubmitHandlerUrl, Form("tester", "secret", "xml", File.ReadAllText(SamplePath)))
        Assert.AreEqual(Accepted, Statuses(Read(answer)))
    End Sub

    <Test>
    Public Sub GetFilingByAccountPacketAndSequence()
        SubmitSample()
        Dim viaService As String
        Using client As ecr.SubmitFilingXmlWS = LogIn()
            viaService = client.GetFilingXml("1001", "5001", "2")
        End Using
        Dim viaHandler As String = Form1.PostRequest(GetHandlerUrl, Form("tester", "secret", "acctNum", "1001", "pktNum", "5001", "seqNum", "2"))
        ' The SOAP call and the form handler must return the same record for the same key.
        For Each answer As ecr.ResponseDocument In {Read(viaService), Read(viaHandler)}
            Assert.AreEqual({ecr.FileStatusValue.Accepted}, Statuses(answer))
            Assert.AreEqual("2", answer.Record(0).SeqNumber)
        Next
    End Sub

    <Test>
    Public Sub GetFilingByReceiptId()
        ' Record(0) is the filing with sequence number 1, which is why both lookups below expect
        ' SeqNumber 1.
        Dim id As String = SubmitSample().Record(0).DocumentReceiptID
        Dim viaService As String
        Using client As ecr.SubmitFilingXmlWS = LogIn()
            viaService = client.GetFilingXmlById(id)
        End Using
        Dim viaHandler As String = Form1.PostRequest(GetHandlerUrl, Form("tester", "secret", "docId", id))
        For Each answer As ecr.ResponseDocument In {Read(viaService), Read(viaHandler)}
            Assert.AreEqual({ecr.FileStatusValue.Accepted}, Statuses(answer))
            Assert.AreEqual(id, answer.Record(0).DocumentReceiptID)
            Assert.AreEqual("1", answer.Record(0).SeqNumber)
        Next
    End Sub

    <Test>
    Public Sub TestObjectSendsTheObjectGraph()
        Dim doc As b2b.Document = b2b.B2BObjectBase.FromXml(Of b2b.Document)(File.ReadAllText(SamplePath))
        Using client As ecr.SubmitFilingXmlWS = LogIn()
            ' The sample is read and rewritten by the b2b classes, so acceptance shows that their
            ' XML still parses as a filing document on the service side.
            Assert.AreEqual(Accepted, Statuses(Read(client.SubmitFilingXml(doc.ToXmlString()))))
        End Using
    End Sub

    <Test>
    Public Sub TypedSubmitReturnsTheRecords()
        Using client As ecr.SubmitFilingXmlWS = LogIn()
            ' SubmitFiling sends the proxy's Document object and gets a typed response back, so no
            ' Read step is needed.
            Dim answer As ecr.ResponseDocument = client.SubmitFiling(ReadSample())
            Assert.AreEqual(Accepted, Statuses(answer))
            Assert.AreEqual({"1", "2"}, answer.Record.Select(Function(r) r.SeqNumber).ToArray())
        End Using
    End Sub

    <Test>
    Public Sub GetFilingXmlServiceButtonShowsTheFiling()
        SubmitSample()
        Using form As New Form1()
            ' PerformClick does nothing unless the button can be selected, which needs a visible
            ' form, so the form must be shown first.
            form.Show()
            FormTests.Find(Of TextBox)(form, "clientNumTextBox").Text = "1001"
            FormTests.Find(Of TextBox)(form, "packetNumTextBox").Text = "5001"
            FormTests.Find(Of TextBox)(form, "seqNumTextbox").Text = "1"
            FormTests.Find(Of Button)(form, "GetFilingXmlServiceButton").PerformClick()
            Dim shown As String = FormTests.Find(Of TextBox)(form, "ResponseXml").Text
            Assert.AreEqual({ecr.FileStatusValue.Accepted}, Statuses(Read(shown)))
            ' FileImage sits under Record under the root, two levels deep, and Formatter indents
            ' two spaces a level. Four spaces therefore show that the box holds formatted XML, not
            ' the raw answer.
            StringAssert.Contains(vbLf & "    <FileImage>", shown)
            ' The response carries an image, so Form1 is expected to enable Show File.
            Assert.IsTrue(FormTests.Find(Of Button)(form, "ShowFileButton").Enabled)
        End Using
    End Sub

End Class

''' <summary>
''' What the service refuses, and how the program sees each refusal.
''' </summary>
<TestFixture>
Public Class ServiceErrorTests

    <Test>
    Public Sub LogInWithAWrongPasswordFails()
        Using client As New ecr.SubmitFilingXmlWS() With {.CookieContainer = New Net.CookieContainer()}
            Assert.Throws(Of SoapException)(Sub() client.LogIn("tester", "wrong", ""))
        End Using
    End Sub

    <Test>
    Public Sub ACallWithoutLogInFails()
        Using client As New ecr.SubmitFilingXmlWS() With {.CookieContainer = New Net.CookieContainer()}
            ' A fresh container holds no SessionId cookie, so the call has no session and faults.
            Assert.Throws(Of SoapException)(Sub() client.GetFilingXmlById("DR1"))
        End Using
    End Sub

    <Test>
    Public Sub TheHandlerRefusesAWrongPassword()
        ' The handler refuses with a plain-text 401. HttpWebRequest throws WebException for that
        ' status, and ex.Response still carries the status code.
        Dim ex As Net.WebException = Assert.Throws(Of Net.WebException)(
            Sub() Form1.PostRequest(ServiceTests.GetHandlerUrl, ServiceTests.Form("tester", "wrong", "docId", "DR1")))
        Assert.AreEqual(Net.HttpStatusCode.Unauthorized, DirectCast(ex.Response, Net.HttpWebResponse).StatusCode)
    End Sub

    <Test>
    Public Sub AnUnknownReceiptIdIsNotFound()
        Using client As ecr.SubmitFilingXmlWS = ServiceTests.LogIn()
            ' An unknown ID is not a fault: the answer has status OK and one IDNotFound record
            ' that echoes the ID asked for.
            Dim answer As ecr.ResponseDocument = ServiceTests.Read(client.GetFilingXmlById("no-such-id"))
            Assert.AreEqual({ecr.FileStatusValue.IDNotFound}, ServiceTests.Statuses(answer))
            Assert.AreEqual("no-such-id", answer.Record(0).DocumentReceiptID)
        End Using
    End Sub

    <Test>
    Public Sub TextThatIsNotXmlIsInvalidXml()
        Using client As ecr.SubmitFilingXmlWS = ServiceTests.LogIn()
            Dim answer As ecr.ResponseDocument = ServiceTests.Read(client.SubmitFilingXml("not a filing"))
            Assert.AreEqual(ecr.ResponseStatusValue.InvalidXML, answer.Header.Status.Value)
            ' The single error is the XML parser's message.
            Assert.AreEqual(1, answer.Header.Errors.Length)
        End Using
    End Sub

    <Test>
    Public Sub ADocumentWithNoRecordIsEmpty()
        Using client As ecr.SubmitFilingXmlWS = ServiceTests.LogIn()
            Assert.AreEqual(ecr.ResponseStatusValue.EmptyDocument, client.SubmitFiling(New ecr.Document()).Header.Status.Value)
        End Using
    End Sub

    <Test>
    Public Sub ARecordWithNoDebtorIsRejected()
        Dim doc As ecr.Document = ServiceTests.ReadSample()
        ' Only the debtors are removed, so exactly one error is expected. The second record is
        ' filed on its own and is still accepted.
        doc.Record(0).Debtors = Nothing
        Using client As ecr.SubmitFilingXmlWS = ServiceTests.LogIn()
            Dim answer As ecr.ResponseDocument = client.SubmitFiling(doc)
            Assert.AreEqual({ecr.FileStatusValue.Rejected, ecr.FileStatusValue.Accepted}, ServiceTests.Statuses(answer))
            Assert.AreEqual({"The record names no debtor."}, answer.Record(0).Acknowledgement.Errors)
        End Using
    End Sub

End Class
