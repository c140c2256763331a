' Lets the user choose a file and then writes account records into it one at a time with binary
' serialization, closing the stream on Exit or when the form closes. The save handler must succeed
' first: it opens the shared output stream and only then enables the enter button. Each enter
' reads the text boxes, checks the account number, fills a RecordSerializable and appends it to
' that same stream. The formatter and stream are shared by all handlers for the life of the form.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports BankLibrary

Public Class frmCreateFile
    Private formatter As New BinaryFormatter
    ''' <summary>
    ''' Stays Nothing until a file opens, which is why Exit and FormClosed check it before closing.
    ''' </summary>
    Private output As FileStream

    ' permits user to specify file name
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fileChooser As New SaveFileDialog
        Dim result As DialogResult
        Dim fileName As String

        'display save dialog box
        result = fileChooser.ShowDialog()
        fileChooser.CheckFileExists = False

        ' Cancelling leaves the stream and button states untouched, so Enter stays disabled if no
        ' file was opened before.
        If (result = Windows.Forms.DialogResult.Cancel) Then
            Return
        End If

        ' get name of file
        fileName = fileChooser.FileName

        If fileName = "" Or fileName Is Nothing Then
            MessageBox.Show("Invlaid File Name", "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Try
                ' open file
                output = New FileStream(fileName,
             FileMode.Create, FileAccess.Write)
                ' Enabling Enter only after the stream opens keeps records from being serialized
                ' with no open file.
                btnSave.Enabled = False
                btnEnter.Enabled = True
            Catch ex As System.IO.IOException
                MessageBox.Show("Error opening file", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ' enter data from textboxes to record
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        Dim recordInfo As String() = GetTextBoxValues()
        Dim record As New RecordSerializable

        ' An empty account box skips parsing and writing, but the boxes are still cleared below.
        If Not recordInfo(RecordindexElement.ACCOUNT) = "" Then
            Try
                ' get account number value from text box
                Dim accountNumber As Integer = Integer.Parse(recordInfo(RecordindexElement.ACCOUNT))

                ' determine whether it is valid
                If accountNumber > 0 Then
                    ' store record in RecordSerializable object
                    With record
                        .Account = accountNumber
                        .FirstName = recordInfo(RecordindexElement.FIRSTNAME)
                        .LastName = recordInfo(RecordindexElement.LASTNAME)
                        ' A balance that fails to parse throws before Serialize, so no partial
                        ' record is written.
                        .Balance = Decimal.Parse(recordInfo(RecordindexElement.BALANCE))
                    End With

                    ' write record to file: stream, object
                    formatter.Serialize(Me.output, record)

                Else
                    MessageBox.Show("Invalid Account Number", "Error",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Catch ex As SerializationException
                MessageBox.Show("Error Writing to File", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                MessageBox.Show("Invalid Format", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        ' Runs after success and after every handled error alike, so a rejected record must be
        ' typed again in full.
        ClearTextBoxes()
    End Sub

    ' quit program
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If Not Me.output Is Nothing Then
            Try
                Me.output.Close()
            Catch ex As IOException
                MessageBox.Show("Cannot close file", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        Application.Exit()
    End Sub

    ' closing the window without Exit closes the file too
    Private Sub frmCreateFile_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Not Me.output Is Nothing Then Me.output.Close()
    End Sub
End Class
