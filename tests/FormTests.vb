Imports System.Windows.Forms
Imports NUnit.Framework

<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Form1 as the program creates it: its start, the response box and the label beside it.
''' </summary>
<TestFixture>
Public Class FormTests

    ''' <summary>
    ''' Searches child controls at every depth; Single throws when the name matches no control or
    ''' more than one, so a renamed or duplicated control fails the test here rather than later.
    ''' </summary>
    Friend Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Test>
    Public Sub StartPrefillsTheLoginFromSettings()
        Using form As New Form1()
            Assert.AreEqual("SOS BulkFiling Service Tester", form.Text)
            Assert.AreEqual("tester", Find(Of TextBox)(form, "userNameTextBox").Text)
            Assert.AreEqual("secret", Find(Of TextBox)(form, "passwordTextBox").Text)
        End Using
    End Sub

    <Test>
    Public Sub FormatXmlIndentsOneElementALineAndRejectsText()
        Using box As New TextBox() With {.Multiline = True}
            Formatter.FormatXml("<a><b>1</b><c /></a>", box)
            ' XDocument indents two spaces a level, so b and c get two. Dropping carriage returns
            ' before splitting on line feeds lets the comparison hold whatever newline the writer
            ' puts between lines.
            Assert.AreEqual({"<a>", "  <b>1</b>", "  <c />", "</a>"}, box.Text.Replace(vbCr, "").Split(CChar(vbLf)))
            Assert.Throws(Of Xml.XmlException)(Sub() Formatter.FormatXml("Invalid user name or password.", box))
        End Using
    End Sub

    <Test>
    Public Sub ResponseSizeShowsTheLengthOfTheShownText()
        Using form As New Form1()
            Dim response As TextBox = Find(Of TextBox)(form, "ResponseXml")
            Formatter.FormatXml("<ResponseDocument><Header /></ResponseDocument>", response)
            ' The test sets only the box's text, so it passes only if Form1 updates the label
            ' whenever that text changes.
            Assert.AreEqual(response.Text.Length.ToString(), Find(Of Label)(form, "responseSizeLabel").Text)
        End Using
    End Sub

End Class
