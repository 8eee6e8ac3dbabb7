''' <summary>
''' Lets the user find reminders by words in their text, by a chosen day, or all at once, and then
''' edit, delete or postpone the one picked in the grid. Every listing fills foundRemindersDataGrid
''' with the target date, text and index of records from the shared tableReminders. A grid click
''' turns the index column back into selectedReminderIndex, which the edit, delete and postpone
''' buttons all read. Changes go back through the shared routines saveRemindersOnDisk and
''' displayReminders. Records of type "R" are reminders; other types, such as "B" for birthdays, are
''' listed here only when the form opens with showROD set.
''' </summary>
Public Class searchReminderForm

    Private Sub abortButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abortButton.Click
        Me.Close()
    End Sub

    Private Sub searchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchButton.Click
        foundRemindersDataGrid.Rows.Clear()

        Dim foundReminderLine As String()

        ' Splits the trimmed query at spaces into searchedWords, growing the array by one slot per
        ' word. InStr is 1-based, so separationPos is the position of the first space, and
        ' Substring(0, separationPos) takes the word plus that space, which RTrim drops. Trimming
        ' the rest absorbs runs of spaces, and when no space is left (separationPos 0) the
        ' remainder becomes the last word. Example: "pay  the rent" gives pay, the, rent.
        Dim searchedWords As String() = {}
        Dim workingString As String = Trim(searchReminderTextBox.Text)
        Dim separationPos As Integer = InStr(workingString, " ")
        Do While Len(workingString) > 0
            ReDim Preserve searchedWords(searchedWords.Length)
            If separationPos > 1 Then
                searchedWords(searchedWords.Length - 1) = RTrim(workingString.Substring(0, separationPos))
                workingString = Trim(workingString.Substring(separationPos))
                separationPos = InStr(workingString, " ")
            Else
                searchedWords(searchedWords.Length - 1) = workingString.Substring(0)
                workingString = ""
            End If

        Loop
        ' A reminder matches when its text contains any of the words, ignoring case; Exit For
        ' stops at the first hit, so each record is added once even when several words match.
        For Each sourceRecord As remindRecord In tableReminders
            If sourceRecord.rectype = "R" Then
                For Each searchedWord As String In searchedWords
                    If InStr(sourceRecord.Text.ToLower, searchedWord.ToLower) > 0 Then
                        foundReminderLine = New String() {CStr(sourceRecord.targetDate), sourceRecord.Text, CStr(sourceRecord.index)}
                        foundRemindersDataGrid.Rows.Add(foundReminderLine)
                        Exit For
                    End If
                Next
            End If
        Next

    End Sub

    Private Sub searchReminderTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchReminderTextBox.TextChanged
        ' The search button is usable only with at least three non-blank characters, so the button
        ' never runs a search on an empty query.
        If Len(Trim(searchReminderTextBox.Text)) > 2 Then
            searchButton.Enabled = True
        Else
            searchButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Lists every reminder of type R with no filter, in tableReminders order.
    ''' </summary>
    Private Sub remindersListAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remindersListAllButton.Click
        Dim foundReminderLine As String()
        foundRemindersDataGrid.Rows.Clear()
        For Each sourceRecord As remindRecord In tableReminders
            If sourceRecord.rectype = "R" Then
                foundReminderLine = New String() {CStr(sourceRecord.targetDate), sourceRecord.Text, CStr(sourceRecord.index)}
                foundRemindersDataGrid.Rows.Add(foundReminderLine)
            End If
        Next
    End Sub

    Private Sub searchModifButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchModifButton.Click
        ' The selected record's type picks the edit form and sets its matching context to 1 before
        ' showing it; this form closes right after.
        If tableReminders(selectedReminderIndex).recType = "R" Then
            editReminderContext = 1
            editReminderForm.Show()
        Else
            editBirthdayContext = 1
            editBirthdayForm.Show()
        End If
        Me.Close()
    End Sub

    Private Sub foundRemindersDataGrid_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles foundRemindersDataGrid.CellMouseClick
        Dim EditedRow As DataGridViewRow
        ' CurrentCellAddress.Y is -1 when the grid has no current cell, so the click then does
        ' nothing.
        Dim editedRowIndex As Integer = foundRemindersDataGrid.CurrentCellAddress.Y
        If editedRowIndex < 0 Then
            Exit Sub
        End If

        EditedRow = foundRemindersDataGrid.Rows(editedRowIndex)
        foundRemindersDataGrid.Rows(editedRowIndex).Selected = True

        ' Only a row with text counts as a selection; its third column holds the record index,
        ' used directly as a position in tableReminders by every action button. A row with empty
        ' text disables all three buttons.
        If Len(EditedRow.Cells(1).Value) > 0 Then
            selectedReminderIndex = Val(EditedRow.Cells(2).Value)
            searchModifButton.Enabled = True
            searchDeleteButton.Enabled = True
            Dim rec As remindRecord = tableReminders(selectedReminderIndex)
            ' Postponing is offered only for a reminder whose notice-to-recall window contains
            ' today and that repeats with a nonzero notice or recall. Example: target on the 10th,
            ' notice 3, recall 2 gives a window from the 7th to the 12th.
            If rec.rectype = "R" _
            And Now.Date >= rec.targetDate.AddDays(-rec.notice) _
            And Now.Date <= rec.targetDate.AddDays(rec.recall) Then
                If (tableReminders(selectedReminderIndex).repeat > 0 And (tableReminders(selectedReminderIndex).recall > 0 Or tableReminders(selectedReminderIndex).notice > 0)) Then
                    sunButton.Enabled = True
                Else
                    sunButton.Enabled = False
                End If
            Else
                sunButton.Enabled = False
            End If
            ' si c'est un pense-bête sans répétition et qu'il a été affiché on n'affiche pas la possibilité de lui faire l'école buissonière (sauf on pourrait toujours le modifier et le remoudre demain !)
        Else
            searchModifButton.Enabled = False
            searchDeleteButton.Enabled = False
            sunButton.Enabled = False
        End If
    End Sub

    Private Sub searchDeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchDeleteButton.Click
        ' The type is read before RemoveAt, because after removal the same index points at another
        ' record or past the end of the list.
        Dim recType As String = tableReminders(selectedReminderIndex).recType
        Dim reply As MsgBoxResult
        If tableReminders(selectedReminderIndex).recType = "R" Then
            reply = MsgBox("voulez-vous vraiment supprimer le pense-bête: " & tableReminders(selectedReminderIndex).Text & " ?", MsgBoxStyle.YesNo)
        Else
            reply = MsgBox("voulez-vous vraiment supprimer l'anniversaire de " & tableReminders(selectedReminderIndex).Text & " ?", MsgBoxStyle.YesNo)
        End If
        If reply = MsgBoxResult.Yes Then
            ' After removal the list is reindexed, written to disk and the main display refreshed,
            ' in that order.
            tableReminders.RemoveAt(selectedReminderIndex)
            reindexReminders()
            saveRemindersOnDisk()
            displayReminders()
            If recType = "R" Then
                reply = MsgBox("Le pense-bête a bien été supprimé." & vbCrLf & "Voulez-vous modifier ou supprimer d'autres pense-bêtes?", MsgBoxStyle.YesNo)
                If reply = MsgBoxResult.Yes Then
                    ' The grid is refilled with all reminders and the action buttons are disabled,
                    ' since the old row indexes no longer match tableReminders.
                    remindersListAllButton_Click(sender, e)
                    searchDeleteButton.Enabled = False
                    searchModifButton.Enabled = False
                    sunButton.Enabled = False
                    searchReminderTextBox.Enabled = True
                    SearchDateCheckBox.Enabled = True
                    remindersListAllButton.Enabled = True
                Else
                    Close()
                End If
            Else
                reply = MsgBox("L'anniversaire a bien été supprimé." & vbCrLf & "Voulez-vous modifier ou supprimer d'autres anniversaires?", MsgBoxStyle.YesNo)
                If reply = MsgBoxResult.Yes Then
                    ' For a birthday the birthday search form can be opened next, and this form
                    ' closes either way.
                    searchBirthdayForm.Show()
                End If
                Close()
            End If
        End If
    End Sub

    Private Sub SearchDateCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchDateCheckBox.CheckedChanged

        ' Date mode clears and locks the text search and lists reminders active on the picked day,
        ' starting from selectedDay; the other branch restores text mode with an empty grid.
        If SearchDateCheckBox.Checked Then
            searchReminderTextBox.Text = ""
            searchReminderTextBox.Enabled = False
            searchDatePicker.Value = selectedDay.Date
            dateUpDown.Enabled = True
            searchDatePicker.Enabled = True
            foundRemindersDataGrid.Rows.Clear()
            searchButton.Enabled = False
            ' Setting the picker above may already have run dateChange through its ValueChanged
            ' handler; dateChange clears the grid first, so calling it again adds no duplicate
            ' rows.
            dateChange()
        Else
            searchReminderTextBox.Text = ""
            searchReminderTextBox.Enabled = True
            dateUpDown.Enabled = False
            searchDatePicker.Enabled = False
            foundRemindersDataGrid.Rows.Clear()
            searchButton.Enabled = False
        End If

    End Sub

    Private Sub searchReminderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the picker can raise its ValueChanged handler and fill the grid by date; the
        ' showROD branch clears the grid before building its own list.
        searchDatePicker.Value = selectedDay
        searchReminderTextBox.Enabled = True
        SearchDateCheckBox.Enabled = True
        searchDatePicker.Enabled = False
        dateUpDown.Enabled = False
        remindersListAllButton.Enabled = True
        ' When showROD is set, the form opens on the entries of displayedRemindersindex from slot
        ' 1 on, birthdays included with a prefix; resetting the flag makes this a one-time
        ' listing.
        If showROD Then
            Dim foundReminderLine As String()
            foundRemindersDataGrid.Rows.Clear()

            For Index As Integer = 1 To displayedRemindersindex.Length - 1
                Dim sourceRecordIndex As Integer = displayedRemindersindex(Index)
                Dim sourceRecord As remindRecord = tableReminders(sourceRecordIndex)
                If sourceRecord.rectype = "B" Then
                    foundReminderLine = New String() {CStr(sourceRecord.targetDate), "Anniversaire de " & sourceRecord.Text, CStr(sourceRecord.index)}
                Else
                    foundReminderLine = New String() {CStr(sourceRecord.targetDate), sourceRecord.Text, CStr(sourceRecord.index)}
                End If
                foundRemindersDataGrid.Rows.Add(foundReminderLine)
            Next
            showROD = False
        End If
    End Sub

    ''' <summary>
    ''' Lists reminders whose window, from notice days before to recall days after the occurrence,
    ''' contains the picked day. Type 1 uses the stored targetDate; types 2 and 3 compute the
    ''' occurrence from the picked day with an offset of 0, yet the row still shows the stored
    ''' targetDate. Other date types are never listed. Example: occurrence on the 15th, notice 2,
    ''' recall 1 matches picked days 13 to 16.
    ''' </summary>
    Private Sub dateChange()
        foundRemindersDataGrid.Rows.Clear()

        Dim foundReminderLine As String()

        For Each sourceRecord As remindRecord In tableReminders
            If sourceRecord.rectype = "R" Then
                Dim newReminderDate As Date
                Select Case sourceRecord.dateType
                    Case 1
                        If sourceRecord.targetDate.Date.AddDays(-sourceRecord.notice) <= searchDatePicker.Value.Date _
                        And sourceRecord.targetDate.Date.AddDays(sourceRecord.recall) >= searchDatePicker.Value.Date Then

                            foundReminderLine = New String() {CStr(sourceRecord.targetDate), sourceRecord.Text, CStr(sourceRecord.index)}
                            foundRemindersDataGrid.Rows.Add(foundReminderLine)

                        End If

                    Case 2
                        newReminderDate = computeTargetDateType2(sourceRecord.Month, sourceRecord.Day, sourceRecord.weekDay, 0, searchDatePicker.Value.Date)
                        If newReminderDate.AddDays(-sourceRecord.notice) <= searchDatePicker.Value.Date _
                        And newReminderDate.AddDays(sourceRecord.recall) >= searchDatePicker.Value.Date Then

                            foundReminderLine = New String() {CStr(sourceRecord.targetDate), sourceRecord.Text, CStr(sourceRecord.index)}
                            foundRemindersDataGrid.Rows.Add(foundReminderLine)

                        End If

                    Case 3
                        newReminderDate = computeTargetDateType3(sourceRecord.Day, 0, searchDatePicker.Value.Date)
                        If newReminderDate.AddDays(-sourceRecord.notice) <= searchDatePicker.Value.Date _
                        And newReminderDate.AddDays(sourceRecord.recall) >= searchDatePicker.Value.Date Then

                            foundReminderLine = New String() {CStr(sourceRecord.targetDate), sourceRecord.Text, CStr(sourceRecord.index)}
                            foundRemindersDataGrid.Rows.Add(foundReminderLine)

                        End If
                End Select
            End If
        Next
    End Sub

    Private Sub searchDatePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchDatePicker.ValueChanged
        foundRemindersDataGrid.Rows.Clear()
        dateChange()
    End Sub

    Private Sub dateUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateUpDown.ValueChanged
        ' The spin control acts as previous and next day buttons: +1 or -1 moves the picker one
        ' day, which refreshes the grid through its ValueChanged handler. The reset to 0 lets the
        ' next click register again; it re-enters this handler with 0, which changes nothing.
        If dateUpDown.Value = 1 Then
            searchDatePicker.Value = searchDatePicker.Value.AddDays(1)
        End If
        If dateUpDown.Value = -1 Then
            searchDatePicker.Value = searchDatePicker.Value.AddDays(-1)
        End If
        dateUpDown.Value = 0

    End Sub

    Private Sub sunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sunButton.Click

        Dim reminder As remindRecord = tableReminders(selectedReminderIndex)
        Dim reply As MsgBoxResult
        ' A record already postponed, with skipUntil later than noPostponement, is offered
        ' cancellation; setting reply to Ok sends that choice through the shared save path below.
        If reminder.skipUntil > noPostponement Then

            reply = MsgBox("Ce pense-bête avait été marqué pour ne plus s'afficher avant la prochaine échéance du " & CStr(reminder.skipUntil) & ". Voulez-vous annuler ce report?", MsgBoxStyle.YesNo)
            If reply = MsgBoxResult.Yes Then
                reminder.skipUntil = noPostponement
                reply = MsgBoxResult.Ok
            End If
        Else
            ' Otherwise skipUntil is set to the next occurrence for the repeat period (1 yearly, 2
            ' monthly, 3 weekly), and the user confirms with OK or Cancel.
            Select Case reminder.repeat
                Case 1
                    Select Case reminder.dateType
                        Case 1
                            reminder.skipUntil = reminder.targetDate.AddYears(1)
                        Case 2
                            ' For a type 2 rule the next occurrence is searched from the day after
                            ' the recall window ends, that is targetDate plus recall plus one.
                            reminder.skipUntil = computeTargetDateType2(reminder.Month, reminder.Day, reminder.weekDay, reminder.recall, reminder.targetDate.AddDays(reminder.recall + 1))
                        Case 3
                            reminder.skipUntil = computeTargetDateType3(reminder.Day, reminder.recall, reminder.targetDate.AddYears(1))
                    End Select
                    reply = MsgBox("L'élément sélectionné ne s'affichera plus jusqu'à l'année prochaine.", MsgBoxStyle.OkCancel)
                Case 2
                    Select Case reminder.dateType
                        Case 1
                            ' AddMonths keeps the day when it exists; a target on the 31st gives
                            ' the last day of a shorter next month.
                            reminder.skipUntil = reminder.targetDate.AddMonths(1)
                        Case 2
                            reminder.skipUntil = computeTargetDateType2(reminder.Month, reminder.Day, reminder.weekDay, reminder.recall, reminder.targetDate.AddDays(reminder.recall + 1))
                        Case 3
                            reminder.skipUntil = computeTargetDateType3(reminder.Day, reminder.recall, reminder.targetDate.AddMonths(1))
                    End Select
                    reply = MsgBox("L'élément sélectionné ne s'affichera plus jusqu'au mois prochain.", MsgBoxStyle.OkCancel)
                Case 3
                    ' Weekly repeats skip exactly seven days, whatever the date type.
                    reminder.skipUntil = reminder.targetDate.AddDays(7)
                    reply = MsgBox("L'élément sélectionné ne s'affichera plus jusqu'à la semaine prochaine.", MsgBoxStyle.OkCancel)
            End Select
        End If
        ' Only an OK answer writes the record back, saves and redisplays. A No or Cancel, or a
        ' repeat value outside 1 to 3 that leaves reply at its default, discards the change, and
        ' the form closes in every case.
        If reply = MsgBoxResult.Ok Then
            tableReminders(selectedReminderIndex) = reminder
            saveRemindersOnDisk()
            displayReminders()
        End If
        Close()
    End Sub
End Class
