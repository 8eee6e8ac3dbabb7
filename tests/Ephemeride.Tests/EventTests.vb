''' <summary>Adding, finding, editing and deleting historic events through their dialogs.</summary>
Public Class EventTests

    <Fact>
    Public Sub AddAFixedThenAVariableDateEvent()
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 main.mainDatePicker.Value = #2/26/2027#
                 ' The dialog starts on the main window's date, and the first saved record keeps
                 ' that 26 February as its day and month.
                 main.addEventMenuItem.PerformClick()
                 Dim form As editEventForm = Forms.editEventForm
                 Assert.False(form.eventSaveButton.Enabled)
                 ' Type index 0 is saved as recType B. The display then writes it with the
                 ' "Naissance de" prefix.
                 form.eventTypeComboBox.SelectedIndex = 0
                 form.eventTextBox.Text = "Victor Hugo"
                 form.eventYearUpDown.Value = 1802
                 ' The queued Yes answers the box shown on save and keeps the dialog open for
                 ' another event, so its text is emptied.
                 answer(MsgBoxResult.Yes)
                 form.eventSaveButton.PerformClick()
                 Assert.Equal("", form.eventTextBox.Text)
                 ' The first Monday of March.
                 form.eventTypeComboBox.SelectedIndex = 2
                 ' The text has a line break. After the restart it comes back from the file as two
                 ' lines in the box.
                 form.eventTextBox.Text = "Carnaval" & vbCrLf & "de Dunkerque"
                 form.eventVariableDateCheckBox.Checked = True
                 form.eventRankComboBox.SelectedIndex = 0
                 form.eventWeekdayComboBox.SelectedIndex = 1
                 ' Rank index 0 and month index 2 are saved as dateType 2, a Day of 0, Month 3 and
                 ' Year 0, as the check below expects.
                 form.eventMonthComboBox.SelectedIndex = 2
                 ' The No closes the dialog after this second save.
                 answer(MsgBoxResult.No)
                 form.eventSaveButton.PerformClick()

                 ' The new record takes the next index, 1.
                 Assert.Equal({"0|B|1|26|2|1802", "1|E|2|0|3|0"},
                              tableEvents.Select(Function(ev) Join(New String() {ev.index, ev.recType, ev.dateType, ev.Day, ev.Month, ev.Year}, "|")))
                 ' Each record is written to the file on a line of its own.
                 Assert.Equal(2, IO.File.ReadAllLines(dataFile("events.txt")).Length)
                 ' Only the first event is listed, because the other one falls in March.
                 Assert.Equal({"1802 : Naissance de Victor Hugo"}, main.eventsTextBox.Lines)
                 ' The restart reloads the records from disk, so the line break has to survive the
                 ' file.
                 main = restartProgram()
                 main.mainDatePicker.Value = #3/1/2027#
                 Assert.Equal({"Carnaval", "de Dunkerque"}, main.eventsTextBox.Lines)
                 Assert.Equal("Carnaval" & vbCrLf & "de Dunkerque", tableEvents(1).Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub FindEditAndDeleteAnEvent()
        OnUi(Sub()
                 startProgram()
                 writeData("events.txt", "0|B|1|26|2|1802|0|Victor Hugo|2000-01-01",
                                         "1|D|1|22|5|1885|0|Victor Hugo|2000-01-01")
                 Dim main As mainForm = restartProgram()
                 main.searchEventMenuItem.PerformClick()
                 Dim search As searchEventForm = Forms.searchEventForm
                 ' The search ignores case: the lowercase "hugo" finds both records.
                 search.searchTextBox.Text = "hugo"
                 search.searchButton.PerformClick()
                 ' The grid shows each text with its type prefix, in index order.
                 Assert.Equal({"Naissance de Victor Hugo", "Disparition de Victor Hugo"}, rowTexts(search.foundRecordsDataGrid))
                 ' Row 1 is the death record, so the dialog opens on type 1 and on 22 May 1885.
                 clickRow(search, search.foundRecordsDataGrid, 1)
                 search.searchModifButton.PerformClick()
                 Dim edit As editEventForm = Forms.editEventForm
                 Assert.Equal({1, 22, 5, 1885}, {edit.eventTypeComboBox.SelectedIndex, edit.eventDayUpDown.Value, edit.eventMonthUpDown.Value, edit.eventYearUpDown.Value})
                 edit.eventTextBox.Text = "Victor Hugo, écrivain"
                 answer(MsgBoxResult.No)
                 edit.eventSaveButton.PerformClick()
                 ' The edited record keeps its index.
                 Assert.Equal("1|Victor Hugo, écrivain", tableEvents(1).index & "|" & tableEvents(1).Text)

                 main.searchEventMenuItem.PerformClick()
                 search = Forms.searchEventForm
                 search.ListAllButton.PerformClick()
                 clickRow(search, search.foundRecordsDataGrid, 0)
                 ' The first Yes confirms the deletion, and the No answers the box that follows.
                 answer(MsgBoxResult.Yes, MsgBoxResult.No)
                 search.searchDeleteButton.PerformClick()
                 ' Once record 0 is deleted, the remaining record moves from index 1 to 0.
                 Assert.Equal("0|Victor Hugo, écrivain", tableEvents.Single().index & "|" & tableEvents.Single().Text)
                 ' The file is written again, with the new index as the first tab-separated field.
                 Assert.StartsWith("0" & vbTab & "D" & vbTab, IO.File.ReadAllLines(dataFile("events.txt")).Single())
             End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingTheEventsBoxOpensTheShownDay()
        OnUi(Sub()
                 startProgram()
                 writeData("events.txt", "0|D|1|22|5|1885|0|Victor Hugo|2000-01-01",
                                         "1|E|1|23|5|1900|0|Un autre jour|2000-01-01",
                                         "2|E|2|4|11|0|4|Thanksgiving|2000-01-01")
                 Dim main As mainForm = restartProgram()
                 main.mainDatePicker.Value = #5/22/2027#
                 ' raise calls the form's private handler directly with double-click arguments.
                 raise(main, "eventsTextBox_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                 Dim search As searchEventForm = Forms.searchEventForm
                 Assert.True(search.Visible)
                 ' The search opens filtered to the events shown that day, so the 23 May record is
                 ' left out.
                 Assert.Equal({"Disparition de Victor Hugo"}, rowTexts(search.foundRecordsDataGrid))
                 search.Close()

                 ' A variable date falls on another day each year: the last Thursday of November.
                 main.mainDatePicker.Value = #11/30/2028#
                 Assert.Equal({"Thanksgiving"}, main.eventsTextBox.Lines)
                 raise(main, "eventsTextBox_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                 search = Forms.searchEventForm
                 ' The search also finds a variable-date event that is shown on the chosen day.
                 Assert.Equal({"Thanksgiving"}, rowTexts(search.foundRecordsDataGrid))
                 search.Close()

                 main.mainDatePicker.Value = #5/24/2027#
                 ' Nothing is shown on 24 May, so the Yes accepts the offer to add an event, and
                 ' the edit dialog opens.
                 answer(MsgBoxResult.Yes)
                 raise(main, "eventsTextBox_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                 Assert.True(Forms.editEventForm.Visible)
             End Sub)
    End Sub

End Class
