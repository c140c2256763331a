Imports BinaryTreeLibrary

' Inserts values into a tree of TreeNodes and prints them back in order; a repeated value is dropped.
Module BinaryTreeExample

    Sub Main()
        Dim values() As Integer = {49, 28, 83, 18, 40, 71, 97, 28, 11, 44}
        Dim root As New TreeNode(values(0))
        For Each value As Integer In values.Skip(1)
            root.Insert(value)
        Next

        Console.WriteLine("Inserted: " & String.Join(" ", values))
        Console.Write("In order:")
        InOrder(root)
        Console.WriteLine()
    End Sub

    ' left subtree, the node, then the right subtree
    Private Sub InOrder(ByVal node As TreeNode)
        If node IsNot Nothing Then
            InOrder(node.LeftNode)
            Console.Write(" " & node.Data)
            InOrder(node.RightNode)
        End If
    End Sub

End Module
