Imports System.Xml
Public Class FrmXmlDom

    ''' <summary>
    ''' Root node labelled with the file name, and the document's top-level nodes hang beneath it.
    ''' </summary>
    Dim tree As System.Windows.Forms.TreeNode

    Private Sub FrmXmlDom_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim settings As New XmlReaderSettings()
        ' Without this, whitespace between tags would reach Case Else and show up as extra
        ' "Whitespace" leaves.
        settings.IgnoreWhitespace = True
        Dim reader As XmlReader = XmlReader.Create("letter.xml", settings)

        tree = New System.Windows.Forms.TreeNode
        tree.Text = "letter.xml"
        treeXml.Nodes.Add(tree)
        BuildTree(reader, tree)
        reader.Close()

    End Sub

    ''' <summary>
    ''' Reads the document once, keeping treeNode as the current branch: an element is added and
    ''' becomes the branch, its end tag climbs back to Parent, and anything else becomes a leaf, so
    ''' &lt;a&gt;&lt;b&gt;hi&lt;/b&gt;&lt;/a&gt; nests as a, b, hi.
    ''' </summary>
    Private Sub BuildTree(ByVal reader As XmlReader, ByVal treeNode As System.Windows.Forms.TreeNode)

        Dim childNode As New TreeNode()

        While reader.Read()

            Select Case reader.NodeType

                Case XmlNodeType.Text
                    childNode.Text = reader.Value
                    treeNode.Nodes.Add(childNode)
                    Exit Select

                Case XmlNodeType.EndElement
                    treeNode = treeNode.Parent
                    Exit Select

                Case XmlNodeType.Element
                    childNode.Text = reader.Name
                    treeNode.Nodes.Add(childNode)
                    ' An empty element has no EndElement, so it must not become the current
                    ' branch.
                    If Not reader.IsEmptyElement Then
                        treeNode = childNode
                    End If
                    Exit Select

                Case Else
                    ' Other node kinds, such as comments or the XML declaration, appear as leaves
                    ' labelled with their node type name.
                    childNode.Text = reader.NodeType.ToString()
                    treeNode.Nodes.Add(childNode)
                    Exit Select

            End Select
            ' A fresh node is made each pass, since a TreeNode can sit in only one place in a
            ' tree.
            childNode = New TreeNode()
        End While

        ' The tree is expanded only after the whole document has been read.
        treeXml.ExpandAll()
        treeXml.Refresh()

    End Sub

End Class
