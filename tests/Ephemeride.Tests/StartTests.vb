''' <summary>The main window: today at start, other days as the user browses.</summary>
Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsOnTodayWithItsSaintEventsAndReminders()
        OnUi(Sub()
                 Dim today As Date = Now.Date
                 Dim fields As String = "|" & today.Day & "|" & today.Month & "|"
                 startProgram()
                 writeData("events.txt", "0|B|1" & fields & "1900|0|Quelqu'un|2000-01-01")
                 writeData("reminders.txt", "0|R|1|" & today.Month & "|" & today.Day & "|" & today.Year & "|0|0|0|0|Rendez-vous|2000-01-01|1949-07-26")
                 ' The data is written after a first start, then the restart loads it.
                 Dim main As mainForm = restartProgram()
                 Assert.True(main.Visible)
                 Assert.Equal("Aujourd8", main.Text)
                 Assert.Equal(today, main.mainDatePicker.Value.Date)
                 Assert.Equal(CStr(today.Day), main.dateLabel.Text)
                 Assert.Equal(today.DayOfYear & " ième jour de l'année", main.dayOfYearLabel.Text)
                 ' Single requires exactly one saints.txt line whose day and month prefix matches
                 ' today. The expected label is that line's third field.
                 Dim saintLine As String = IO.File.ReadAllLines(dataFile("saints.txt")).Single(Function(line) line.StartsWith(today.Day & vbTab & today.Month & vbTab))
                 Assert.Equal(saintLine.Split(vbTab)(2), main.saintDuJourLabel.Text)
                 Assert.Equal({"1900 : Naissance de Quelqu'un"}, main.eventsTextBox.Lines)
                 Assert.Equal({"Rendez-vous"}, main.RemindersTextBox.Lines)
                 Assert.True(main.dayTimer.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub BrowseDaysWithThePickerTheStepperAndTheWheel()
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 main.mainDatePicker.Value = #9/29/2013#
                 ' Worked check for 2013, which is not a leap year: January to August give
                 ' 31+28+31+30+31+30+31+31 = 243 days, and 243 + 29 = 272.
                 Assert.Equal({"Dimanche", "29", "Septembre 2013", "272 ième jour de l'année", "Sts Michel, Gabriel et Raphaël"},
                              {main.WeekdayLabel.Text, main.dateLabel.Text, main.monthYearLabel.Text, main.dayOfYearLabel.Text, main.saintDuJourLabel.Text})
                 ' Setting the stepper to 1 moves one day forward, to Monday the 30th, and the
                 ' stepper returns to 0, so each change acts as a relative step.
                 main.dateUpDown.Value = 1
                 Assert.Equal("Lundi", main.WeekdayLabel.Text)
                 Assert.Equal(0D, main.dateUpDown.Value)
                 main.dateUpDown.Value = -1
                 Assert.Equal(#9/29/2013#, selectedDay)
                 ' A positive wheel delta of 120 on the picker moves one day forward, from the
                 ' 29th to the 30th.
                 raise(main, "mainDatePicker_MouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
                 Assert.Equal(#9/30/2013#, selectedDay)
                 ' The stepper's own wheel handling is left out, so the move stays two days back.
                 Dim wheel As New HandledMouseEventArgs(MouseButtons.None, 0, 0, 0, 120)
                 ' The same delta on the stepper goes the other way, from the 30th back to the
                 ' 28th, and the handler marks the event handled.
                 raise(main, "dateUpDown_MouseWheel", wheel)
                 Assert.Equal(#9/28/2013#, selectedDay)
                 Assert.True(wheel.Handled)
             End Sub)
    End Sub

    <Fact>
    Public Sub AtMidnightTheDisplayMovesToTheNewDay()
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 main.mainDatePicker.Value = #9/29/2013#
                 ' Setting the stored day to yesterday makes the tick see a day change, so it
                 ' replaces the 2013 date being browsed with today.
                 currentDay = Now.Date.AddDays(-1)
                 raise(main, "dayTimer_Tick", EventArgs.Empty)
                 Assert.Equal(Now.Date, selectedDay)
                 Assert.Equal(CStr(Now.Day), main.dateLabel.Text)
             End Sub)
    End Sub

End Class
