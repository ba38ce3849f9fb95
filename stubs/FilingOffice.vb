' Stand-in for the filing office's bulk-filing service: the rules it applies to filings and the
' filings it accepted, kept in memory. It is not the filing office's code.
Imports System.Text
Imports System.Xml.Serialization
Imports UccBulkFilingServiceClient.BulkFilingService

''' <summary>
''' One account, its sessions, and the accepted filings by client account, packet and sequence
''' number and by document receipt ID.
''' </summary>
Public Class FilingOffice

    Private ReadOnly userName As String
    Private ReadOnly password As String
    Private ReadOnly sessions As New HashSet(Of String)
    Private ReadOnly byKey As New Dictionary(Of String, ResponseRecord)
    Private ReadOnly byId As New Dictionary(Of String, ResponseRecord)
    Private lastNumber As Integer

    Public Sub New(ByVal userName As String, ByVal password As String)
        Me.userName = userName
        Me.password = password
    End Sub

    Public Function CheckLogin(ByVal user As String, ByVal pwd As String) As Boolean
        Return user = Me.userName AndAlso pwd = Me.password
    End Function

    Public Function StartSession() As String
        Dim id As String = Guid.NewGuid().ToString("N")
        Me.sessions.Add(id)
        Return id
    End Function

    Public Function HasSession(ByVal id As String) As Boolean
        Return id IsNot Nothing AndAlso Me.sessions.Contains(id)
    End Function

    Public Sub EndSession(ByVal id As String)
        Me.sessions.Remove(id)
    End Sub

    ''' <summary>
    ''' A filing given as text: text that is not a filing document is answered InvalidXML with the
    ''' parser's message.
    ''' </summary>
    Public Function SubmitXml(ByVal xml As String) As ResponseDocument
        Dim doc As Document
        Try
            Using reader As New IO.StringReader(xml)
                doc = DirectCast(New XmlSerializer(GetType(Document)).Deserialize(reader), Document)
            End Using
        Catch ex As InvalidOperationException
            Return Me.Answer(Nothing, ResponseStatusValue.InvalidXML, If(ex.InnerException, ex).Message)
        End Try
        Return Me.Submit(doc)
    End Function

    Public Function Submit(ByVal doc As Document) As ResponseDocument
        Dim packet As String = doc?.Header?.PacketNum
        If doc?.Record Is Nothing OrElse doc.Record.Length = 0 Then
            Return Me.Answer(packet, ResponseStatusValue.EmptyDocument, "The document holds no Record.")
        End If
        Dim answer As ResponseDocument = Me.Answer(packet, ResponseStatusValue.OK)
        answer.Record = doc.Record.Select(Function(r) Me.File(r, packet, doc.Header?.Filer)).ToArray()
        Return answer
    End Function

    Public Function GetFiling(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String) As ResponseDocument
        Dim found As ResponseRecord = Nothing
        If Not Me.byKey.TryGetValue(Key(accountNumber, packetNumber, sequenceNumber), found) Then
            found = NotFound()
            found.PacketNumber = packetNumber
            found.SeqNumber = sequenceNumber
        End If
        Dim answer As ResponseDocument = Me.Answer(packetNumber, ResponseStatusValue.OK)
        answer.Record = {found}
        Return answer
    End Function

    Public Function GetFilingById(ByVal documentReceiptId As String) As ResponseDocument
        Dim found As ResponseRecord = Nothing
        If Not Me.byId.TryGetValue(If(documentReceiptId, ""), found) Then
            found = NotFound()
            found.DocumentReceiptID = documentReceiptId
        End If
        Dim answer As ResponseDocument = Me.Answer(found.PacketNumber, ResponseStatusValue.OK)
        answer.Record = {found}
        Return answer
    End Function

    ''' <summary>
    ''' Files one record: it needs a sequence number, a debtor and a secured party, else it is
    ''' rejected with one error for each thing missing.
    ''' </summary>
    Private Function File(ByVal r As Record, ByVal packet As String, ByVal filer As Filer) As ResponseRecord
        Dim errors As New List(Of String)
        If String.IsNullOrEmpty(r.SeqNumber) Then errors.Add("The record has no SeqNumber.")
        If r.Debtors Is Nothing OrElse r.Debtors.Length = 0 Then errors.Add("The record names no debtor.")
        If r.Secured Is Nothing OrElse r.Secured.Length = 0 Then errors.Add("The record names no secured party.")

        Dim ack As New Acknowledgement With {.FileStatus = New FileStatus With {.Status = FileStatusValue.Rejected}}
        Dim result As New ResponseRecord With {.PacketNumber = packet, .SeqNumber = r.SeqNumber, .SubmitterRef = r.SubmitterRef, .Acknowledgement = ack}
        If errors.Count > 0 Then
            ack.Errors = errors.ToArray()
            Return result
        End If

        Me.lastNumber += 1
        Dim filed As Date = Date.Now
        result.DocumentReceiptID = "DR" & filed.ToString("yyyyMMdd") & Me.lastNumber.ToString("000000")
        ack.FileStatus.Status = FileStatusValue.Accepted
        ack.FileNumber = filed.ToString("yyyy") & Me.lastNumber.ToString("0000000")
        ack.FileDate = filed.ToString("MM/dd/yyyy")
        ack.FileTime = filed.ToString("HH:mm:ss")
        ack.FeeAmount = "10.00"
        ack.FilingOffice = "Stand-in filing office"
        ack.FilingType = If(r.AltFilingType Is Nothing, "UCC", r.AltFilingType.AltType.ToString())
        If filer IsNot Nothing AndAlso filer.ReturnAckImage = "Yes" Then
            Dim image As String = AckText(r, ack)
            result.FileImage = New FileImage With {.MIMEType = New MIMEType With {.Type = MIMETypeValue.Text}, .TextData = Convert.ToBase64String(Encoding.UTF8.GetBytes(image))}
        End If
        Me.byKey(Key(filer?.ClientAccountNum, packet, r.SeqNumber)) = result
        Me.byId(result.DocumentReceiptID) = result
        Return result
    End Function

    Private Shared Function AckText(ByVal r As Record, ByVal ack As Acknowledgement) As String
        Dim text As New StringBuilder()
        text.AppendLine("Acknowledgement of filing")
        text.AppendLine("File number: " & ack.FileNumber)
        text.AppendLine("Filed: " & ack.FileDate & " " & ack.FileTime)
        For Each debtor As DebtorName In r.Debtors
            text.AppendLine("Debtor: " & NameText(debtor.Names))
        Next
        For Each secured As UCCName In r.Secured
            text.AppendLine("Secured party: " & NameText(secured.Names))
        Next
        Return text.ToString()
    End Function

    Private Shared Function NameText(ByVal names As Names) As String
        Dim person As IndividualName = TryCast(names?.Item, IndividualName)
        If person Is Nothing Then Return CStr(names?.Item)
        Return String.Join(" ", {person.FirstName, person.MiddleName, person.LastName, person.Suffix}.Where(Function(part) Not String.IsNullOrEmpty(part)))
    End Function

    Private Shared Function Key(ByVal accountNumber As String, ByVal packetNumber As String, ByVal sequenceNumber As String) As String
        Return accountNumber & "|" & packetNumber & "|" & sequenceNumber
    End Function

    Private Shared Function NotFound() As ResponseRecord
        Return New ResponseRecord With {.Acknowledgement = New Acknowledgement With {.FileStatus = New FileStatus With {.Status = FileStatusValue.IDNotFound}}}
    End Function

    Private Function Answer(ByVal packet As String, ByVal status As ResponseStatusValue, ParamArray errors() As String) As ResponseDocument
        Dim header As New ResponseDocumentHeader With {.[Date] = Date.Now, .PacketNum = packet, .Status = New ResponseStatus With {.Value = status}}
        If errors.Length > 0 Then header.Errors = errors
        Return New ResponseDocument With {.Header = header}
    End Function

End Class
