''' <summary>
''' Shows a service response in a text box. Text that is not XML makes FormatXml throw, and the
''' calling handler's Catch reports it.
''' </summary>
Public Class Formatter

    ''' <summary>
    ''' Writes the XML indented, one element a line, into the box.
    ''' </summary>
    Public Shared Sub FormatXml(ByVal xml As String, ByVal box As TextBox)
        box.Text = System.Xml.Linq.XDocument.Parse(xml).ToString()
    End Sub

End Class
