Imports Xunit

Public Class BuildTests

    <Fact>
    Public Sub ConstAndReadOnly_PrintsRadiusAndItsCircumference()
        Dim lines() As String = RunMain("ConstAndReadOnly").Split(CChar(vbLf))
        Dim radius As Integer = CInt(lines(0).Replace("Radius = ", ""))
        Assert.InRange(radius, 1, 19)
        ' The expected text is worked out from the printed radius with 3.14159 and three decimals.
        ' A radius of 5 gives "Circumference = 31.416".
        Assert.Equal("Circumference = " & String.Format("{0:F3}", 2 * 3.14159 * radius), lines(1))
    End Sub

    <Fact>
    Public Sub DateTimePicker_FridayDeliversMondayAndThursdaySaturday()
        Using form As New DateTimePickerTest.FrmDateTimePickerTest()
            form.Show()
            Dim picker = Find(Of DateTimePicker)(form, "dropOffDateTimePicker")
            Dim output = Find(Of Label)(form, "lblOutput")
            ' The search starts tomorrow, so it finds the next Friday 1 to 7 days ahead. If today
            ' is a Friday, the Friday a week later is used.
            Dim friday As Date = Date.Today.AddDays(1)
            Do Until friday.DayOfWeek = DayOfWeek.Friday
                friday = friday.AddDays(1)
            Loop
            picker.Value = friday
            Assert.Equal(friday.AddDays(3).ToLongDateString(), output.Text)
            Assert.Equal(DayOfWeek.Monday, friday.AddDays(3).DayOfWeek)
            ' A Thursday drop-off is expected to deliver on Saturday, which is friday plus one
            ' day.
            picker.Value = friday.AddDays(-1)
            Assert.Equal(friday.AddDays(1).ToLongDateString(), output.Text)
        End Using
    End Sub

End Class
