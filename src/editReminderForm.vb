''' <summary>
''' Lets the user create a new reminder or edit an existing one, then stores it in tableReminders,
''' writes that list to disk and redisplays it. On load, initEditReminderForm fills the controls
''' from a blank reminder dated selectedDay when editReminderContext is 0, otherwise from
''' tableReminders(selectedReminderIndex). The event handlers drive one another: moving the date
''' picker resets the variable rank, weekday and month combos, the variable-date box and the month
''' combo lock the repeat combo to monthly or yearly, and checkValidEndOfMonth and
''' updateNoticeRecallMax rerun on date, repeat or variable-date changes. On save, reminderFromForm
''' turns the controls into a remindRecord of date type 1 (fixed day), 2 (rank, weekday and month)
''' or 3 (days before the month's end).
''' </summary>
Public Class editReminderForm

    Private Sub editReminderCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editReminderCancelButton.Click
        ' Closes without touching tableReminders, so any edits are dropped.
        Me.Close()
    End Sub

    Private Sub editReminderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initEditReminderForm()

    End Sub

    Private Sub editReminderVariableDateCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editReminderVariableDateCheckBox.CheckedChanged
        ' Month index 0 stands for every month, so the repeat is forced to monthly (2), and any
        ' real month forces yearly (1). The repeat combo is then disabled so the two cannot
        ' disagree.
        If editReminderVariableDateCheckBox.Checked Then
            editReminderDatePicker.Enabled = False
            If editReminderVariableMonthCombo.SelectedIndex = 0 Then
                editReminderRepeatCombo.SelectedIndex = 2 'chaque mois
            Else
                editReminderRepeatCombo.SelectedIndex = 1 'chaque annee
            End If
            editReminderRepeatCombo.Enabled = False
            editReminderVariableRankCombo.Enabled = True
            editReminderVariableMonthCombo.Enabled = True
            editReminderVariableWeekDayCombo.Enabled = True
            ' Hidden directly as well, because the repeat handler, which would hide it through
            ' checkValidEndOfMonth, does not fire when the repeat index is already the forced
            ' value.
            endOfMonthBox.Visible = False

        Else
            editReminderDatePicker.Enabled = True
            editReminderRepeatCombo.Enabled = True
            editReminderVariableRankCombo.Enabled = False
            editReminderVariableMonthCombo.Enabled = False
            editReminderVariableWeekDayCombo.Enabled = False
            ' Back on a fixed date, the end-of-month box may be offered again if the picker's date
            ' and repeat allow it.
            checkValidEndOfMonth()
        End If
        updateNoticeRecallMax()
    End Sub

    Private Sub editReminderRepeatCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editReminderRepeatCombo.SelectedIndexChanged
        checkValidEndOfMonth()
        updateNoticeRecallMax()
        ' With a variable date the repeat follows the month, so the chosen month stays.
        If editReminderVariableDateCheckBox.Checked Then Exit Sub
        ' Keeps the month combo matching a fixed date: the picker's month (indices 1 to 12) for
        ' one-off or yearly, index 0 for monthly; weekly (3) leaves it alone. The month handler
        ' only changes the repeat when the variable date is ticked, so this does not loop back.
        Select Case editReminderRepeatCombo.SelectedIndex
            Case 0, 1
                'une fois ou chaque annee
                editReminderVariableMonthCombo.SelectedIndex = editReminderDatePicker.Value.Month
            Case 2
                editReminderVariableMonthCombo.SelectedIndex = 0

        End Select
    End Sub

    Private Sub endOfMonthCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles endOfMonthCheckBox.CheckedChanged
        If endOfMonthCheckBox.Checked Then
            ' Example: 20 January gives 31 - 20 = 11. checkValidEndOfMonth shows this box only
            ' while the difference is within endOfMonthUpDown.Maximum, and setting the value
            ' triggers endOfMonthUpDown_ValueChanged, which rebuilds the same date.
            Dim daysInMonth As Integer = Date.DaysInMonth(editReminderDatePicker.Value.Year, editReminderDatePicker.Value.Month)
            endOfMonthUpDown.Value = daysInMonth - editReminderDatePicker.Value.Day
            endOfMonthUpDown.Enabled = True
        Else
            endOfMonthUpDown.Enabled = False
        End If
    End Sub

    Private Sub editReminderText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editReminderText.TextChanged
        ' Whitespace-only text counts as empty, so Save stays disabled.
        If Len(Trim(editReminderText.Text)) > 0 Then
            editReminderSaveButton.Enabled = True
        Else
            editReminderSaveButton.Enabled = False
        End If
    End Sub

    Private Sub editReminderSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editReminderSaveButton.Click


        ' Example: date 1 March with recall 3 gives 4 March; if today is 5 March, a one-off fixed
        ' reminder is refused. Repeating and variable reminders pass because they recur.
        If editReminderDatePicker.Value.Date.AddDays(editReminderRecallUpDown.Value) < Now().Date Then
            If (Not editReminderVariableDateCheckBox.Checked) And editReminderRepeatCombo.SelectedIndex = 0 Then
                MsgBox("La date d'affichage choisie est dépassée, ce pense-bête ne sera pas enregistré.")
                Exit Sub
            End If
        End If
        If editReminderContext = 0 Then
            saveNewReminder()
            If MsgBox("Le pense-bête a bien été enregistré." & vbNewLine & _
                      "Voulez-vous ajouter un autre pense-bête?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Yes keeps the form open and resets it for another new reminder.
                initEditReminderForm()
            Else
                Me.Close()
            End If
        Else
            updateReminder()
            Me.Close()
        End If
    End Sub

    Private Sub editReminderDatePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editReminderDatePicker.ValueChanged
        checkValidEndOfMonth()
        ' Month indices 1 to 12 match Date.Month, and the weekday index follows DayOfWeek, with
        ' Sunday as 0.
        editReminderVariableMonthCombo.SelectedIndex = editReminderDatePicker.Value.Month
        editReminderVariableWeekDayCombo.SelectedIndex = editReminderDatePicker.Value.DayOfWeek
        ' A day in the month's last seven days has no later same weekday, so it gets rank 4.
        ' Otherwise the rank is ceil(day / 7) - 1: 15 March (15 <= 31 - 7) gives ceil(15 / 7) - 1
        ' = 2, while 27 March gives 4.
        If editReminderDatePicker.Value.Day <= (Date.DaysInMonth(editReminderDatePicker.Value.Year, editReminderDatePicker.Value.Month) - 7) Then
            editReminderVariableRankCombo.SelectedIndex = Math.Ceiling(editReminderDatePicker.Value.Day / 7) - 1
        Else
            editReminderVariableRankCombo.SelectedIndex = 4
        End If
    End Sub

    Private Sub editReminderVariableMonthCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editReminderVariableMonthCombo.SelectedIndexChanged
        ' The locked repeat list follows the month, as when the variable date is ticked.
        If editReminderVariableDateCheckBox.Checked Then editReminderRepeatCombo.SelectedIndex = If(editReminderVariableMonthCombo.SelectedIndex = 0, 2, 1)
        updateNoticeRecallMax()
    End Sub

    Private Sub endOfMonthUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles endOfMonthUpDown.ValueChanged
        Dim m As Byte = editReminderDatePicker.Value.Month
        Dim y As Integer = editReminderDatePicker.Value.Year
        ' Example: value 3 in a 30-day April gives day 27. The year and month are kept, and this
        ' assignment fires the picker's own handler.
        Dim d As Byte = Date.DaysInMonth(y, m) - endOfMonthUpDown.Value
        editReminderDatePicker.Value = DateSerial(y, m, d)
    End Sub

    ''' <summary>
    ''' The cap for both the notice and the recall counts shrinks with the repeat period: 60 for
    ''' one-off or yearly, 10 for monthly and 3 for weekly. A repeat index outside 0 to 3 leaves the
    ''' caps unchanged.
    ''' </summary>
    Private Sub updateNoticeRecallMax()
        If editReminderVariableDateCheckBox.Checked Then
            If editReminderVariableMonthCombo.SelectedIndex = 0 Then
                'variable month Then
                editReminderAdvanceDisplayCount.Maximum = 10
                editReminderRecallUpDown.Maximum = 10
            Else
                'variable year Then
                editReminderAdvanceDisplayCount.Maximum = 60
                editReminderRecallUpDown.Maximum = 60
            End If
        Else ' un evt occasionnel n'As pas de date variable
            Select Case editReminderRepeatCombo.SelectedIndex
                Case 0, 1
                    'une fois ou chaque annee
                    editReminderAdvanceDisplayCount.Maximum = 60
                    editReminderRecallUpDown.Maximum = 60
                Case 2
                    'chaque mois
                    editReminderAdvanceDisplayCount.Maximum = 10
                    editReminderRecallUpDown.Maximum = 10
                Case 3
                    'chaque semaine
                    editReminderAdvanceDisplayCount.Maximum = 3
                    editReminderRecallUpDown.Maximum = 3
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills the form for a new reminder (editReminderContext 0) or with
    ''' tableReminders(selectedReminderIndex). The fixed-date controls are set first, because the
    ''' variable-date and end-of-month boxes read and reset them when they are ticked.
    ''' </summary>
    Private Sub initEditReminderForm()
        Dim r As remindRecord
        If editReminderContext = 0 Then
            r.Text = ""
            r.dateType = 1
            r.targetDate = selectedDay
        Else
            r = tableReminders(selectedReminderIndex)
        End If
        editReminderText.Text = r.Text
        editReminderSaveButton.Enabled = Len(Trim(editReminderText.Text)) > 0
        editReminderVariableDateCheckBox.Checked = False
        endOfMonthCheckBox.Checked = False
        editReminderDatePicker.Value = r.targetDate
        ' Setting the repeat here, and the variable fields below, reruns updateNoticeRecallMax, so
        ' the notice and recall values are assigned only after their caps fit this reminder.
        editReminderRepeatCombo.SelectedIndex = r.repeat
        If r.dateType = 2 Then
            editReminderVariableDateCheckBox.Checked = True
            ' For date type 2, Day holds the rank index and Month holds the month combo index,
            ' where 0 means every month. Setting Month also resets the locked repeat through the
            ' month combo handler.
            editReminderVariableRankCombo.SelectedIndex = r.Day
            editReminderVariableWeekDayCombo.SelectedIndex = r.weekDay
            editReminderVariableMonthCombo.SelectedIndex = r.Month
        ElseIf r.dateType = 3 Then
            endOfMonthCheckBox.Checked = True
            ' For date type 3, Day is the count of days before the month's end, and setting it
            ' moves the picker to match.
            endOfMonthUpDown.Value = r.Day
        End If
        editReminderAdvanceDisplayCount.Value = r.notice
        editReminderRecallUpDown.Value = r.recall
    End Sub

    ''' <summary>
    ''' The end-of-month box is offered only for a fixed date repeated every year or every month
    ''' that lies within endOfMonthUpDown's reach of the month's end; otherwise it is hidden and
    ''' unticked.
    ''' </summary>
    Private Sub checkValidEndOfMonth()
        Dim d As Date = editReminderDatePicker.Value
        If Not editReminderVariableDateCheckBox.Checked _
        And (editReminderRepeatCombo.SelectedIndex = 1 Or editReminderRepeatCombo.SelectedIndex = 2) _
        And Date.DaysInMonth(d.Year, d.Month) - d.Day <= endOfMonthUpDown.Maximum Then
            endOfMonthBox.Visible = True
        Else
            endOfMonthBox.Visible = False
            ' Unticking here keeps reminderFromForm from saving date type 3 for a date or repeat
            ' that no longer allows it.
            endOfMonthCheckBox.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The reminder that the form describes: a variable date, else a date set from the month's
    ''' end, else a fixed date; its occurrence around today and no postponement.
    ''' </summary>
    Private Function reminderFromForm() As remindRecord
        Dim r As remindRecord
        Dim d As Date = editReminderDatePicker.Value.Date
        r.recType = "R"
        r.Text = editReminderText.Text
        r.repeat = editReminderRepeatCombo.SelectedIndex
        ' The year is taken from the picker even for variable dates.
        r.Year = d.Year
        If editReminderVariableDateCheckBox.Checked Then
            r.dateType = 2
            r.Day = editReminderVariableRankCombo.SelectedIndex
            r.weekDay = editReminderVariableWeekDayCombo.SelectedIndex
            r.Month = editReminderVariableMonthCombo.SelectedIndex
        ElseIf endOfMonthCheckBox.Checked Then
            r.dateType = 3
            r.Day = endOfMonthUpDown.Value
            r.Month = d.Month
        Else
            r.dateType = 1
            r.Day = d.Day
            r.Month = d.Month
        End If
        r.notice = editReminderAdvanceDisplayCount.Value
        r.recall = editReminderRecallUpDown.Value
        ' Every save clears any postponement the reminder had.
        r.skipUntil = noPostponement
        ' The target date is worked out from the fields above against today, not copied from the
        ' picker.
        r.targetDate = computeReminderTargetDate(r, Now.Date)
        Return r
    End Function

    Private Sub saveNewReminder()
        Dim r As remindRecord = reminderFromForm()
        ' Count before Add equals the new item's position, so index matches the list slot.
        r.index = tableReminders.Count
        tableReminders.Add(r)
        saveRemindersOnDisk()
        displayReminders()
    End Sub

    Private Sub updateReminder()
        Dim r As remindRecord = reminderFromForm()
        ' The edited reminder replaces the old one in the same slot and keeps its index.
        r.index = selectedReminderIndex
        tableReminders(selectedReminderIndex) = r
        saveRemindersOnDisk()
        displayReminders()
    End Sub
End Class
