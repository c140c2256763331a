' On load, streams an XML file node by node and writes an indented echo of its elements, comments,
' text and declaration into txtOutput. A depth counter rises at each opening tag and falls at each
' closing or empty one, and TabOutput turns it into leading tabs.
Imports System.IO
Imports System.Xml

Public Class FrmXmlReaderTest

    Private Sub FrmXmlReaderTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xmlFilename As String = "article.xml"
        Dim xmlReaderSettings As New XmlReaderSettings
        Dim xmlReader As XmlReader = XmlReader.Create(xmlFilename, xmlReaderSettings)
        Dim Tabs As Integer
        ' Starting at -1 puts the root element at depth 0, with no tabs.
        Tabs = -1
        While xmlReader.Read
            Select Case xmlReader.NodeType
                Case XmlNodeType.Element
                    Tabs = Tabs + 1
                    TabOutput(Tabs)
                    txtOutput.Text = txtOutput.Text & "<" & xmlReader.Name & ">" & vbNewLine
                    ' Empty elements such as <br/> yield no EndElement node, so the depth is
                    ' undone here.
                    If xmlReader.IsEmptyElement Then
                        Tabs = Tabs - 1
                    End If
                Case XmlNodeType.Comment
                    TabOutput(Tabs)
                    txtOutput.Text = txtOutput.Text & "<!--" & xmlReader.Value & "-->" & vbNewLine
                Case XmlNodeType.Text
                    TabOutput(Tabs)
                    txtOutput.Text = txtOutput.Text & vbTab & xmlReader.Value & vbNewLine
                Case XmlNodeType.XmlDeclaration
                    TabOutput(Tabs)
                    txtOutput.Text = txtOutput.Text & "<?" & xmlReader.Name & " " & xmlReader.Value & "?>" & vbNewLine
                Case XmlNodeType.EndElement
                    TabOutput(Tabs)
                    txtOutput.Text = txtOutput.Text & "</" & xmlReader.Name & ">" & vbNewLine
                    ' Lowered after printing so a closing tag lines up with its opening tag.
                    Tabs = Tabs - 1
            End Select
        End While
        xmlReader.Close()

    End Sub
    Private Sub TabOutput(ByVal number As Integer)
        ' For 0 or -1, such as a declaration before the root, the loop runs zero times.
        For x As Integer = 1 To number
            txtOutput.Text = txtOutput.Text & vbTab
        Next
    End Sub

End Class
