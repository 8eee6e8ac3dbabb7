''' <summary>Adding, finding, editing and deleting birthdays and anniversaries through their dialogs.</summary>
Public Class BirthdayTests

    <Fact>
    Public Sub AddABirthdayOfUnknownYearThenAnAnniversaryWithItsYear()
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 main.addBirthdayMenuItem.PerformClick()
                 Dim form As editBirthdayForm = Forms.editBirthdayForm
                 form.birthdayText.Text = "Jean Dupont"
                 form.targetDatePicker.Value = #7/26/2027#
                 form.unknownBirthYearCheckBox.Checked = True
                 ' The reply is queued before the click, because saving raises the "add another?"
                 ' box while the form stays open.
                 answer(MsgBoxResult.Yes)
                 form.saveButton.PerformClick()
                 ' "Add another?" clears the name.
                 Assert.Equal("", form.birthdayText.Text)
                 form.otherEventRadioButton.Checked = True
                 form.birthdayText.Text = "Mariage de Paul"
                 form.targetDatePicker.Value = #6/10/2027#
                 form.YearUpDown.Value = 2001
                 form.NoticeUpDown.Value = 3
                 answer(MsgBoxResult.No)
                 form.saveButton.PerformClick()

                 ' The fields run index, type, dateType, Day, Month, Year and repeat: the unknown
                 ' birth year is stored as 0, and 2001 is kept for the anniversary.
                 Assert.Equal({"0|B|1|26|7|0|1", "1|E|1|10|6|2001|1"},
                              tableReminders.Select(Function(r) Join(New String() {r.index, r.recType, r.dateType, r.Day, r.Month, r.Year, r.repeat}, "|")))
                 ' Each save writes the whole table, so the file holds both entries after the
                 ' second save.
                 Assert.Equal(2, IO.File.ReadAllLines(dataFile("reminders.txt")).Length)
                 main.mainDatePicker.Value = #7/26/2027#
                 ' On the day itself the line has no "dd/MM" prefix, and a Year of 0 gives no age.
                 Assert.Equal({"Anniversaire de Jean Dupont"}, main.RemindersTextBox.Lines)
                 main.mainDatePicker.Value = #6/7/2027#
                 ' 7 June is 10 June minus the notice of 3 days, so the anniversary shows, dated
                 ' because x differs from selectedDay, with 2027 - 2001 = 26 years.
                 Assert.Equal({"10/06 : Mariage de Paul (26 ans)"}, main.RemindersTextBox.Lines)
             End Sub)
    End Sub

    <Fact>
    Public Sub FindEditAndDeleteABirthday()
        OnUi(Sub()
                 startProgram()
                 ' The fields follow loadRemindersFromDisk, Month before Day, so Jean is 26 July;
                 ' 1949-07-26 is noPostponement, so none of the three is postponed.
                 writeData("reminders.txt", "0|R|1|3|10|2030|0|0|0|0|Pas un anniversaire|2030-03-10|1949-07-26",
                                            "1|B|1|7|26|1949|1|0|0|0|Jean|2000-01-01|1949-07-26",
                                            "2|B|1|" & Now.Month & "|" & Now.Day & "|1990|1|0|0|0|Lucie|2000-01-01|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 main.searchBirthdayMenuItem.PerformClick()
                 Dim search As searchBirthdayForm = Forms.searchBirthdayForm
                 search.searchTextBox.Text = "jea"
                 ' The match ignores case, and the "R" entry is never searched, so only Jean is
                 ' found.
                 search.searchButton.PerformClick()
                 Assert.Equal({"Jean"}, rowTexts(search.foundRecordsDataGrid))
                 ' Row 0's hidden third cell holds index 1, which becomes selectedReminderIndex.
                 clickRow(search, search.foundRecordsDataGrid, 0)
                 search.searchModifButton.PerformClick()
                 Dim edit As editBirthdayForm = Forms.editBirthdayForm
                 Assert.Equal({"Jean", "1949"}, {edit.birthdayText.Text, CStr(edit.YearUpDown.Value)})
                 edit.RecallUpDown.Value = 2
                 edit.saveButton.PerformClick()
                 ' Editing replaces the entry in place, so it keeps position and index 1.
                 Assert.Equal(1, tableReminders(1).index)
                 Assert.Equal(2, tableReminders(1).recall)

                 main.searchBirthdayMenuItem.PerformClick()
                 search = Forms.searchBirthdayForm
                 ' After a search on another date, each entry is listed once.
                 search.searchDateCheckBox.Checked = True
                 search.DatePicker.Value = Now.Date.AddDays(3)
                 search.ListAllButton.PerformClick()
                 ' Only "B" and "E" entries are listed, so the reminder at index 0 is absent.
                 Assert.Equal({"Jean", "Lucie"}, rowTexts(search.foundRecordsDataGrid))
                 clickRow(search, search.foundRecordsDataGrid, 0)
                 ' Yes confirms the deletion; No declines editing others, which closes the form.
                 answer(MsgBoxResult.Yes, MsgBoxResult.No)
                 search.searchDeleteButton.PerformClick()
                 ' RemoveAt(1) shifts Lucie to position 1, and reindexReminders gives her index 1
                 ' before the save.
                 Assert.Equal({"0|Pas un anniversaire", "1|Lucie"}, tableReminders.Select(Function(r) r.index & "|" & r.Text))
                 Assert.Equal(2, IO.File.ReadAllLines(dataFile("reminders.txt")).Length)
             End Sub)
    End Sub

    <Fact>
    Public Sub ABirthdayOfUnknownYearSwitchedToAnotherEventAndBack()
        OnUi(Sub()
                 startProgram()
                 ' A year below 0 is an unknown year too.
                 writeData("reminders.txt", "0|B|1|7|26|-1|1|0|0|0|Jean|2000-01-01|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 ' Searching by date from a day before today, then back to the words.
                 main.mainDatePicker.Value = Now.Date.AddDays(-1)
                 main.searchBirthdayMenuItem.PerformClick()
                 Dim search As searchBirthdayForm = Forms.searchBirthdayForm
                 search.searchDateCheckBox.Checked = True
                 ' Unchecking sets the picker to MinDate rather than the earlier selectedDay,
                 ' which a DateTimePicker would reject as below MinDate; the assertion shows the
                 ' handler ran to its end.
                 search.searchDateCheckBox.Checked = False
                 Assert.True(search.searchTextBox.Enabled)
                 search.ListAllButton.PerformClick()
                 clickRow(search, search.foundRecordsDataGrid, 0)
                 search.searchModifButton.PerformClick()
                 Dim edit As editBirthdayForm = Forms.editBirthdayForm
                 Assert.True(edit.unknownBirthYearCheckBox.Checked)
                 edit.otherEventRadioButton.Checked = True
                 edit.birthdayRadioButton.Checked = True
                 Assert.True(edit.unknownBirthYearCheckBox.Checked)
                 ' After switching to another event type and back, the year is still shown as
                 ' unknown, at 0.
                 Assert.Equal(0D, edit.YearUpDown.Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub AnUndatedAnniversaryCanBeTurnedIntoAReminder()
        OnUi(Sub()
                 startProgram()
                 writeData("reminders.txt", "0|E|1|6|21|0|1|0|0|0|Fête de la musique|2000-01-01|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 main.searchBirthdayMenuItem.PerformClick()
                 Dim search As searchBirthdayForm = Forms.searchBirthdayForm
                 ' A Year of 0 on an "E" entry makes the modify button ask to turn it into a
                 ' reminder.
                 search.ListAllButton.PerformClick()
                 clickRow(search, search.foundRecordsDataGrid, 0)
                 answer(MsgBoxResult.Yes)
                 ' Yes writes the type "R" back into tableReminders and opens editReminderForm
                 ' instead of editBirthdayForm.
                 search.searchModifButton.PerformClick()
                 Dim edit As editReminderForm = Forms.editReminderForm
                 Assert.Equal("Fête de la musique", edit.editReminderText.Text)
                 Assert.Equal(1, edit.editReminderRepeatCombo.SelectedIndex)
                 edit.editReminderSaveButton.PerformClick()
                 Dim r As remindRecord = tableReminders.Single()
                 ' Only the type changes: the fixed date, 21 June, and the yearly repeat are kept.
                 Assert.Equal({"R", "1", "21", "6", "1"}, New String() {r.recType, r.dateType, r.Day, r.Month, r.repeat})
                 ' saveRemindersOnDisk joins the fields with tabs, so the line begins with index 0
                 ' and the new type.
                 Assert.StartsWith("0" & vbTab & "R" & vbTab, IO.File.ReadAllText(dataFile("reminders.txt")))
             End Sub)
    End Sub

End Class
