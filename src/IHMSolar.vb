' Shows a dialog listing four message lines in a rich text box with a close button, using built-in
' English texts unless SolarTxt.xml supplies replacements. The load handler first overwrites the
' fields from that file, then writes them to the controls.
Imports System.Xml
Public Class IHMSolar
    ''' <summary>
    ''' These are the defaults when SolarTxt.xml is absent, and TXT_Ligne5 is the button caption
    ''' rather than a text line.
    ''' </summary>
    Dim TXT_Ligne1 As String = "A new icon has been installed on your desktop."
    Dim TXT_Ligne2 As String = "This icon will allow you to make an appointment for an IXDALIN technician to call you back when you are available."
    Dim TXT_Ligne3 As String = "By clicking on this icon, you will be connected to the IXDALIN SOLAR™ request site."
    Dim TXT_Ligne4 As String = "Please follow the onsite instructions."
    Dim TXT_Ligne5 As String = "Close"

    Private Sub IHMSolar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim oXmlDoc As New XmlDocument
        ' With no resolver, external DTDs and entities in the file are not fetched.
        oXmlDoc.XmlResolver = Nothing
        ' The relative path resolves against the current directory.
        If IO.File.Exists("SolarTxt.xml") Then
            oXmlDoc.Load("SolarTxt.xml")
            ' The file is expected to look like Messages/Msg elements with NumText and Value
            ' attributes. A missing Msg or Value yields Nothing, so the chained access throws a
            ' NullReferenceException.
            TXT_Ligne1 = oXmlDoc.SelectSingleNode("Messages/Msg[@NumText='001']").Attributes.GetNamedItem("Value").InnerText
            TXT_Ligne2 = oXmlDoc.SelectSingleNode("Messages/Msg[@NumText='002']").Attributes.GetNamedItem("Value").InnerText
            TXT_Ligne3 = oXmlDoc.SelectSingleNode("Messages/Msg[@NumText='003']").Attributes.GetNamedItem("Value").InnerText
            TXT_Ligne4 = oXmlDoc.SelectSingleNode("Messages/Msg[@NumText='004']").Attributes.GetNamedItem("Value").InnerText
            TXT_Ligne5 = oXmlDoc.SelectSingleNode("Messages/Msg[@NumText='005']").Attributes.GetNamedItem("Value").InnerText
        End If

        ' Each line gets a trailing CrLf and is appended, so any designer text stays in front.
        RichTextBox1.AppendText(TXT_Ligne1)
        RichTextBox1.AppendText(ControlChars.CrLf)
        RichTextBox1.AppendText(TXT_Ligne2)
        RichTextBox1.AppendText(ControlChars.CrLf)
        RichTextBox1.AppendText(TXT_Ligne3)
        RichTextBox1.AppendText(ControlChars.CrLf)
        RichTextBox1.AppendText(TXT_Ligne4)
        RichTextBox1.AppendText(ControlChars.CrLf)

        Button1.Text = TXT_Ligne5

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
