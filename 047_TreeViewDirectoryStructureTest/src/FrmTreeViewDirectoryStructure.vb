Public Class FrmTreeViewDirectoryStructure

    'Purpose: This code allows the user to enter a directory name then displays
    '         the directory structure inside of a tree view. It takes into account
    '         whether a directory is restricted and marks folders that cannot be
    '         accessed by the user.

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click

        'This code is structured to display the folders in a directory inside of
        'the tree view. To accomplish this I used recursion to both process the
        'current directory and add a tree node. The recurisive procedure is called
        'for each sub-directory that was encountered with a node of the parent
        'directory passed to it, in the end nested directories are built with
        'an accurate tree structure. 

        'Clear previous list of directory folders
        treDirectory.Nodes.Clear()

        'If the directory specified by the user is valid
        If IO.Directory.Exists(txtInput.Text) Then

            'Add the first listing to the tree view (ROOT)
            treDirectory.Nodes.Add(txtInput.Text)

            'Sending any directory below the root listing
            PopulateTreeView(txtInput.Text, treDirectory.Nodes(0))

            'If the directory is not found
        Else

            'Display that path could not be found
            MessageBox.Show(txtInput.Text & " could not be found.", "Directory Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' The whole tree is built at once on each click, and recursion goes as deep as the folders are
    ''' nested.
    ''' </summary>
    Private Sub PopulateTreeView(ByVal directoryValue As String, ByVal parentNode As TreeNode)

        'Method takes a directory reference looks for sub-directories, for each sub-directory
        'it recursivly calls the method with a reference to the node

        'List of sub-directories for the given directory
        Dim directoryArray() As String

        'Used to derive a node name from the path provided by IO.Directory which is populated into a string array
        Dim strDirectory As String
        ' strDisplay keeps the text after the last separator, e.g. "C:\Data\Logs" gives "Logs".
        ' With no separator LastIndexOf returns -1, so the whole string is kept.
        Dim strDisplay As String

        'Create a node for each directory that is found
        Dim childNode As TreeNode

        ' Each recursive call has its own Try, so an error deep in the tree ends only that branch.
        Try
            'Get a list of sub-directories for the given directory
            directoryArray = IO.Directory.GetDirectories(directoryValue)

            'If the directory array contains any elements (directories)
            If directoryArray.Length <> 0 Then

                'For every directory found inside of the directoryValue variable
                For Each strDirectory In directoryArray

                    'Remove path from the directory string in order to retrieve the name of the directory
                    strDisplay = strDirectory.Substring(strDirectory.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)

                    'Create a child node
                    childNode = New TreeNode(strDisplay)

                    'Add a child node to the parent
                    parentNode.Nodes.Add(childNode)

                    'Recursively call this method sending each sub-directory and it's node as 
                    'arugments directory/parent node
                    PopulateTreeView(strDirectory, childNode)

                Next

            End If

            'If a security exception is encounter whilst accessing the directory record it in the list
        Catch ex As UnauthorizedAccessException
            ' Only this call's failed listing is marked, so a denied folder shows this one child
            ' and its siblings keep loading.
            parentNode.Nodes.Add("Access denied")

            'A path too long, or a folder that vanished during the scan, gets a child node of its own
        Catch ex As IO.IOException
            parentNode.Nodes.Add("Cannot be read")

        End Try

    End Sub

End Class
