Imports System.IO
Imports ecr = UccBulkFilingServiceClient.BulkFilingService
Imports b2b = UccBulkFilingServiceClient.UCCB2B
Imports System.Xml.Serialization


Public Class Form1

    Public Shared Function PostRequest(ByVal url As String, ByVal postdata As System.Collections.Specialized.NameValueCollection) As String
        ' WebRequest.GetResponse throws a WebException for an error status. The message box in the
        ' calling handler then shows it instead of any response body.
        Dim request As Net.WebRequest = Net.WebRequest.Create(url)
        request.Method = "POST"

        ' create the form values
        Dim strPostData As New System.Text.StringBuilder()
        ' Keys lists each distinct key once. A key added twice is sent once, and its values are
        ' joined with commas, e.g. "a,b".
        For Each _key As Object In postdata.Keys
            If strPostData.Length > 0 Then
                strPostData.Append("&")
            End If
            ' Only values are URL-encoded. Keys are written as given, so they must stay plain
            ' field names such as uid or pwd.
            strPostData.Append(_key)
            strPostData.Append("=")
            ' WebUtility.UrlEncode turns a space into '+' and '&' into %26, e.g. "a b&c" becomes
            ' "a+b%26c".
            strPostData.Append(Net.WebUtility.UrlEncode(postdata(_key)))
        Next

        ' convert to byte array
        Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(strPostData.ToString())

        ' set the content type
        request.ContentType = "application/x-www-form-urlencoded"

        ' set the request content length
        request.ContentLength = buffer.Length

        ' write the request stream
        Using reqStream As IO.Stream = request.GetRequestStream()
            ' ContentLength was set from the UTF-8 byte count, not the character count, and the
            ' bytes written here must match it. Non-ASCII text takes more bytes than characters.
            reqStream.Write(buffer, 0, buffer.Length)
        End Using

        ' get the response
        Dim response As Net.WebResponse = request.GetResponse()

        ' display the response content
        Using resStream As New IO.StreamReader(response.GetResponseStream)

            Return resStream.ReadToEnd()

        End Using

    End Function


    ''' <summary>
    ''' The decoded bytes always go to one fixed temp name, "ucc" plus the extension, so each
    ''' extraction overwrites the previous file of the same type. Nothing is returned when the write
    ''' fails, so that no earlier file is opened in its place.
    ''' </summary>
    Function ExtractFile(ByVal image As UCCB2B.FileImage)

        Dim filename As String, file As IO.FileInfo, BitsInanArray As Byte()
        Dim format As String

        Select Case (image.MIMEType.MIMETypeValue)
            Case b2b.MIMETypeValue.PDF
                format = ".pdf"
            Case b2b.MIMETypeValue.Excel
                format = ".xls"
            Case b2b.MIMETypeValue.Text
                format = ".txt"
            Case b2b.MIMETypeValue.Word
                format = ".doc"
            Case Else
                ' For any other value, the enum member name becomes the extension.
                format = "." & image.MIMEType.MIMETypeValue.ToString
        End Select


        ' Gets a temp file to store image in.
        filename = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "ucc" & format)
        file = New System.IO.FileInfo(filename)

        Try
            ' If the previous file is still open in a viewer, Delete throws an IOException. That
            ' exception is reported by the Catch below.
            If file.Exists Then file.Delete()
            ' Text that is not valid Base64 raises a FormatException. That exception is not an
            ' IOException, so it leaves this method.
            BitsInanArray = System.Convert.FromBase64String(image.TextData)
            ' Convert the textData to bytes and send it to the File Stream to go to File
            Using writeStream As IO.Stream = file.Open(FileMode.Create)
                writeStream.Write(BitsInanArray, 0, BitsInanArray.Length)
            End Using
            BitsInanArray = Nothing

        Catch exp As System.IO.IOException
            MessageBox.Show(exp.Message)
            Return Nothing
        End Try
        Return filename

    End Function

    ''' <summary>
    ''' This parses the formatted text from the response box, not the raw response. Only the first
    ''' record is examined.
    ''' </summary>
    Public Sub ExtractAndDisplayFileFromResponse()

        Dim msg As UCCB2B.ResponseDocument = UCCB2B.B2BObjectBase.FromXml(Of UCCB2B.ResponseDocument)(ResponseXml.Text)
        If msg.Records.Count > 0 Then

            Dim sr As UCCB2B.ResponseRecord = msg.Records(0)
            If Not sr.FileImage Is Nothing Then
                Dim filePath As String = ExtractFile(sr.FileImage)
                If filePath IsNot Nothing Then OpenFile(filePath)
            End If
            sr = Nothing

        End If
    End Sub
    ''' <summary>
    ''' Opens a file in the application registered for its type. Mono on Linux does not hand a bare
    ''' document path to the desktop's opener, so there the path goes to xdg-open, in double quotes
    ''' so that Mono's argument splitting keeps spaces and backslashes.
    ''' </summary>
    Private Shared Sub OpenFile(ByVal filePath As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Diagnostics.Process.Start("xdg-open", """" & filePath & """")
        Else
            ' A bare file path opens in whatever application is registered for its extension.
            Diagnostics.Process.Start(filePath)
        End If
    End Sub
    Private Sub TestHandlerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestHandlerButton.Click
        Try

            Using file As New OpenFileDialog()
                file.Filter = "Xml|*.xml"
                If file.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    ' read the document
                    Dim doc As New Xml.XmlDocument
                    doc.Load(file.FileName)

                    ' Get start time
                    Dim startTime As DateTime = Date.Now

                    ' build post data
                    Dim postData As New Collections.Specialized.NameValueCollection()
                    ' These field names are what the handler URL receives. Renaming them changes
                    ' the request.
                    postData.Add("uid", Me.userNameTextBox.Text)
                    postData.Add("pwd", Me.passwordTextBox.Text)
                    postData.Add("xml", doc.OuterXml)

                    ' Call the handler                   
                    Dim response As String = PostRequest(My.Settings.UccBulkFilingSubmitFilingHandlerUrl, postData)

                    ' Get end time
                    Me.ShowDuration(startTime)

                    Formatter.FormatXml(response, Me.ResponseXml)

                End If
            End Using

        Catch ex As Exception

            MessageBox.Show(ex.ToString)
            Me.ShowFileButton.Enabled = False

        End Try

        ' This recomputes the button state from whatever text is still shown. After a failure, the
        ' button follows the previous response, not the disable in the Catch.
        Me.ToggleShowFile()

    End Sub

    Private Sub TestServiceXmlButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestServiceXmlButton.Click

        Try
            Using openDialog As New OpenFileDialog()
                openDialog.Filter = "Xml|*.xml"
                If openDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    Dim xmlTextDocument As String, _response As String

                    Using fs As FileStream = File.OpenRead(openDialog.FileName)
                        Using sr As New StreamReader(fs)
                            xmlTextDocument = sr.ReadToEnd
                        End Using
                    End Using

                    ' Submit the filing
                    Using client As New ecr.SubmitFilingXmlWS()
                        ' Set the CookieContainer 
                        client.CookieContainer = New Net.CookieContainer()
                        ' The CookieContainer must be set before LogIn. Otherwise the session
                        ' cookie from LogIn is not sent with the later calls.
                        client.LogIn(Me.userNameTextBox.Text, Me.passwordTextBox.Text, "")

                        ' Get start time
                        Dim startTime As DateTime = Date.Now
                        ' The timer starts after LogIn, so the reported duration covers only the
                        ' submit call.
                        _response = client.SubmitFilingXml(xmlTextDocument)
                        Me.ShowDuration(startTime)

                        ' This line is not reached if the submit throws. The Using block still
                        ' disposes the client.
                        client.LogOut()
                    End Using

                    ' Format and display the response
                    Formatter.FormatXml(_response, Me.ResponseXml)

                End If
            End Using

        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try

        Me.ToggleShowFile()
    End Sub

    ''' <summary>
    ''' This sends the deserialized object rather than a string. The typed response is serialized
    ''' back to XML for display.
    ''' </summary>
    Private Sub TestServiceWithObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestServiceWithObject.Click
        Try
            ' Choose the xml file
            Using openDialog As New OpenFileDialog()
                openDialog.Filter = "Xml|*.xml"
                If openDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    ' Open the filing file
                    Dim d As ecr.Document

                    Dim x As New Xml.Serialization.XmlSerializer(GetType(ecr.Document))
                    Using fs As FileStream = File.OpenRead(openDialog.FileName)
                        d = DirectCast(x.Deserialize(fs), ecr.Document)
                    End Using

                    ' check the doc
                    MessageBox.Show(d.Header.PacketNum)

                    ' submit te filing
                    Dim response As ecr.ResponseDocument

                    Using ws As New ecr.SubmitFilingXmlWS
                        ws.CookieContainer = New Net.CookieContainer()
                        ws.LogIn(Me.userNameTextBox.Text, Me.passwordTextBox.Text, "")

                        ' call the service method
                        response = ws.SubmitFiling(d)
                        ws.LogOut()
                    End Using

                    ' serialize
                    Dim serializer = New XmlSerializer(GetType(ecr.ResponseDocument))
                    Using ms = New MemoryStream()
                        serializer.Serialize(ms, response)

                        ' Serialize leaves the position at the end of the stream. Without
                        ' rewinding, ReadToEnd would return an empty string.
                        ms.Seek(0, SeekOrigin.Begin)
                        Using sr = New StreamReader(ms)
                            Formatter.FormatXml(sr.ReadToEnd, Me.ResponseXml)
                        End Using

                    End Using


                End If
            End Using

        Catch ex As Exception

            MessageBox.Show(ex.ToString)
            Me.ShowFileButton.Enabled = False

        End Try
        ' toggle
        Me.ToggleShowFile()

    End Sub

    ''' <summary>
    ''' This round-trips the file through UCCB2B.Document. The display and the saved file show what
    ''' the serializer emits, not the original file.
    ''' </summary>
    Private Sub TestObjectGraphButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestObjectGraphButton.Click

        Using openDialog As New OpenFileDialog()
            openDialog.Filter = "Xml|*.xml"
            If openDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim doc As UCCB2B.Document

                Dim x As New Xml.Serialization.XmlSerializer(GetType(UCCB2B.Document))
                Using fs As FileStream = File.OpenRead(openDialog.FileName)
                    doc = DirectCast(x.Deserialize(fs), UCCB2B.Document)
                End Using

                ' Redisplay the doc
                Formatter.FormatXml(doc.ToXmlString, Me.ResponseXml)

                ' send this file to the saved file
                Dim newFile As String = "c:\output.xml"
                doc.WriteXmlToFile(newFile)
                OpenFile(newFile)

            End If

        End Using

        ToggleShowFile()

    End Sub

    ''' <summary>
    ''' XmlSerializer ignores elements the class does not map. The service therefore receives the
    ''' re-serialized object graph, which can differ from the file's text.
    ''' </summary>
    Private Sub ServiceWithObjectGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestServiceObjectButton.Click
        '
        ' This reads the document as a serialized object and submits it to the service as xml
        '

        Try
            ' Choose the xml file
            Using openDialog As New OpenFileDialog()
                openDialog.Filter = "Xml|*.xml"

                If openDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    ' Open the filing file
                    Dim doc As b2b.Document
                    Dim fileXml As String

                    Dim x As New XmlSerializer(GetType(b2b.Document))
                    Using fs As FileStream = File.OpenRead(openDialog.FileName)
                        doc = DirectCast(x.Deserialize(fs), b2b.Document)
                    End Using

                    ' submit te filing using the xml of the object graph as the parameter

                    Using ws As New ecr.SubmitFilingXmlWS
                        ws.CookieContainer = New Net.CookieContainer()

                        ' Login 
                        ws.LogIn(Me.userNameTextBox.Text, Me.passwordTextBox.Text, "")

                        ' Get the Start Time
                        Dim startTime As DateTime = Date.Now

                        ' call the service method, passing in the xml of the object graph
                        fileXml = ws.SubmitFilingXml(doc.ToXmlString)

                        ' Get End time and show Duration if Needed
                        Me.ShowDuration(startTime)

                        ws.LogOut()
                    End Using

                    ' display the Xml Response
                    Formatter.FormatXml(fileXml, Me.ResponseXml)

                End If
                ' This call sits inside the Try, so an exception leaves the Show File button as it
                ' was.
                Me.ToggleShowFile()

            End Using

        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try

    End Sub

    Private Sub GetFilingXmlServiceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFilingXmlServiceButton.Click

        ' This get a filing, based on clientnumber, packetnumber, sequencenumber.  You should already  have these values.

        Try
            Dim fileXml As String

            Using client As New ecr.SubmitFilingXmlWS()
                ' Set the CookieContainer 
                client.CookieContainer = New Net.CookieContainer()
                ' The text boxes are passed unchecked. An empty box is sent as an empty string.
                client.LogIn(Me.userNameTextBox.Text, Me.passwordTextBox.Text, "")

                ' Get start time
                Dim _startTime As DateTime = Date.Now

                ' Call the method
                fileXml = client.GetFilingXml(Me.clientNumTextBox.Text, Me.packetNumTextBox.Text, Me.seqNumTextbox.Text)

                ' Show the duration/ its optional
                Me.ShowDuration(_startTime)

                client.LogOut()
            End Using

            ' Format and display the response
            Formatter.FormatXml(fileXml, Me.ResponseXml)

        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try
        Me.ToggleShowFile()

    End Sub

    Private Sub GetFilingByIdServiceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFilingByIdServiceButton.Click
        '
        ' Gets the filing based on the docreceiptID
        '
        Try

            Dim fileXml As String

            Using client As New ecr.SubmitFilingXmlWS()

                client.CookieContainer = New Net.CookieContainer()
                client.LogIn(Me.userNameTextBox.Text, Me.passwordTextBox.Text, "")

                ' Get start time
                Dim startTime As DateTime = Date.Now
                fileXml = client.GetFilingXmlById(Me.docReceiptIDTextBox.Text)
                Me.ShowDuration(startTime)

                client.LogOut()
            End Using

            ' Format and display the response
            Formatter.FormatXml(fileXml, Me.ResponseXml)

        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try

        Me.ToggleShowFile()

    End Sub

    Private Sub GetFilingHandlerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFilingHandlerButton.Click

        ' The handler receives the credentials with each request. Timing starts before the post,
        ' so it covers the whole round trip.
        Try
            ' Get start time
            Dim startTime As DateTime = Date.Now

            ' get the postdata
            ' build post data
            Dim postData As New Collections.Specialized.NameValueCollection()
            postData.Add("uid", Me.userNameTextBox.Text)
            postData.Add("pwd", Me.passwordTextBox.Text)
            postData.Add("acctNum", Me.clientNumTextBox.Text)
            postData.Add("pktNum", Me.packetNumTextBox.Text)
            postData.Add("seqNum", Me.seqNumTextbox.Text)

            ' Call the method
            Dim response As String = PostRequest(My.Settings.UccBulkFilingGetFilingHandlerUrl, postData)

            Me.ShowDuration(startTime)

            Formatter.FormatXml(response, Me.ResponseXml)

        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try

        Me.ToggleShowFile()

    End Sub

    Private Sub GetFilingByIdHandlerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFilingByIdHandlerButton.Click

        Try
            ' Get start time
            Dim startTime As DateTime = Date.Now

            ' get the postdata
            ' build post data
            Dim postData As New Collections.Specialized.NameValueCollection()
            postData.Add("uid", Me.userNameTextBox.Text)
            postData.Add("pwd", Me.passwordTextBox.Text)
            postData.Add("docId", Me.docReceiptIDTextBox.Text)

            ' This uses the same URL as the account/packet/sequence lookup. Only the field names
            ' sent (docId here, acctNum, pktNum and seqNum there) tell the two requests apart.
            Dim response As String = PostRequest(My.Settings.UccBulkFilingGetFilingHandlerUrl, postData)
            Me.ShowDuration(startTime)
            Formatter.FormatXml(response, Me.ResponseXml)

        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try

        Me.ToggleShowFile()

    End Sub

    Private Sub ShowFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowFileButton.Click
        Me.ExtractAndDisplayFileFromResponse()
    End Sub

    Private Sub ResponseXml_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResponseXml.TextChanged
        ' Length counts the characters of the formatted text, not the bytes received.
        Me.responseSizeLabel.Text = Me.ResponseXml.Text.Length
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.userNameTextBox.Text = My.Settings.DefaultUser
        ' The login boxes are prefilled from settings. Edits made in the form are not saved back.
        Me.passwordTextBox.Text = My.Settings.DefaultPassword

    End Sub

    ' create a method to show the elapsed time (in seconds)
    Private Sub ShowDuration(ByVal startTime As DateTime)
        If Me.ShowDurationCheckBox.Checked Then
            ' The elapsed seconds are shown as an unrounded number, e.g. 1.2345678.
            MessageBox.Show(Date.Now.Subtract(startTime).TotalSeconds.ToString)
        End If
    End Sub
    ' toggle the enabled property of the Show File button
    Private Sub ToggleShowFile()

        ' This is a plain substring test on the displayed text, so any occurrence of "FileImage"
        ' enables the button. Only the first record's FileImage is opened, so an enabled button
        ' does not mean that record has one.
        If Me.ResponseXml.Text.Contains("FileImage") Then
            Me.ShowFileButton.Enabled = True
        Else
            Me.ShowFileButton.Enabled = False
        End If
    End Sub
End Class
