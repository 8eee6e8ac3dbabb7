''' <summary>
''' Main window code: menu items and double-clicks open the search, edit and options forms, setting
''' shared context values or flags first. All date navigation goes through mainDatePicker. Its own
''' wheel steps one day, the stepper's wheel two days the other way, and the stepper's arrows one
''' day. Each picker change calls displayDate. A timer moves the picker to the new day once the date
''' rolls over, using the shared currentDay.
''' </summary>
Public Class mainForm
    Private Sub mainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Data is loaded before focus goes to the stepper, so its arrows can move the date
        ' straight away.
        initData()
        dateUpDown.Select()



    End Sub

    Private Sub searchReminderMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchReminderMenuItem.Click

        searchReminderForm.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.Show()
    End Sub

    Private Sub AddReminderMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddReminderMenuItem.Click
        ' The context is set to 0 before Show; the birthday and event items follow the same
        ' pattern.
        editReminderContext = 0
        editReminderForm.Show()
    End Sub

    Private Sub searchSaintMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchSaintMenuItem.Click
        searchSaintForm.Show()

    End Sub

    Private Sub addBirthdayMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addBirthdayMenuItem.Click

        editBirthdayContext = 0
        editBirthdayForm.Show()
    End Sub

    Private Sub addEventMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addEventMenuItem.Click
        editEventContext = 0
        editEventForm.Show()
    End Sub

    Private Sub searchBirthdayMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchBirthdayMenuItem.Click
        searchBirthdayForm.Show()
    End Sub

    Private Sub searchEventMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchEventMenuItem.Click
        searchEventForm.Show()
    End Sub

    Private Sub mainDatePicker_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainDatePicker.CloseUp
        ' Focus goes back to the stepper after the calendar closes, so arrows and wheel keep
        ' navigating.
        dateUpDown.Select()

    End Sub
    Private Sub mainDatePicker_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mainDatePicker.MouseWheel
        ' Wheel up (positive Delta) goes forward a day; a zero Delta falls to the Else branch and
        ' goes back.
        If e.Delta > 0 Then
            mainDatePicker.Value = mainDatePicker.Value.AddDays(+1)

        Else
            mainDatePicker.Value = mainDatePicker.Value.AddDays(-1)
        End If
    End Sub

    Private Sub mainDatePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainDatePicker.ValueChanged
        ' Every date change, whether from the picker, the stepper or the timer, ends here to
        ' refresh the display.
        displayDate()


    End Sub

    Private Sub dateUpDown_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dateUpDown.MouseWheel
        ' Moves two days per wheel notch, in the opposite direction to the picker's own wheel
        ' handler. Wheel up goes back. Handled keeps the stepper's own wheel handling from also
        ' stepping its value.
        CType(e, HandledMouseEventArgs).Handled = True
        If e.Delta > 0 Then
            mainDatePicker.Value = mainDatePicker.Value.AddDays(-2)

        Else
            mainDatePicker.Value = mainDatePicker.Value.AddDays(2)
        End If

    End Sub


    Private Sub dateUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateUpDown.ValueChanged

        ' The stepper only acts as an arrow control: only ±1 moves the date, and any other value
        ' is ignored.
        If dateUpDown.Value = 1 Then
            mainDatePicker.Value = mainDatePicker.Value.AddDays(1)
        End If

        If dateUpDown.Value = -1 Then
            mainDatePicker.Value = mainDatePicker.Value.AddDays(-1)
        End If

        ' Resetting to 0 raises ValueChanged again, but with 0 neither branch runs. It keeps the
        ' stepper at 0, so the next arrow press gives ±1 again.
        dateUpDown.Value = 0
    End Sub

    Private Sub RemindersTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RemindersTextBox.MouseDoubleClick
        Dim answer As Integer
        ' An index array of length 1 or less counts as nothing to edit. Otherwise showROD is set
        ' before the search form is shown.
        If displayedRemindersindex.Length > 1 Then
            showROD = True
            searchReminderForm.Show()
        Else
            answer = MsgBox("Il n'y a pas de pense-bête ou d'anniversaire à modifier / supprimer à cette date." & vbNewLine & _
                            "Voulez-vous ajouter un nouveau pense-bête?", MsgBoxStyle.YesNo)
            If answer = MsgBoxResult.Yes Then
                editReminderContext = 0
                editReminderForm.Show()
            End If
        End If
    End Sub

    Private Sub eventsTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles eventsTextBox.MouseDoubleClick
        Dim answer As Integer
        ' Same rule as the reminders box: a length above 1 sets showEOD and opens the event
        ' search.
        If displayedEventsIndex.Length > 1 Then
            showEOD = True
            searchEventForm.Show()
        Else
            answer = MsgBox("Il n'y a pas d'évènement à modifier / supprimer à cette date." & vbNewLine & _
                            "Voulez-vous ajouter un nouvel évènement historique?", MsgBoxStyle.YesNo)
            If answer = MsgBoxResult.Yes Then
                editEventContext = 0
                editEventForm.Show()
            End If
        End If


    End Sub

    Private Sub dayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dayTimer.Tick
        ' Only whole dates are compared, so the picker jumps to today just once, on the first tick
        ' after midnight. Setting it then refreshes the display through ValueChanged.
        If Now.Date > currentDay Then
            currentDay = Now.Date
            mainDatePicker.Value = currentDay
        End If
        dayTimer.Start()
    End Sub

    Private Sub optionsMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles optionsMenuItem.Click
        optionsForm.Show()
    End Sub
End Class
