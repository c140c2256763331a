Imports System.IO

Public Class FrmListViewTest
    Dim currentDirectory As String = Directory.GetCurrentDirectory

    ''' <summary>
    ''' Both images are read from the "images" folder under the working directory.
    ''' </summary>
    Private Sub FrmListViewTest_Load( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' add appropriate images to use in the list

        Dim folder As Image = _
           Image.FromFile(currentDirectory _
           & "/images/folder.bmp")
        Dim file As Image = _
           Image.FromFile(currentDirectory _
           & "/images/file.bmp")
        ' The order of adding sets the image indexes: 0 is the folder icon and 1 is the file icon.
        fileFolder.Images.Add(folder)
        fileFolder.Images.Add(file)

        ' display files in the current directory
        LoadFilesInDirectory(currentDirectory)
        lblDisplay.Text = currentDirectory
    End Sub ' FrmListViewTest_Load

    Private Sub lvwBrowser_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles lvwBrowser.Click
        ' check if any item is selected

        If lvwBrowser.SelectedItems.Count <> 0 Then

            ' if the current directory shows on the list view
            ' (i.e. if the first item is selected), then
            ' go up one directory level
            If lvwBrowser.Items(0).Selected = True Then
                Dim previousDir As New DirectoryInfo(currentDirectory)

                ' Parent is Nothing at a drive root, so going up from there does nothing.
                If previousDir.Parent IsNot Nothing Then
                    LoadFilesInDirectory(previousDir.Parent.FullName)

                    ' The label is set after loading because LoadFilesInDirectory updates
                    ' currentDirectory.
                    lblDisplay.Text = currentDirectory
                End If
            Else
                ' get selected item
                Dim chosen As String = _
                   lvwBrowser.SelectedItems(0).Text

                ' check whether directory exists
                ' the user may have chosen a file
                If Directory.Exists(Path.Combine(currentDirectory, chosen)) = _
                   True Then

                    ' normalize string or directory structure
                    If currentDirectory = "/" Then
                        ' "/" already ends in a separator, so no second one is added here.
                        LoadFilesInDirectory(currentDirectory _
                           & chosen)
                    Else
                        LoadFilesInDirectory(currentDirectory _
                           & "/" & chosen)
                    End If ' end if

                    lblDisplay.Text = currentDirectory

                End If ' end if

            End If ' end if

        End If ' end if
    End Sub ' lvwBrowser_Click

    Private Sub LoadFilesInDirectory( _
    ByVal currentDirectoryValue As String)
        ' load directory information and subdirectory information
        Try
            Dim newCurrentDirectory As DirectoryInfo
            Dim directoryList As DirectoryInfo()
            Dim fileList As FileInfo()

            ' Clearing first keeps "Go Up One Level" at index 0, which the click handler relies
            ' on.
            lvwBrowser.Items.Clear()
            lvwBrowser.Items.Add("Go Up One Level")
            ' currentDirectory changes before the listing, so after an access error it already
            ' holds the denied folder and the list shows only the "Go Up One Level" entry.
            currentDirectory = currentDirectoryValue
            newCurrentDirectory = New _
               DirectoryInfo(currentDirectory)

            ' populate DirectoryInfo array with directories
            ' and FileInfo array with files from current directory
            directoryList = newCurrentDirectory.GetDirectories()
            fileList = newCurrentDirectory.GetFiles()

            ' add directories to ListView
            For Each dir As DirectoryInfo In directoryList
                Dim newDirectoryItem As ListViewItem = lvwBrowser.Items.Add(dir.Name)
                ' Index 0 is the folder image added in the Load handler.
                newDirectoryItem.ImageIndex = 0
            Next
            ' add files to ListView
            For Each file As FileInfo In fileList
                Dim newFileItem As ListViewItem = lvwBrowser.Items.Add(file.Name)
                newFileItem.ImageIndex = 1
            Next
        Catch e As UnauthorizedAccessException
            ' inform user of access issues
            MessageBox.Show( _
               "Warning: Some files may not be visible " _
               & "due to permission settings", "Attention", _
               MessageBoxButtons.OK, _
               MessageBoxIcon.Exclamation)
        End Try
    End Sub ' LoadFilesInDirectory

End Class
