Public Class FrmDateTimePickerTest

    Private Sub FrmDateTimePickerTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'let's set the range of our dropOffDateTimePicker to be between today's date and the date one year from today.
        dropOffDateTimePicker.MinDate = DateTime.Today
        ' Today is midnight, so the last choice is this date next year.
        dropOffDateTimePicker.MaxDate = DateTime.Today.AddYears(1)

    End Sub

    Private Sub dropOffDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dropOffDateTimePicker.ValueChanged

        'here we use a method called AddDays to add a certain number of days to the provided date. In this case, we want to add 3 days when a Friday, Saturday or Sunday is set
        'and 2 days if any other day of the week is set on dropOffDateTimePicker

        Dim currentDate As DateTime = dropOffDateTimePicker.Value

        ' Friday, Saturday and Sunday add three days, so a Friday drop-off shows Monday; a
        ' Thursday adds two and shows Saturday.
        If currentDate.DayOfWeek = DayOfWeek.Friday Or currentDate.DayOfWeek = DayOfWeek.Saturday Or currentDate.DayOfWeek = DayOfWeek.Sunday Then
            ' Value keeps the time of day, but ToLongDateString shows only the date.
            lblOutput.Text = currentDate.AddDays(3).ToLongDateString
        Else
            lblOutput.Text = currentDate.AddDays(2).ToLongDateString
        End If


    End Sub

End Class
