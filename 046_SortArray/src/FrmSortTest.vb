Imports System.Random

Public Class FrmSortTest

    ''' <summary>
    ''' Upper bound 9 gives ten elements.
    ''' </summary>
    Dim integerArray(9) As Integer
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        '  variable declaration
        Dim generator As New System.Random
        Dim newLine As String
        newLine = ""

        ' Clears results left from earlier data.
        txtSorted.Text = ""

        '  generate the random numbers
        For intIndex = 0 To integerArray.GetUpperBound(0)
            ' Next(100) excludes its upper bound, giving values 0 to 99.
            integerArray(intIndex) = generator.Next(100)
            newLine = newLine & CStr(integerArray(intIndex)) & vbCrLf
        Next

        '  output the array to the textbox
        txtOriginal.Text = newLine
        btnSort.Enabled = True
    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        '  using the  'Array.Sort' method to sort the array

        '  variable declaration
        Dim newLine As String
        newLine = ""

        '  sort the array
        Array.Sort(integerArray)

        '  output the result to the textbox
        For intIndex = 0 To integerArray.GetUpperBound(0)
            newLine = newLine & CStr(integerArray(intIndex)) & vbCrLf
        Next
        txtSorted.Text = newLine
        ' Array.Sort reorders integerArray in place, so the original order is gone; Sort stays
        ' disabled until Create refills the array.
        btnSort.Enabled = False
    End Sub
End Class
