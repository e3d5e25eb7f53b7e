''' <summary>
''' Checks that the week-day check box tracks its picker and that adding week days turns the day and
''' time spinners into a fractional day total and a final date.
''' </summary>
Public Class DateTimePageTests
    Inherits FormTestBase

    Public Sub New()
        ShowPage("dateTimeTabPage")
    End Sub

    <Fact>
    Public Sub WeekDayCheckBoxFollowsThePicker()
        Dim picker As DateTimePicker = Find(Of DateTimePicker)("dateTimeIsWeekDayDatePicker")
        Dim weekDay As CheckBox = Find(Of CheckBox)("dateTimeIsWeekDayCheckBox")

        ' 11 December 2026 is a Friday and the 12th is a Saturday.
        picker.Value = New Date(2026, 12, 11)
        Assert.True(weekDay.Checked)
        picker.Value = New Date(2026, 12, 12)
        Assert.False(weekDay.Checked)
    End Sub

    <Theory>
    <InlineData(1, 1.27125, "2026-12-14 16:30:36")>
    <InlineData(-1, -1.27125, "2026-12-10 03:29:24")>
    Public Sub AddWeekDaysShowsTotalDaysAndFinalDate(days As Integer, totalDays As Decimal, finalDate As String)
        ' 6 h 30 min 36 s is 23436 of 86400 seconds, or 0.27125 of a day. One week day forward
        ' from Friday 10:00 skips the weekend and lands on Monday 16:30:36. Minus one lands on
        ' Thursday 03:29:24, so the time part counts as negative too.
        Find(Of DateTimePicker)("dateTimeAddWeekDaysInitialDatePicker").Value = New Date(2026, 12, 11, 10, 0, 0)
        Find(Of NumericUpDown)("dateTimeAddWeekDaysDaysSpinner").Value = days
        Find(Of NumericUpDown)("dateTimeAddWeekDaysHoursSpinner").Value = 6
        Find(Of NumericUpDown)("dateTimeAddWeekDaysMinutesSpinner").Value = 30
        Find(Of NumericUpDown)("dateTimeAddWeekDaysSecondsSpinner").Value = 36

        Assert.Equal(totalDays.ToString("n5"), Find(Of Label)("dateTimeAddWeekDaysTotalDaysValueLabel").Text)
        Assert.Equal(Date.Parse(finalDate, CultureInfo.InvariantCulture), Find(Of DateTimePicker)("dateTimeAddWeekDaysFinalDatePicker").Value)
    End Sub

End Class
