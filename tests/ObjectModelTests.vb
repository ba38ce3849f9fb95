Imports System.IO
Imports System.Xml.Serialization
Imports NUnit.Framework
Imports ecr = UccBulkFilingServiceClient.BulkFilingService
Imports b2b = UccBulkFilingServiceClient.UCCB2B

''' <summary>
''' UCCB2B as Form1 uses it: Show File reads the shown response, the object graph writes a filing back.
''' </summary>
<TestFixture>
Public Class ObjectModelTests

    ''' <summary>
    ''' The XML that the service writes for a response whose records carry these images.
    ''' </summary>
    Private Shared Function ResponseText(ParamArray images() As ecr.FileImage) As String
        ' Each image becomes one record with sequence number 1, and a Nothing image gives a record
        ' with no FileImage. With no images, Record is an empty array and the serializer writes no
        ' Record element.
        Dim answer As New ecr.ResponseDocument With {.Header = New ecr.ResponseDocumentHeader With {.PacketNum = "7"},
            .Record = images.Select(Function(image) New ecr.ResponseRecord With {.SeqNumber = "1", .FileImage = image}).ToArray()}
        Using writer As New StringWriter()
            Call New XmlSerializer(GetType(ecr.ResponseDocument)).Serialize(writer, answer)
            Return writer.ToString()
        End Using
    End Function

    ''' <summary>
    ''' The expected file name follows the MIME type: Text gives ucc.txt and PDF gives ucc.pdf.
    ''' </summary>
    <TestCase(ecr.MIMETypeValue.Text, "ucc.txt")>
    <TestCase(ecr.MIMETypeValue.PDF, "ucc.pdf")>
    Public Sub ShowFileWritesTheFirstRecordsImage(ByVal type As ecr.MIMETypeValue, ByVal fileName As String)
        Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes("Acknowledgement image " & fileName)
        Dim image As New ecr.FileImage With {.MIMEType = New ecr.MIMEType With {.Type = type}, .TextData = Convert.ToBase64String(bytes)}
        ' The second record has no image, so the test also shows that only the first record's
        ' image is used.
        Dim msg As b2b.ResponseDocument = b2b.B2BObjectBase.FromXml(Of b2b.ResponseDocument)(ResponseText(image, Nothing))
        Using form As New Form1()
            Dim path As String = form.ExtractFile(msg.Records(0).FileImage)
            Assert.AreEqual(fileName, IO.Path.GetFileName(path))
            ' The file must hold the decoded bytes, not the base64 text that TextData carries.
            Assert.AreEqual(bytes, File.ReadAllBytes(path))
        End Using
    End Sub

    <Test>
    Public Sub AResponseWithNoRecordHasNoRecords()
        ' With no Record element the serializer never adds to Records, so the list created by the
        ' property's initializer survives and Count is 0 rather than a null reference.
        Assert.AreEqual(0, b2b.B2BObjectBase.FromXml(Of b2b.ResponseDocument)(ResponseText()).Records.Count)
    End Sub

    <Test>
    Public Sub ObjectGraphWritesTheFilingBack()
        Dim doc As b2b.Document = b2b.B2BObjectBase.FromXml(Of b2b.Document)(File.ReadAllText(ServiceTests.SamplePath))
        Dim back As ecr.Document
        Using reader As New StringReader(doc.ToXmlString())
            ' Reading b2b output with the proxy's own Document type passes only if both write the
            ' same root element and namespaces.
            back = DirectCast(New XmlSerializer(GetType(ecr.Document)).Deserialize(reader), ecr.Document)
        End Using
        ' These values come from sample-filing.xml: packet 5001, two records numbered 1 and 2, and
        ' a second record whose first debtor is an individual named Smith.
        Assert.AreEqual("5001", back.Header.PacketNum)
        Assert.AreEqual({"1", "2"}, back.Record.Select(Function(r) r.SeqNumber).ToArray())
        Assert.AreEqual("Smith", DirectCast(back.Record(1).Debtors(0).Names.Item, ecr.IndividualName).LastName)
    End Sub

End Class
