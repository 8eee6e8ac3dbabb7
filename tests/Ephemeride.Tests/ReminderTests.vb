''' <summary>Adding, finding, editing, deleting and postponing reminders through their dialogs.</summary>
Public Class ReminderTests

    <Fact>
    Public Sub AddAReminderThroughItsDialog()
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 main.mainDatePicker.Value = #3/10/2027#
                 ' The new reminder starts on the main window's date, as the check on the picker
                 ' shows.
                 main.AddReminderMenuItem.PerformClick()
                 Dim form As editReminderForm = Forms.editReminderForm
                 Assert.False(form.editReminderSaveButton.Enabled)
                 Assert.Equal(#3/10/2027#, form.editReminderDatePicker.Value.Date)
                 ' Ctrl+Enter puts a line break in the text.
                 form.editReminderText.Text = "Réviser la voiture" & vbCrLf & "et les pneus"
                 ' Repeat index 1 is saved as repeat 1. This brings the reminder back on 10 March
                 ' 2028 after the restart.
                 form.editReminderRepeatCombo.SelectedIndex = 1
                 ' Two days of notice show the reminder from 8 March, with a date prefix.
                 form.editReminderAdvanceDisplayCount.Value = 2
                 ' The No declines adding another reminder, so the dialog closes.
                 answer(MsgBoxResult.No)
                 form.editReminderSaveButton.PerformClick()

                 Dim r As remindRecord = tableReminders.Single()
                 ' The fields are compared as strings. dateType 1 is a fixed date, and day, month
                 ' and year come from the picker.
                 Assert.Equal({"R", "1", "10", "3", "2027", "1", "2"}, New String() {r.recType, r.dateType, r.Day, r.Month, r.Year, r.repeat, r.notice})
                 Assert.Contains("Réviser la voiture", IO.File.ReadAllText(dataFile("reminders.txt")))
                 ' Each line of the text becomes a line of the box. On the target day no date
                 ' prefix is added.
                 Assert.Equal({"Réviser la voiture", "et les pneus"}, main.RemindersTextBox.Lines)
                 main.mainDatePicker.Value = #3/8/2027#
                 ' On a notice day only the first line gets the "10/03 : " prefix.
                 Assert.Equal({"10/03 : Réviser la voiture", "et les pneus"}, main.RemindersTextBox.Lines)

                 ' Closed and started again, the program still has it.
                 main = restartProgram()
                 ' The reminder shows one year later because it repeats every year.
                 main.mainDatePicker.Value = #3/10/2028#
                 Assert.Equal({"Réviser la voiture", "et les pneus"}, main.RemindersTextBox.Lines)
                 ' The text read back from disk keeps its CRLF between the two lines.
                 Assert.Equal("Réviser la voiture" & vbCrLf & "et les pneus", tableReminders.Single().Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub AddVariableAndEndOfMonthRemindersOneAfterTheOther()
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 ' 16 December 2026 is the third Wednesday of the month: 1 December is a Tuesday,
                 ' so the Wednesdays fall on the 2nd, 9th and 16th. Ticking the box below fills
                 ' the combos from this date.
                 main.mainDatePicker.Value = #12/16/2026#
                 main.AddReminderMenuItem.PerformClick()
                 Dim form As editReminderForm = Forms.editReminderForm
                 ' The third Wednesday, first of December as the date gives it, then of every month.
                 form.editReminderText.Text = "Réunion"
                 form.editReminderVariableDateCheckBox.Checked = True
                 Assert.Equal({2, 3, 12}, {form.editReminderVariableRankCombo.SelectedIndex, form.editReminderVariableWeekDayCombo.SelectedIndex, form.editReminderVariableMonthCombo.SelectedIndex})
                 ' The locked repeat list follows the month: every year for a named month.
                 Assert.Equal(1, form.editReminderRepeatCombo.SelectedIndex)
                 ' Month index 0 sets the repeat to 2, every month. A named month sets it back to
                 ' 1, every year.
                 form.editReminderVariableMonthCombo.SelectedIndex = 0
                 Assert.Equal(2, form.editReminderRepeatCombo.SelectedIndex)
                 form.editReminderVariableMonthCombo.SelectedIndex = 3
                 Assert.Equal({1, 3}, {form.editReminderRepeatCombo.SelectedIndex, form.editReminderVariableMonthCombo.SelectedIndex})
                 ' The reminder is saved as monthly, and the queued Yes asks for another reminder.
                 form.editReminderVariableMonthCombo.SelectedIndex = 0
                 answer(MsgBoxResult.Yes)
                 form.editReminderSaveButton.PerformClick()

                 ' "Add another?" brings the form back to a new reminder.
                 Assert.True(form.Visible)
                 Assert.Equal("", form.editReminderText.Text)
                 Assert.False(form.editReminderVariableDateCheckBox.Checked)
                 ' The dialog resets the repeat to index 0.
                 Assert.Equal(0, form.editReminderRepeatCombo.SelectedIndex)
                 ' Two days before the end of every month.
                 form.editReminderText.Text = "Loyer"
                 ' 29 December is two days before the 31st, so ticking the end-of-month box sets
                 ' its stepper to 2.
                 form.editReminderDatePicker.Value = #12/29/2026#
                 form.editReminderRepeatCombo.SelectedIndex = 2
                 form.endOfMonthCheckBox.Checked = True
                 Assert.Equal(2D, form.endOfMonthUpDown.Value)
                 answer(MsgBoxResult.No)
                 form.editReminderSaveButton.PerformClick()

                 ' "Chaque mois" repeats every month.
                 Assert.Equal({"2|2|3|0|2", "3|2|0|12|2"}, tableReminders.Select(Function(r) Join(New String() {r.dateType, r.Day, r.weekDay, r.Month, r.repeat}, "|")))
                 Assert.Equal(2, IO.File.ReadAllLines(dataFile("reminders.txt")).Length)
                 main.mainDatePicker.Value = #1/20/2027#
                 ' 1 January 2027 is a Friday, so the Wednesdays fall on the 6th, 13th and 20th,
                 ' and the 20th is the third.
                 Assert.Equal({"Réunion"}, main.RemindersTextBox.Lines)
                 main.mainDatePicker.Value = #2/26/2027#
                 ' February 2027 has 28 days. Two days back from the 28th gives the 26th.
                 Assert.Equal({"Loyer"}, main.RemindersTextBox.Lines)
             End Sub)
    End Sub

    <Fact>
    Public Sub EndOfMonthBoxIsOfferedOnlyNearTheEndOfARepeatedFixedDate()
        OnUi(Sub()
                 startProgram().AddReminderMenuItem.PerformClick()
                 Dim form As editReminderForm = Forms.editReminderForm
                 ' A 15 December date does not offer the end-of-month box, and a 21 December date
                 ' does.
                 form.editReminderDatePicker.Value = #12/15/2026#
                 form.editReminderRepeatCombo.SelectedIndex = 1
                 Assert.False(form.endOfMonthBox.Visible)
                 form.editReminderDatePicker.Value = #12/21/2026#
                 Assert.True(form.endOfMonthBox.Visible)
                 form.endOfMonthCheckBox.Checked = True
                 ' Three days before the end, whatever order the machine writes dates in.
                 monthFirst(Sub() form.endOfMonthUpDown.Value = 3)
                 Assert.Equal(#12/28/2026#, form.editReminderDatePicker.Value.Date)
                 ' Once or every week, or a variable date: hidden and unticked.
                 form.editReminderRepeatCombo.SelectedIndex = 3
                 Assert.False(form.endOfMonthBox.Visible)
                 Assert.False(form.endOfMonthCheckBox.Checked)
                 form.editReminderRepeatCombo.SelectedIndex = 2
                 ' A variable date hides the box even with a monthly repeat.
                 form.editReminderVariableDateCheckBox.Checked = True
                 Assert.False(form.endOfMonthBox.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub AOneTimeReminderAlreadyPastIsRefused()
        OnUi(Sub()
                 startProgram().AddReminderMenuItem.PerformClick()
                 Dim form As editReminderForm = Forms.editReminderForm
                 form.editReminderText.Text = "Trop tard"
                 ' The date is three days ago and the recall is two days, so the last day it shows
                 ' is yesterday, and the save is refused. The Ok answers the refusal.
                 form.editReminderDatePicker.Value = Now.Date.AddDays(-3)
                 form.editReminderRecallUpDown.Value = 2
                 answer(MsgBoxResult.Ok)
                 form.editReminderSaveButton.PerformClick()
                 ' messages was emptied by startProgram, so Single means that exactly one box was
                 ' shown.
                 Assert.Contains("dépassée", messages.Single())
                 Assert.Empty(tableReminders)
                 ' Shown until today: still saved.
                 form.editReminderRecallUpDown.Value = 3
                 answer(MsgBoxResult.No)
                 form.editReminderSaveButton.PerformClick()
                 Assert.Single(tableReminders)
             End Sub)
    End Sub

    <Fact>
    Public Sub FindEditAndDeleteAReminder()
        OnUi(Sub()
                 startProgram()
                 writeData("reminders.txt", "0|R|1|3|10|2030|0|0|0|0|Acheter du pain|2030-03-10|1949-07-26",
                                            "1|R|1|3|12|2030|0|0|0|0|Appeler le plombier|2030-03-12|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 main.searchReminderMenuItem.PerformClick()
                 Dim search As searchReminderForm = Forms.searchReminderForm
                 ' Any one of the words finds a reminder.
                 search.searchReminderTextBox.Text = "PLOMBIER pain"
                 search.searchButton.PerformClick()
                 ' The grid lists the matches in index order, not in the order of the search
                 ' words.
                 Assert.Equal({"Acheter du pain", "Appeler le plombier"}, rowTexts(search.foundRemindersDataGrid))
                 clickRow(search, search.foundRemindersDataGrid, 1)
                 search.searchModifButton.PerformClick()
                 Dim edit As editReminderForm = Forms.editReminderForm
                 Assert.Equal("Appeler le plombier", edit.editReminderText.Text)
                 Assert.Equal(#3/12/2030#, edit.editReminderDatePicker.Value.Date)
                 edit.editReminderText.Text = "Appeler le plombier mardi"
                 ' No answer is queued, so the driver would cancel any box shown on this save.
                 edit.editReminderSaveButton.PerformClick()
                 ' The edited reminder keeps its index.
                 Assert.Equal(1, tableReminders(1).index)
                 Assert.Equal("Appeler le plombier mardi", tableReminders(1).Text)

                 main.searchReminderMenuItem.PerformClick()
                 search = Forms.searchReminderForm
                 search.remindersListAllButton.PerformClick()
                 clickRow(search, search.foundRemindersDataGrid, 0)
                 ' The Yes confirms the deletion, and the No answers the next box.
                 answer(MsgBoxResult.Yes, MsgBoxResult.No)
                 search.searchDeleteButton.PerformClick()
                 ' The one left is reindexed to its new position, on disk too.
                 Assert.Equal(0, tableReminders.Single().index)
                 ' The first field of the remaining line on disk is its new index, 0.
                 Assert.StartsWith("0" & vbTab & "R" & vbTab, IO.File.ReadAllLines(dataFile("reminders.txt")).Single())
                 Assert.Contains("Appeler le plombier mardi", IO.File.ReadAllText(dataFile("reminders.txt")))
             End Sub)
    End Sub

    <Fact>
    Public Sub SearchRemindersByDisplayDateWithItsStepper()
        OnUi(Sub()
                 startProgram()
                 ' The first record has one day of notice, so it shows from 9 March. The second is
                 ' a variable date repeated every year.
                 writeData("reminders.txt", "0|R|1|3|10|2030|0|0|1|0|Acheter du pain|2030-03-10|1949-07-26",
                                            "1|R|2|3|2|2030|1|3|0|0|Réunion|2030-03-20|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 main.mainDatePicker.Value = #3/9/2030#
                 main.searchReminderMenuItem.PerformClick()
                 Dim search As searchReminderForm = Forms.searchReminderForm
                 ' Ticking the box searches the main window's date, 9 March, which lies within the
                 ' first record's notice.
                 search.SearchDateCheckBox.Checked = True
                 Assert.Equal({"Acheter du pain"}, rowTexts(search.foundRemindersDataGrid))
                 search.dateUpDown.Value = -1
                 Assert.Empty(rowTexts(search.foundRemindersDataGrid))
                 ' The third Wednesday of March 2030.
                 search.searchDatePicker.Value = #3/20/2030#
                 Assert.Equal({"Réunion"}, rowTexts(search.foundRemindersDataGrid))
             End Sub)
    End Sub

    <Fact>
    Public Sub PostponeARepeatingReminderThenCancelThePostponement()
        OnUi(Sub()
                 Dim today As Date = Now.Date
                 startProgram()
                 ' The record is built from today, month before day. It repeats every week (repeat
                 ' 3) and has one recall day.
                 writeData("reminders.txt", "0|R|1|" & today.Month & "|" & today.Day & "|" & today.Year & "|3|0|0|1|Sortir les poubelles|" & today.ToString("yyyy-MM-dd") & "|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 ' The program starts on today's date, so the reminder is listed at once.
                 Assert.Equal({"Sortir les poubelles"}, main.RemindersTextBox.Lines)
                 main.searchReminderMenuItem.PerformClick()
                 Dim search As searchReminderForm = Forms.searchReminderForm
                 search.remindersListAllButton.PerformClick()
                 clickRow(search, search.foundRemindersDataGrid, 0)
                 ' Selecting a row enables the postponement button.
                 Assert.True(search.sunButton.Enabled)
                 answer(MsgBoxResult.Ok)
                 ' The Ok answers the box after postponing. The reminder is put off to its next
                 ' weekly date, seven days on.
                 search.sunButton.PerformClick()
                 Assert.Equal(today.AddDays(7), tableReminders(0).skipUntil)
                 ' The main window refreshes at once, and today's occurrence is hidden.
                 Assert.Equal("", main.RemindersTextBox.Text)
                 main.mainDatePicker.Value = today.AddDays(7)
                 Assert.Equal({"Sortir les poubelles"}, main.RemindersTextBox.Lines)

                 ' Again: it offers to cancel the postponement.
                 main = restartProgram()
                 ' The postponement was read back from disk, so the reminder stays hidden after
                 ' the restart.
                 Assert.Equal("", main.RemindersTextBox.Text)
                 main.searchReminderMenuItem.PerformClick()
                 search = Forms.searchReminderForm
                 search.remindersListAllButton.PerformClick()
                 clickRow(search, search.foundRemindersDataGrid, 0)
                 answer(MsgBoxResult.Yes)
                 ' The click runs under a month-first culture. The Yes accepts the offer to cancel
                 ' the postponement, and the text of that offer is the last message.
                 monthFirst(AddressOf search.sunButton.PerformClick)
                 Assert.Contains("annuler ce report", messages.Last())
                 Assert.Equal(noPostponement, tableReminders(0).skipUntil)
                 ' Cancelling shows the reminder again at once.
                 Assert.Equal({"Sortir les poubelles"}, main.RemindersTextBox.Lines)

                 ' Deleted, and more to change: nothing is selected, so nothing can be postponed.
                 main.searchReminderMenuItem.PerformClick()
                 search = Forms.searchReminderForm
                 search.remindersListAllButton.PerformClick()
                 clickRow(search, search.foundRemindersDataGrid, 0)
                 ' The first Yes confirms the deletion, and the second Yes keeps the search open
                 ' for more changes.
                 answer(MsgBoxResult.Yes, MsgBoxResult.Yes)
                 search.searchDeleteButton.PerformClick()
                 Assert.Empty(tableReminders)
                 ' With no row left, the postponement button is disabled.
                 Assert.False(search.sunButton.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingTheRemindersBoxListsTheEntriesShown()
        OnUi(Sub()
                 Dim today As Date = Now.Date
                 Dim fields As String = "|" & today.Month & "|" & today.Day & "|"
                 startProgram()
                 ' The first record falls on another day. The other two share today's day and
                 ' month: one for this year, and one birthday from 1980.
                 writeData("reminders.txt", "0|R|1|3|10|2030|0|0|0|0|Pas ce jour|2030-03-10|1949-07-26",
                                            "1|R|1" & fields & today.Year & "|0|0|0|0|Rendez-vous|2000-01-01|1949-07-26",
                                            "2|B|1" & fields & "1980|1|0|0|0|Marie|2000-01-01|1949-07-26")
                 Dim main As mainForm = restartProgram()
                 ' The birthday's age is this year minus 1980.
                 Assert.Equal({"Rendez-vous", "Anniversaire de Marie (" & (today.Year - 1980) & " ans)"}, main.RemindersTextBox.Lines)
                 ' After the leading 0 come the indexes of the two shown records, 1 and 2.
                 Assert.Equal({0, 1, 2}, displayedRemindersindex)
                 raise(main, "RemindersTextBox_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                 Dim search As searchReminderForm = Forms.searchReminderForm
                 Assert.True(search.Visible)
                 ' The grid lists the texts without the birthday's prefix and age.
                 Assert.Equal({"Rendez-vous", "Anniversaire de Marie"}, rowTexts(search.foundRemindersDataGrid))
                 search.Close()

                 ' A day with nothing shown offers to add a reminder.
                 main.mainDatePicker.Value = today.AddDays(1)
                 ' Nothing shows tomorrow, so only the leading 0 is left.
                 Assert.Equal({0}, displayedRemindersindex)
                 ' The Yes accepts the offer to add a reminder, and the edit dialog opens.
                 answer(MsgBoxResult.Yes)
                 raise(main, "RemindersTextBox_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                 Assert.True(Forms.editReminderForm.Visible)
             End Sub)
    End Sub

End Class
