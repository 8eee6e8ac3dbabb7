''' <summary>What the main window lists for a chosen day.</summary>
Public Class DisplayTests

    ''' <summary>
    ''' A birth and an event share 26 February; record 2 falls on the 27th and must not be listed.
    ''' </summary>
    <Fact>
    Public Sub TheDaysEventsAreListedOldestFirst()
        OnUi(Sub()
                 startProgram()
                 ' writeData turns each pipe into a tab. In an event record the day comes before
                 ' the month, so 26|2|1802 is 26 February 1802.
                 writeData("events.txt", "0|E|1|26|2|1936|0|Premiers congés payés|2000-01-01",
                                         "1|B|1|26|2|1802|0|Victor Hugo|2000-01-01",
                                         "2|D|1|27|2|1950|0|Un autre jour|2000-01-01",
                                         "3|D|2|3|11|0|4|Untel|2000-01-01")
                 Dim main As mainForm = restartProgram()
                 main.mainDatePicker.Value = #2/26/2027#
                 ' A known year leads the line, and a B record gets the "Naissance de" prefix. The
                 ' 1802 birth comes first although its index, 1, is higher than that of the 1936
                 ' event.
                 Assert.Equal({"1802 : Naissance de Victor Hugo", "1936 : Premiers congés payés"}, main.eventsTextBox.Lines)
                 ' The list starts with a 0, then holds the index of each shown record in display
                 ' order: record 1 and then record 0.
                 Assert.Equal({0, 1, 0}, displayedEventsIndex)
                 ' The fourth Thursday of November, without a year.
                 main.mainDatePicker.Value = #11/25/2027#
                 ' The variable-date record has a year of 0, so its line has no year in front,
                 ' only the "Disparition de" prefix of a D record.
                 Assert.Equal({"Disparition de Untel"}, main.eventsTextBox.Lines)
             End Sub)
    End Sub

    <Fact>
    Public Sub AReminderShowsWithinItsNoticeAndRecallDaysOnly()
        OnUi(Sub()
                 startProgram()
                 ' In a reminder record the month comes before the day, so 3|10|2030 is 10 March
                 ' 2030. The 2 and the 1 just before the text give two days of notice and one
                 ' recall day, as the five days below show.
                 writeData("reminders.txt", "0|R|1|3|10|2030|0|0|2|1|Dentiste|2030-03-10|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 Dim shown = Function(day As Date)
                                 main.mainDatePicker.Value = day
                                 Return main.RemindersTextBox.Text
                             End Function
                 Assert.Equal("", shown(#3/7/2030#))
                 ' On a day of notice or recall, the line starts with the target date written day
                 ' first.
                 Assert.Equal("10/03 : Dentiste", shown(#3/8/2030#))
                 Assert.Equal("Dentiste", shown(#3/10/2030#))
                 Assert.Equal("10/03 : Dentiste", shown(#3/11/2030#))
                 Assert.Equal("", shown(#3/12/2030#))
             End Sub)
    End Sub

    <Fact>
    Public Sub APostponedReminderStaysHiddenUntilItsDate()
        OnUi(Sub()
                 startProgram()
                 ' The reminder repeats every year from 2020, but its last field puts off its
                 ' display until 10 March 2031, so the 2030 occurrence stays hidden.
                 writeData("reminders.txt", "0|R|1|3|10|2020|1|0|0|0|Assurance|2030-03-10|2031-03-10")
                 Dim main As mainForm = restartProgram()
                 main.mainDatePicker.Value = #3/10/2030#
                 Assert.Equal("", main.RemindersTextBox.Text)
                 main.mainDatePicker.Value = #3/10/2031#
                 Assert.Equal("Assurance", main.RemindersTextBox.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub BirthdaysShowTheirAgeWhenTheYearIsKnown()
        OnUi(Sub()
                 startProgram()
                 writeData("reminders.txt", "0|B|1|7|26|1949|1|0|2|0|Jean|2000-01-01|1949-07-26",
                                            "1|E|1|7|26|0|1|0|0|0|Fête du village|2000-01-01|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 main.mainDatePicker.Value = #7/26/2027#
                 ' The age is 2027 minus 1949, which gives 78. The E record has a year of 0, so it
                 ' gets no age and no prefix.
                 Assert.Equal({"Anniversaire de Jean (78 ans)", "Fête du village"}, main.RemindersTextBox.Lines)
                 main.mainDatePicker.Value = #7/24/2027#
                 ' Only the birthday has two days of notice, so the E record is not shown on the
                 ' 24th.
                 Assert.Equal({"26/07 : Anniversaire de Jean (78 ans)"}, main.RemindersTextBox.Lines)
             End Sub)
    End Sub

End Class
