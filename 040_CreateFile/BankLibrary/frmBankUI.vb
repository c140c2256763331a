' The positions of the text boxes' values in the array GetTextBoxValues returns.
Public Enum RecordindexElement
    ACCOUNT
    FIRSTNAME
    LASTNAME
    BALANCE
End Enum

' The bank record form that the record programs inherit: four labelled text boxes.
Public Class frmBankUI

    ' the text boxes' texts, in RecordindexElement order
    Public Function GetTextBoxValues() As String()
        Return New String() {txtAccount.Text, txtFirstName.Text, txtLastName.Text, txtBalance.Text}
    End Function

    ' empties the four text boxes
    Public Sub ClearTextBoxes()
        txtAccount.Clear()
        txtFirstName.Clear()
        txtLastName.Clear()
        txtBalance.Clear()
    End Sub

End Class
