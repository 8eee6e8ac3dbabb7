''' <summary>
''' Shows birthday ('B') and event ('E') records from the shared tableReminders list in a grid. They
''' can be found by a text search, by the day chosen in the date picker, or all at once. Each grid
''' row holds the record's date, its text and its index. Clicking a row copies that index into
''' selectedReminderIndex, which the edit and delete buttons then use. The date checkbox switches
''' between date mode, where the picker is enabled and the search box is off, and text mode.
''' </summary>
Public Class searchBirthdayForm

    Private Sub abortButton_Click(sender As System.Object, e As System.EventArgs) Handles abortButton.Click
        Me.Close()
    End Sub

    Private Sub searchBirthdayForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Assigning Value raises ValueChanged when the value differs. So the grid can already be
        ' filled by dateChange when the form appears.
        Me.DatePicker.Value = selectedDay
        Me.DatePicker.MinDate = Now.Date
        Me.DatePicker.Enabled = False
    End Sub

    ''' <summary>
    ''' Every picker change rebuilds the grid through dateChange.
    ''' </summary>
    Private Sub DatePicker_ValueChanged(sender As Object, e As System.EventArgs) Handles DatePicker.ValueChanged
        foundRecordsDataGrid.Rows.Clear()
        Call dateChange()


    End Sub

    Private Sub searchDateCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles searchDateCheckBox.CheckedChanged
        foundRecordsDataGrid.Rows.Clear()
        ' Date mode empties and disables the search box, then at once lists the entries active
        ' around the picked day.
        If searchDateCheckBox.Checked = True Then
            searchButton.Enabled = False
            DatePicker.Enabled = True


            searchTextBox.Text = ""
            searchTextBox.Enabled = False

            Call dateChange()

        Else
            DatePicker.Enabled = False
            ' Back to the day that Load shows: selectedDay, or today when it is earlier.
            DatePicker.Value = If(selectedDay < DatePicker.MinDate, DatePicker.MinDate, selectedDay)
            searchTextBox.Enabled = True
            If Len(Trim(searchTextBox.Text)) > 1 Then
                searchButton.Enabled = True
            Else
                searchButton.Enabled = False
            End If
        End If

    End Sub

    Private Sub ListAllButton_Click(sender As System.Object, e As System.EventArgs) Handles ListAllButton.Click
        Dim thisRecord As remindRecord

        Dim foundLine() As String

        searchTextBox.Text = ""
        ' Unchecking raises CheckedChanged, which sets the picker back to selectedDay and so can
        ' fill the grid with that day's entries. The grid is cleared after it, before the rows
        ' are added.
        searchDateCheckBox.Checked = False
        foundRecordsDataGrid.Rows.Clear()

        ' Lists every 'B' and 'E' record whatever its date or text.
        For Each thisRecord In tableReminders
            With thisRecord
                If .rectype = "B" Or .rectype = "E" Then
                    ReDim foundLine(2)
                    foundLine(0) = CStr(.targetDate)
                    foundLine(1) = .Text
                    ' The index column is what the cell click handler reads back into
                    ' selectedReminderIndex.
                    foundLine(2) = CStr(.index)
                    foundRecordsDataGrid.Rows.Add(foundLine)

                End If
            End With

        Next


    End Sub

    Private Sub searchTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles searchTextBox.TextChanged
        ' The button needs more than two characters after trimming. " ab " trims to a length of 2
        ' and keeps it disabled, while "abc" enables it.
        If Len(Trim(searchTextBox.Text)) > 2 Then
            searchButton.Enabled = True
        Else
            searchButton.Enabled = False
        End If

    End Sub


    Private Sub searchModifButton_Click(sender As System.Object, e As System.EventArgs) Handles searchModifButton.Click

        ' The record is taken at selectedReminderIndex, so a row must have been clicked first.
        Dim thisEvent As remindRecord = tableReminders(selectedReminderIndex)
        ' An 'E' record with Year 0 can be turned into a reminder ('R'). The changed record is
        ' stored back at the same index before the reminder editor opens.
        If thisEvent.rectype = "E" And thisEvent.Year = 0 Then
            Dim userAnswer As MsgBoxResult
            userAnswer = MsgBox("Cet 'anniversaire' n'est pas daté (année inconnue). Voulez-vous qu'Ephéméride le transforme en Pense-bête? (recommandé)", MsgBoxStyle.YesNo, "Recommandation")
            If userAnswer = MsgBoxResult.Yes Then
                thisEvent.rectype = "R"
                tableReminders(selectedReminderIndex) = thisEvent
                editReminderContext = 1
                editReminderForm.Show()
            Else
                editBirthdayContext = 1
                editBirthdayForm.Show()
            End If
        Else
            editBirthdayContext = 1
            editBirthdayForm.Show()
        End If
        ' The form closes on every path once an editor has been shown.
        Me.Close()

    End Sub


    Private Sub foundRecordsDataGrid_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles foundRecordsDataGrid.CellMouseClick
        Dim indexLine As Integer
        Dim thisRow As DataGridViewRow


        ' The row comes from the current cell address, which is -1 when there is no current cell,
        ' so the handler stops.
        indexLine = foundRecordsDataGrid.CurrentCellAddress.Y
        If indexLine < 0 Then Exit Sub
        thisRow = foundRecordsDataGrid.Rows(indexLine)
        foundRecordsDataGrid.Rows(indexLine).Selected = True

        ' Rows with empty text disable both buttons. dateChange writes an empty text for types
        ' other than 'B' and 'E', and an empty cell value gives a length of 0.
        If Len(thisRow.Cells(1).Value) > 0 Then
            selectedReminderIndex = CInt(Val(thisRow.Cells(2).Value))
            Me.searchModifButton.Enabled = True
            Me.searchDeleteButton.Enabled = True
        Else
            Me.searchModifButton.Enabled = False
            Me.searchDeleteButton.Enabled = False
        End If
    End Sub

    Private Sub searchButton_Click(sender As System.Object, e As System.EventArgs) Handles searchButton.Click
        Dim thisRecord As remindRecord
        Dim foundLine() As String

        Dim thatDay As Date


        foundRecordsDataGrid.Rows.Clear()

        If searchDateCheckBox.Checked = True Then
            For Each thisRecord In tableReminders
                With thisRecord
                    If .rectype = "B" Or .rectype = "E" Then
                        thatDay = DatePicker.Value
                        ' Only day and month are compared, so the year is ignored. A picked 14
                        ' March 2025 matches a record dated 14 March 1980.
                        If thatDay.Day = .targetDate.Day And thatDay.Month = .targetDate.Month Then
                            ReDim foundLine(2)
                            foundLine(0) = CStr(.targetDate)
                            foundLine(1) = .Text
                            foundLine(2) = CStr(.index)
                            foundRecordsDataGrid.Rows.Add(foundLine)
                        End If
                    End If
                End With
            Next

        Else

            For Each thisRecord In tableReminders
                With thisRecord
                    If .rectype = "B" Or .rectype = "E" Then
                        ' The match is a case-insensitive substring test: both sides are
                        ' lowercased, and InStr is 1-based, so any result above 0 means found.
                        If InStr(.Text.ToLower(), searchTextBox.Text.ToLower()) > 0 Then
                            ReDim foundLine(2)
                            foundLine(0) = CStr(.targetDate)
                            foundLine(1) = .Text
                            foundLine(2) = CStr(.index)
                            foundRecordsDataGrid.Rows.Add(foundLine)
                        End If
                    End If
                End With
            Next


        End If

    End Sub

    Private Sub searchDeleteButton_Click(sender As System.Object, e As System.EventArgs) Handles searchDeleteButton.Click

        Dim nextDialog As MsgBoxResult = MsgBox("voulez-vous vraiment supprimer l'anniversaire de " & tableReminders(selectedReminderIndex).Text & " ?", MsgBoxStyle.YesNo)
        If nextDialog = MsgBoxResult.Yes Then
            ' The record is removed at the grid's stored index. It is then reindexed, saved and
            ' the display refreshed, in that order.
            tableReminders.RemoveAt(selectedReminderIndex)
            reindexReminders()
            saveRemindersOnDisk()
            displayReminders()
            nextDialog = MsgBox("L'anniversaire a bien été supprimé." + vbCrLf + "Voulez-vous modifier ou supprimer d'autres anniversaires?", MsgBoxStyle.YesNo)
            If nextDialog = MsgBoxResult.Yes Then
                ' The grid rows still carry the old indexes, so the grid is rebuilt with
                ' ListAllButton_Click. Both buttons are disabled until a new row is clicked.
                Me.ListAllButton_Click(sender, e)
                searchDeleteButton.Enabled = False
                searchModifButton.Enabled = False
            Else
                Me.Close()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Lists every non-'R' record whose window covers the picked day. The window runs from
    ''' targetDate minus notice days to targetDate plus recall days. A record dated 10 June with
    ''' notice 3 and recall 1 shows from 7 to 11 June. Unlike searchButton_Click, the full date,
    ''' year included, is compared.
    ''' </summary>
    Private Sub dateChange()

        Dim thisDay As Date
        Dim beginDate As Date
        Dim endDate As Date
        Dim thisRecord As remindRecord
        Dim foundLine() As String


        Dim thisRemind As String = ""

        foundRecordsDataGrid.Rows.Clear()

        For Each thisRecord In tableReminders
            With thisRecord

                If Not thisRecord.rectype = "R" Then
                    thisDay = DatePicker.Value
                    ' The time part is dropped so the picked day compares as a whole date against
                    ' the window bounds.
                    thisDay = thisDay.Date
                    beginDate = thisRecord.targetDate.AddDays(-thisRecord.notice)
                    endDate = thisRecord.targetDate.AddDays(thisRecord.recall)

                    If (thisDay >= beginDate And thisDay <= endDate) Then
                        thisRemind = ""
                        ' Birthdays get a prefix before the name, events show their text as it is,
                        ' and any other type keeps an empty text.
                        Select Case .rectype
                            Case "B"
                                thisRemind = "Aniversaire de " & thisRecord.Text
                            Case "E"
                                thisRemind = thisRecord.Text
                        End Select
                        ReDim foundLine(2)
                        foundLine(0) = CStr(.targetDate)
                        foundLine(1) = thisRemind
                        foundLine(2) = CStr(.index)
                        foundRecordsDataGrid.Rows.Add(foundLine)

                    End If
                End If

            End With
        Next

    End Sub

End Class
