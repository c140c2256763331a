''' <summary>
''' Every value in LeftNode's subtree is smaller than Data and every value in RightNode's
''' subtree is larger; Insert keeps this rule.
''' </summary>
Public Class TreeNode
    Private leftNodeValue As TreeNode
    Private dataValue As Integer
    Private rightNodeValue As TreeNode

    'constructor initializes Data and makes this a leaf Node
    Public Sub New(ByVal nodeData As Integer)
        dataValue = nodeData
        leftNodeValue = Nothing
        rightNodeValue = Nothing

    End Sub

    ' property LeftNode 
    Public Property LeftNode() As TreeNode
        Get
            Return leftNodeValue
        End Get
        Set(ByVal value As TreeNode)
            leftNodeValue = value
        End Set
    End Property

    ' property Data
    Public Property Data() As Integer
        Get
            Return dataValue
        End Get
        Set(ByVal value As Integer)
            ' Changing Data after children exist can break the ordering of the subtree.
            dataValue = value
        End Set
    End Property

    'property RightNode
    Public Property RightNode() As TreeNode
        Get
            Return rightNodeValue
        End Get
        Set(ByVal value As TreeNode)
            rightNodeValue = value
        End Set
    End Property


    ' insert TreeNode in left subtree or right subtree
    Public Sub Insert(ByVal insertValue As Integer)
        ' insert in left subtree
        If insertValue < Data Then
            ' insert new TreeNode
            If LeftNode Is Nothing Then
                LeftNode = New TreeNode(insertValue)

                ' continue traversing left subtree recursively
            Else
                ' Each level adds one nested call, so values inserted already sorted (1, 2,
                ' 3...) form a single chain as deep as the count.
                LeftNode.Insert(insertValue)
            End If

            ' insert in right subtree
        ElseIf insertValue > Data Then
            'insert new TreeNode
            If RightNode Is Nothing Then
                RightNode = New TreeNode(insertValue)

                'continue traversing right subtree recursively
            Else
                ' A value equal to Data matches neither branch, so duplicates are dropped
                ' silently.
                RightNode.Insert(insertValue)

            End If
        End If

    End Sub

End Class
