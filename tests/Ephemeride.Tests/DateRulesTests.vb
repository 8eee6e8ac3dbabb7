''' <summary>The date rules of the shared module that the display, the dialogs and the postponement rest on.</summary>
Public Class DateRulesTests

    <Fact>
    Public Sub VariableDateFindsTheRankedWeekdayOfTheMonth()
        ' The third Wednesday, the last Friday, of any month.
        Assert.Equal(#12/16/2026#, computeTargetDateType2(0, 2, 3, 0, #12/1/2026#))
        Assert.Equal(#12/25/2026#, computeTargetDateType2(0, 4, 5, 0, #12/1/2026#))
        ' A working day: 1 August 2026 is a Saturday; 31 January 2027 a Sunday.
        Assert.Equal(#8/3/2026#, computeTargetDateType2(0, 0, 7, 0, #8/1/2026#))
        Assert.Equal(#1/29/2027#, computeTargetDateType2(1, 4, 7, 0, #12/1/2026#))
        ' A named month waits for that month.
        Assert.Equal(#3/17/2027#, computeTargetDateType2(3, 2, 3, 0, #12/1/2026#))
    End Sub

    <Fact>
    Public Sub VariableDateKeepsAnOccurrenceWhileItsRecallDaysLast()
        Assert.Equal(#12/16/2026#, computeTargetDateType2(0, 2, 3, 2, #12/18/2026#))
        Assert.Equal(#1/20/2027#, computeTargetDateType2(0, 2, 3, 1, #12/18/2026#))
    End Sub

    <Fact>
    Public Sub EndOfMonthDateCountsBackFromTheMonthsLastDay()
        Assert.Equal(#2/28/2027#, computeTargetDateType3(0, 0, #2/10/2027#))
        Assert.Equal(#1/29/2027#, computeTargetDateType3(2, 0, #12/30/2026#))
        Assert.Equal(#12/29/2026#, computeTargetDateType3(2, 1, #12/30/2026#))
    End Sub

    Private Function record(ByVal recType As String, ByVal dateType As Byte, ByVal repeat As Byte, ByVal day As Byte, ByVal month As Byte, ByVal year As Integer, Optional ByVal recall As Byte = 0) As remindRecord
        Dim r As New remindRecord
        r.recType = recType
        r.dateType = dateType
        r.repeat = repeat
        r.Day = day
        r.Month = month
        r.Year = year
        r.recall = recall
        Return r
    End Function

    <Fact>
    Public Sub EachRepeatKindGivesItsOccurrenceAroundADay()
        ' Once: its own date, even past.
        Assert.Equal(#3/10/2026#, computeReminderTargetDate(record("R", 1, 0, 10, 3, 2026), #12/16/2026#))
        ' Every year from its own date on.
        Assert.Equal(#3/10/2027#, computeReminderTargetDate(record("R", 1, 1, 10, 3, 2020), #12/16/2026#))
        Assert.Equal(#3/10/2030#, computeReminderTargetDate(record("R", 1, 1, 10, 3, 2030), #12/16/2026#))
        ' Every month on the 31st: the last day of a shorter month, then the 31st again.
        Assert.Equal(#2/28/2026#, computeReminderTargetDate(record("R", 1, 2, 31, 1, 2026), #2/15/2026#))
        Assert.Equal(#3/31/2026#, computeReminderTargetDate(record("R", 1, 2, 31, 1, 2026), #3/1/2026#))
        ' Every week, and a week's occurrence kept through its recall day.
        Assert.Equal(#12/23/2026#, computeReminderTargetDate(record("R", 1, 3, 2, 12, 2026), #12/17/2026#))
        Assert.Equal(#12/16/2026#, computeReminderTargetDate(record("R", 1, 3, 2, 12, 2026, 1), #12/17/2026#))
        ' A birthday comes back on its day and month whatever its year.
        Assert.Equal(#7/26/2027#, computeReminderTargetDate(record("B", 1, 1, 26, 7, 1949), #12/16/2026#))
        ' The month's end every year, in its own month only; every month, the next one.
        Assert.Equal(#2/28/2027#, computeReminderTargetDate(record("R", 3, 1, 0, 2, 2026), #12/16/2026#))
        Assert.Equal(#12/31/2026#, computeReminderTargetDate(record("R", 3, 2, 0, 2, 2026), #12/16/2026#))
    End Sub

End Class
