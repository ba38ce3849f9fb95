Imports System.IO
Imports System.Xml.Serialization

Namespace UCCB2B

    ''' <summary>
    ''' Base of the filing objects. Each one is read and written by an XmlSerializer of its own type.
    ''' </summary>
    Public MustInherit Class B2BObjectBase

        Public Shared Function FromXml(Of T)(ByVal xml As String) As T
            Using reader As New StringReader(xml)
                Return DirectCast(New XmlSerializer(GetType(T)).Deserialize(reader), T)
            End Using
        End Function

        Public Function ToXmlString() As String
            Using writer As New StringWriter()
                Dim serializer As New XmlSerializer(Me.GetType())
                serializer.Serialize(writer, Me)
                Return writer.ToString()
            End Using
        End Function

        Public Sub WriteXmlToFile(ByVal fileName As String)
            Using stream As FileStream = File.Create(fileName)
                Dim serializer As New XmlSerializer(Me.GetType())
                serializer.Serialize(stream, Me)
            End Using
        End Sub

    End Class

    ''' <summary>
    ''' A filing file: its header, records and signature as the service's own classes hold them.
    ''' </summary>
    Public Class Document
        Inherits B2BObjectBase

        <XmlElement([Namespace]:="http://star.acois.com/ws_v1/")>
        Public Property Header As BulkFilingService.DocumentHeader

        <XmlElement("Record", [Namespace]:="http://star.acois.com/ws_v1/")>
        Public Property Record As BulkFilingService.Record()

        <XmlElement([Namespace]:="http://star.acois.com/ws_v1/")>
        Public Property FileSignature As String

    End Class

    ''' <summary>
    ''' A service response. Records is empty, not Nothing, when the response has no Record.
    ''' </summary>
    Public Class ResponseDocument
        Inherits B2BObjectBase

        <XmlElement("Record", [Namespace]:="http://uccfiling.example/ws_v1/")>
        Public Property Records As New List(Of ResponseRecord)

    End Class

    Public Class ResponseRecord

        <XmlElement([Namespace]:="http://uccfiling.example/ws_v1/")>
        Public Property FileImage As FileImage

    End Class

    Public Class FileImage

        <XmlElement([Namespace]:="http://uccfiling.example/ws_v1/")>
        Public Property MIMEType As MIMEType

        <XmlElement([Namespace]:="http://uccfiling.example/ws_v1/")>
        Public Property TextData As String

    End Class

    Public Class MIMEType

        <XmlAttribute("Type")>
        Public Property MIMETypeValue As MIMETypeValue

    End Class

End Namespace
