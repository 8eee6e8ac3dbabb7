''' <summary>
''' Lets the user create a new event or edit an existing one, depending on the shared
''' editEventContext value: 0 means new, otherwise the tableEvents entry at selectedEventIndex is
''' edited. Loading fills the controls either from selectedDay or from that stored record. The check
''' box switches between a fixed day/month/year date and a variable date given as rank, weekday and
''' month. Saving builds an eventRecord from the controls, computes its targetDate relative to
''' selectedDay, hands it to saveEvent and then calls displayEvents.
''' </summary>
Public Class editEventForm


    Private Sub abortButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abortButton.Click
        Close()
    End Sub

    Private Sub editEventForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Nouvel évènement
        If (editEventContext = 0) Then

            ' Index 2 is the type that the save handler stores as "E".
            eventTypeComboBox.SelectedIndex = 2
            eventDayUpDown.Value = selectedDay.Day
            eventMonthUpDown.Value = selectedDay.Month
            eventYearUpDown.Value = selectedDay.Year
            eventTextBox.Text = ""
            ' Save stays disabled until TextChanged sees more than two non-blank characters.
            eventSaveButton.Enabled = False

        Else

            Dim currentRecord As eventRecord = tableEvents(selectedEventIndex)

            ' Mirrors the save mapping ("B" to 0, "D" to 1), so any other code is shown, and would
            ' be saved again, as "E".
            Select Case currentRecord.rectype

                Case "B"

                    eventTypeComboBox.SelectedIndex = 0

                Case "D"

                    eventTypeComboBox.SelectedIndex = 1

                Case Else

                    eventTypeComboBox.SelectedIndex = 2

            End Select

            eventTextBox.Text = currentRecord.Text

            ' Variable dates reuse Day for the rank index, keep weekDay as an index, and store
            ' Month as 1 to 12, hence the minus one for the combo.
            If currentRecord.dateType = 1 Then
                eventDayUpDown.Value = currentRecord.Day
                eventMonthUpDown.Value = currentRecord.Month
                eventYearUpDown.Value = currentRecord.Year
                eventVariableDateCheckBox.Checked = False

            Else

                ' Checking the box here can fire CheckedChanged, which presets rank, weekday and
                ' month from selectedDay, so the record's values must be set after it.
                eventVariableDateCheckBox.Checked = True
                eventRankComboBox.SelectedIndex = currentRecord.Day
                eventWeekdayComboBox.SelectedIndex = currentRecord.weekDay
                eventMonthComboBox.SelectedIndex = currentRecord.Month - 1
                eventDayUpDown.Enabled = False
                eventMonthUpDown.Enabled = False
                eventYearUpDown.Enabled = False

            End If

        End If

    End Sub

    Private Sub eventTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eventTextBox.TextChanged
        ' For example, "ab " trims to length 2 and keeps Save disabled, while "abc" enables it.
        If Len(Trim(eventTextBox.Text)) > 2 Then eventSaveButton.Enabled = True Else eventSaveButton.Enabled = False
    End Sub

    Private Sub eventVariableDateCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eventVariableDateCheckBox.CheckedChanged

        If eventVariableDateCheckBox.Checked Then
            eventDayUpDown.Enabled = False
            eventMonthUpDown.Enabled = False
            eventYearUpDown.Enabled = False
            eventRankComboBox.Enabled = True
            eventWeekdayComboBox.Enabled = True
            eventMonthComboBox.Enabled = True
            ' A day in the last seven days of the month gets rank index 4. Otherwise the index is
            ' ceiling(day/7)-1, so the 15th gives ceiling(2.14)=3, which becomes index 2.
            If selectedDay.Day > (DateTime.DaysInMonth(selectedDay.Year, selectedDay.Month) - 7) Then eventRankComboBox.SelectedIndex = 4 Else eventRankComboBox.SelectedIndex = Math.Ceiling(selectedDay.Day / 7) - 1
            eventWeekdayComboBox.SelectedIndex = selectedDay.DayOfWeek
            eventMonthComboBox.SelectedIndex = selectedDay.Month - 1

        Else
            ' Unchecking resets the fixed fields to selectedDay and drops any earlier entry.
            eventDayUpDown.Value = selectedDay.Day
            eventMonthUpDown.Value = selectedDay.Month
            eventYearUpDown.Value = selectedDay.Year
            eventDayUpDown.Enabled = True
            eventMonthUpDown.Enabled = True
            eventYearUpDown.Enabled = True
            eventRankComboBox.Enabled = False
            eventWeekdayComboBox.Enabled = False
            eventMonthComboBox.Enabled = False
        End If
    End Sub

    Private Sub eventSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eventSaveButton.Click

        ' Donnees enregistrement
        Dim tmpRecord As New eventRecord
        tmpRecord.Text = eventTextBox.Text

        ' If no type is selected, rectype is left unset.
        Select Case eventTypeComboBox.SelectedIndex
            Case 0

                tmpRecord.rectype = "B"

            Case 1

                tmpRecord.rectype = "D"

            Case 2

                tmpRecord.rectype = "E"

        End Select

        If eventVariableDateCheckBox.Checked Then

            tmpRecord.dateType = 2

            ' Uses the same encoding that the load handler reads back; Year is stored as 0.
            tmpRecord.Day = eventRankComboBox.SelectedIndex
            tmpRecord.weekDay = eventWeekdayComboBox.SelectedIndex
            tmpRecord.Month = eventMonthComboBox.SelectedIndex + 1
            tmpRecord.Year = 0

            tmpRecord.targetDate = computeTargetDateType2(tmpRecord.Month, tmpRecord.Day, tmpRecord.weekDay, 0, selectedDay)

        Else

            tmpRecord.dateType = 1

            tmpRecord.Day = eventDayUpDown.Value
            tmpRecord.Month = eventMonthUpDown.Value
            tmpRecord.Year = eventYearUpDown.Value
            tmpRecord.weekDay = 0

            ' The target date uses selectedDay's year, not the year that was entered.
            tmpRecord.targetDate = computeEventTargetDateType1(tmpRecord.Day, tmpRecord.Month, selectedDay.Year)

        End If

        ' Only edits carry the existing index; new records keep the default.
        If editEventContext = 1 Then tmpRecord.index = selectedEventIndex

        ' On sauvegarde l'enregistrement
        saveEvent(tmpRecord)
        displayEvents()

        If editEventContext = 1 Then
            If MsgBox("L'évènement à bien été mis à jour. Voulez-vous modifier ou supprimer d'autres évènements historiques?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then searchEventForm.Show()
            Close()
        Else

            ' Answering Yes clears the text, which disables Save again, and keeps the type and
            ' date for the next entry.
            If MsgBox("L'évènement a bien été enregistré. Voulez-vous ajouter un autre évènement?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then eventTextBox.Text = "" Else Close()
        End If

    End Sub
End Class
