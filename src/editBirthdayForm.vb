' Adds or edits a yearly birthday or other anniversary reminder in the shared tableReminders list.
' editBirthdayContext 0 adds a record, and any other value replaces the one at
' selectedReminderIndex. Load fills the controls from the stored record when the context is 1, and
' the checkbox and radio handlers keep YearUpDown's minimum, value and enabled state consistent
' with whether the year is known. Save builds a record from the controls through birthdayFromForm,
' appends or replaces it, writes the list to disk and then calls displayReminders.
Option Explicit On

Public Class editBirthdayForm

    ' menage après annulation
    Private Sub abortButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abortButton.Click
        ' Closing here writes nothing, so any edits are discarded.
        Me.Close()
    End Sub

    ' enregistrement
    Private Sub saveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveButton.Click
        ' Answering Yes keeps the form open for another entry; clearing the name fires
        ' TextChanged, which disables Save again.
        If editBirthdayContext = 0 Then
            saveNewBirthday()
            If MsgBox("L'anniversaire de " & birthdayText.Text & " a bien été enregistré." & vbCrLf & _
                   "Voulez-vous ajouter un autre anniversaire?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call displayReminders()
                birthdayText.Text = ""
            Else
                Call displayReminders()
                Me.Close()
            End If
        Else
            updateBirthday()
            Call displayReminders()
            Me.Close()
        End If
    End Sub

    ' contrôle palette modification
    Private Sub birthdayText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles birthdayText.TextChanged
        ' The name must be at least two characters after trimming; for example " A " trims to "A",
        ' length 1, so Save stays disabled.
        If Len(Trim(birthdayText.Text)) > 1 Then
            saveButton.Enabled = True
        Else
            saveButton.Enabled = False
        End If
    End Sub

    ' gestion affichage
    Private Sub editBirthdayForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim r As remindRecord
        If editBirthdayContext = 1 Then
            r = tableReminders(selectedReminderIndex)
            birthdayText.Text = r.Text
            ' Setting the radio button and checkbox can fire their handlers, which reset
            ' YearUpDown to selectedDay's year; the stored year is assigned after them so it wins.
            targetDatePicker.Value = r.targetDate
            If r.rectype = "B" Then
                birthdayRadioButton.Checked = True
                If r.Year > 0 Then
                    unknownBirthYearCheckBox.Checked = False
                    YearUpDown.Value = r.Year
                Else
                    unknownBirthYearCheckBox.Checked = True
                End If
            Else
                otherEventRadioButton.Checked = True
                If r.Year > 0 Then
                    unknownBirthYearCheckBox.Checked = False
                    YearUpDown.Value = r.Year
                Else
                    unknownBirthYearCheckBox.Checked = True
                End If
            End If
            NoticeUpDown.Value = r.notice
            RecallUpDown.Value = r.recall
        End If
    End Sub

    Private Sub unknownBirthYearCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unknownBirthYearCheckBox.CheckedChanged
        If unknownBirthYearCheckBox.Checked Then
            YearUpDown.Enabled = False
            ' Minimum is lowered before Value is set to 0, because a NumericUpDown rejects a value
            ' below its Minimum.
            YearUpDown.Minimum = 0
            YearUpDown.Value = 0
        Else
            YearUpDown.Enabled = True
            ' Raising Minimum to 1 also lifts a Value of 0 up to 1 before it is replaced by
            ' selectedDay's year.
            YearUpDown.Minimum = 1
            YearUpDown.Value = selectedDay.Year
        End If
    End Sub

    Private Sub otherEventRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles otherEventRadioButton.CheckedChanged
        ' In add mode both branches clear the checkbox and start from selectedDay's year. An other
        ' event always carries a year, so its checkbox is disabled.
        If editBirthdayContext = 0 Then
            If otherEventRadioButton.Checked Then
                unknownBirthYearCheckBox.Enabled = False
                unknownBirthYearCheckBox.Checked = False
                YearUpDown.Minimum = 1
                YearUpDown.Value = Year(selectedDay)
                YearUpDown.Enabled = True
            Else
                unknownBirthYearCheckBox.Enabled = True
                unknownBirthYearCheckBox.Checked = False
                YearUpDown.Minimum = 1
                YearUpDown.Value = Year(selectedDay)
                YearUpDown.Enabled = True
            End If
        Else
            If otherEventRadioButton.Checked Then
                unknownBirthYearCheckBox.Enabled = False
                unknownBirthYearCheckBox.Checked = False
                YearUpDown.Minimum = 1
                YearUpDown.Value = Year(selectedDay)
                YearUpDown.Enabled = True
            Else
                unknownBirthYearCheckBox.Enabled = True
                ' Switching back to a birthday while editing restores the stored year instead of
                ' selectedDay's year, or 0 when it is unknown (0 or less).
                If tableReminders(selectedReminderIndex).year > 0 Then
                    unknownBirthYearCheckBox.Checked = False
                    YearUpDown.Minimum = 1
                    YearUpDown.Value = tableReminders(selectedReminderIndex).year
                    YearUpDown.Enabled = True
                Else
                    unknownBirthYearCheckBox.Checked = True
                    YearUpDown.Minimum = 0
                    YearUpDown.Value = 0
                    YearUpDown.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The birthday ("B") or other anniversary ("E") that the form describes: every year on the
    ''' day and month of targetDatePicker, its year 0 when unknown.
    ''' </summary>
    Private Function birthdayFromForm() As remindRecord
        Dim r As remindRecord
        If birthdayRadioButton.Checked Then r.recType = "B" Else r.recType = "E"
        r.dateType = 1
        r.repeat = 1
        r.Day = targetDatePicker.Value.Day
        r.Month = targetDatePicker.Value.Month
        ' This is 0 when the year is unknown, because the checkbox handler forces the spinner to
        ' 0.
        r.Year = YearUpDown.Value
        r.notice = NoticeUpDown.Value
        r.recall = RecallUpDown.Value
        r.Text = birthdayText.Text
        r.skipUntil = noPostponement
        ' The next occurrence is computed from today's date, not from selectedDay.
        r.targetDate = computeReminderTargetDate(r, Now.Date)
        Return r
    End Function

    Private Sub saveNewBirthday()
        Dim r As remindRecord = birthdayFromForm()
        ' The index is read before Add, so it equals the record's position in the list; with 5
        ' records the new one gets index 5.
        r.index = tableReminders.Count
        tableReminders.Add(r)
        saveRemindersOnDisk()
    End Sub

    Private Sub updateBirthday()
        Dim r As remindRecord = birthdayFromForm()
        ' The replaced record keeps its old position as its index.
        r.index = selectedReminderIndex
        tableReminders(selectedReminderIndex) = r
        saveRemindersOnDisk()
    End Sub
End Class
